Imports ShaotAvoda.My

''' <summary>
''' Employees (frmOvdim): the list, the chosen employee's details, add, update, delete, cancel, e-mail.
''' </summary>
Public Class OvdimTests

    ''' <summary>
    ''' Returns frmOvdim's default instance, shown so that its Load fills the list; once the form
    ''' has disposed itself, the next call gets a new instance.
    ''' </summary>
    Private Shared Function OpenOvdim() As ShaotAvoda.frmOvdim
        Dim ovdim As ShaotAvoda.frmOvdim = MyProject.Forms.frmOvdim
        ovdim.Show()
        Return ovdim
    End Function

    ''' <summary>
    ''' Moving CurrentCell to the row whose column 1 matches the last name makes the form show that
    ''' employee's details; if several rows match, the last one wins, and if none matches nothing
    ''' changes.
    ''' </summary>
    Private Shared Sub Choose(ovdim As ShaotAvoda.frmOvdim, lname As String)
        For Each row As DataGridViewRow In ovdim.dtgOvdimList.Rows
            If CStr(row.Cells(1).Value) = lname Then ovdim.dtgOvdimList.CurrentCell = row.Cells(1)
        Next
    End Sub

    ''' <summary>
    ''' Presses add and then fills the code, wage, daily base and last name under test; the first
    ''' name is the same every time.
    ''' </summary>
    Private Shared Sub FillNew(ovdim As ShaotAvoda.frmOvdim, sisma As String, sachar As String, basis As String, lname As String)
        ovdim.btnAddNewOved.PerformClick()
        ovdim.txtFname.Text = "יוסי"
        ovdim.txtLname.Text = lname
        ovdim.txtSisma.Text = sisma
        ovdim.txtSacharShaa.Text = sachar
        ovdim.txtBasisYomi.Text = basis
    End Sub

    <Fact>
    Public Sub AddsAnEmployeeWithAPictureAndShowsItWhenChosen()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   ' An 8-wide JPEG in the temp folder, so a width of 8 later tells it apart from
                   ' the 64-wide default picture.
                   Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath(), "oved-" & Guid.NewGuid().ToString("N") & ".jpg")
                   Using bitmap As New Bitmap(8, 8)
                       bitmap.Save(picture, Imaging.ImageFormat.Jpeg)
                   End Using

                   Dim ovdim As ShaotAvoda.frmOvdim = OpenOvdim()
                   FillNew(ovdim, "2345", "45.5", "8", "לוי")
                   ' 5784 is a leap year, with Adar I and Adar II before Nisan.
                   ovdim.txtBdate.Value = New Date(2024, 3, 25)
                   ' In this leap year the date falls on the 15th of Adar II; the next date lands
                   ' on the 15th of Nisan in the same year, and the third one checks a non-leap
                   ' year.
                   Assert.Equal("טו באדר ב שנת 5784", ovdim.txtHebrewBdate.Text)
                   ovdim.txtBdate.Value = New Date(2024, 4, 23)
                   Assert.Equal("טו בניסן שנת 5784", ovdim.txtHebrewBdate.Text)
                   ovdim.txtBdate.Value = New Date(1990, 4, 10)
                   Assert.Equal("טו בניסן שנת 5750", ovdim.txtHebrewBdate.Text)
                   ' The private Ofd dialog is fetched by reflection and given the file name in
                   ' advance, so pressing its AcceptButton from onForm picks the test picture
                   ' without typing.
                   Dim dialog As OpenFileDialog = ovdim.GetType().GetField("Ofd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ovdim)
                   dialog.FileName = picture
                   Dialogs.Run(Sub() ovdim.btnOvedPicLoad.PerformClick(), onForm:=Sub(f) CType(f.AcceptButton, Button).PerformClick())
                   Dim saved As String = ovdim.txtOvedPic.Text
                   ' The chosen picture gets a new name beginning with "picoved"; that name is
                   ' kept to check the copy, the form and the saved row.
                   Assert.StartsWith("picoved", saved)
                   ' Cancelling the dialog the next time keeps the picture picked before.
                   Assert.Contains("לא נבחרה תמונת עובד", Dialogs.Run(Sub() ovdim.btnOvedPicLoad.PerformClick()).All)
                   Assert.Equal(saved, ovdim.txtOvedPic.Text)
                   ' Copying into a folder that does not exist shows a box instead of throwing,
                   ' and the form stays usable.
                   Assert.Contains("could not be copied", Dialogs.Run(Sub() ovdim.CopyFile(picture, "/no-such-folder/" & saved)).All)
                   ' Save copies the picture into the pics folder under App_Path and stores its
                   ' new name; the test deletes that file at the end.
                   Assert.Contains("הוספת עובד חדש בוצע בהצלחה", Dialogs.Run(Sub() ovdim.btnSave.PerformClick()).All)
                   Assert.True(ovdim.IsDisposed)
                   Assert.True(IO.File.Exists(IO.Path.Combine(ShaotAvoda.modGlobals.App_Path(), "pics", saved)))
                   Assert.Equal(saved, Db.Scalar("SELECT OvedPic FROM tblOvdim WHERE Lname = 'לוי'"))

                   ovdim = OpenOvdim()
                   ' The seeded employee and the one just added.
                   Assert.Equal(2, ovdim.dtgOvdimList.Rows.Count)
                   Choose(ovdim, "לוי")
                   Assert.Equal("יוסי", ovdim.txtFname.Text)
                   Assert.Equal("2345", ovdim.txtSisma.Text)
                   Assert.Equal("45.5", ovdim.txtSacharShaa.Text)
                   Assert.Equal("טו בניסן שנת 5750", ovdim.txtHebrewBdate.Text)
                   Assert.Equal(saved, ovdim.txtOvedPic.Text)
                   ' A width of 8 shows that the copied test picture was loaded, not the default
                   ' one.
                   Assert.Equal(8, ovdim.imgOvedPic.Image.Width)

                   ' An employee with no address and no picture file shows with NoPic.jpg, 64 wide.
                   Db.Exec("UPDATE tblOvdim SET Address = NULL, OvedPic = 'missing.jpg' WHERE Lname = 'כהן'")
                   Choose(ovdim, "כהן")
                   ' A NULL address shows as an empty text box.
                   Assert.Equal("", ovdim.txtAddress.Text)
                   Assert.Equal(64, ovdim.imgOvedPic.Image.Width)
                   ovdim.Dispose()
                   IO.File.Delete(IO.Path.Combine(ShaotAvoda.modGlobals.App_Path(), "pics", saved))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddChecksTheCodeTheWageTheBaseAndTheLastNameInOrder()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Dim ovdim As ShaotAvoda.frmOvdim = OpenOvdim()
                   ' Each tuple holds code, wage, daily base, last name and the expected first
                   ' box, in the order Save checks them: a code starting with 0 or shorter than 4
                   ' digits, then a code another employee has, then wage (0 and 10000 fail, 9999
                   ' passes), then base (0 and 12 fail, 11.5 passes), then the missing last name.
                   Dim steps As New List(Of Tuple(Of String, String, String, String, String)) From {
                       Tuple.Create("0999", "0", "0", "", "הסיסמא שגויה"),
                       Tuple.Create("123", "0", "0", "", "הסיסמא שגויה"),
                       Tuple.Create("1234", "0", "0", "", "כבר קיימת עבור עובד אחר"),
                       Tuple.Create("2345", "0", "0", "", "חובה לקבוע שכר לשעה"),
                       Tuple.Create("2345", "10000", "0", "", "חובה לקבוע שכר לשעה"),
                       Tuple.Create("2345", "9999", "0", "", "חובה לקבוע בסיס יומי"),
                       Tuple.Create("2345", "9999", "12", "", "חובה לקבוע בסיס יומי"),
                       Tuple.Create("2345", "9999", "11.5", "", "יש להקליד שם משפחה")}
                   For Each [step] In steps
                       FillNew(ovdim, [step].Item1, [step].Item2, [step].Item3, [step].Item4)
                       Dim boxes As Dialogs = Dialogs.Run(Sub() ovdim.btnSave.PerformClick())
                       ' Only the first box is checked, because the failed check's message comes
                       ' first; the count of 1 shows nothing was written.
                       Assert.Contains([step].Item5, boxes.Texts(0))
                       Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblOvdim"))
                   Next
                   FillNew(ovdim, "2345", "9999", "11.5", "לוי")
                   Assert.Contains("בוצע בהצלחה", Dialogs.Run(Sub() ovdim.btnSave.PerformClick()).All)
                   ' With no picture chosen, the new row gets NoPic.jpg.
                   Assert.Equal("NoPic.jpg", Db.Scalar("SELECT OvedPic FROM tblOvdim WHERE Sisma = '2345'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdatesTheChosenEmployeeWhoseOwnCodePasses()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Db.AddEmployee("רון", "לוי", "2345")
                   Dim ovdim As ShaotAvoda.frmOvdim = OpenOvdim()
                   Choose(ovdim, "לוי")
                   ovdim.txtFname.Text = "רונן"
                   ovdim.txtSacharShaa.Text = "52.5"
                   ' Update writes only the chosen employee's row; the other employee's first name
                   ' stays as it was.
                   Assert.Contains("הפרטים עודכנו בהצלחה", Dialogs.Run(Sub() ovdim.btnUpdate.PerformClick()).All)
                   Assert.Equal("רונן", Db.Scalar("SELECT Fname FROM tblOvdim WHERE Sisma = '2345'"))
                   Assert.Equal(52.5, Db.Scalar("SELECT SacharShaa FROM tblOvdim WHERE Sisma = '2345'"))
                   Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblOvdim WHERE Fname = 'דנה'"))

                   ' Taking another employee's code is refused, the row keeps 2345, and the list
                   ' still shows both employees.
                   ovdim.txtSisma.Text = "1234"
                   Assert.Contains("כבר קיימת עבור עובד אחר", Dialogs.Run(Sub() ovdim.btnUpdate.PerformClick()).All)
                   Assert.Equal("2345", Db.Scalar("SELECT Sisma FROM tblOvdim WHERE Fname = 'רונן'"))
                   Assert.Equal(2, ovdim.dtgOvdimList.Rows.Count)
                   ovdim.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstRemovesTheHoursAndKeepsTheLastEmployee()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Dim ovedId As Long = Db.AddEmployee("רון", "לוי", "2345")
                   ' The shift belongs to the employee about to be deleted, so the delete also has
                   ' to clear it from tblShaot.
                   Db.AddShift(ovedId, Today, "08:00", "16:00")
                   Dim ovdim As ShaotAvoda.frmOvdim = OpenOvdim()
                   Choose(ovdim, "לוי")
                   ' Answering No to the confirmation cancels the delete, and both employees
                   ' remain.
                   Assert.Contains("פעולת מחיקת העובד בוטלה", Dialogs.Run(Sub() ovdim.btnDeleteOved.PerformClick(), DialogResult.No).All)
                   Assert.Equal(2L, Db.Scalar("SELECT COUNT(*) FROM tblOvdim"))

                   Dim boxes As Dialogs = Dialogs.Run(Sub() ovdim.btnDeleteOved.PerformClick(), DialogResult.Yes)
                   ' The first box, the confirmation, names the employee in full.
                   Assert.Contains("רון לוי", boxes.Texts(0))
                   Assert.Contains("המחיקה בוצעה בהצלחה", boxes.All)
                   Assert.Equal(0L, Db.Scalar("SELECT COUNT(*) FROM tblOvdim WHERE OvedId = @p0", ovedId))
                   Assert.Equal(0L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))

                   Choose(ovdim, "כהן")
                   ' With only one employee left, the delete is refused.
                   Assert.Contains("לא ניתן לבצע מחיקה זו", Dialogs.Run(Sub() ovdim.btnDeleteOved.PerformClick()).All)
                   Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblOvdim"))
                   ovdim.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelClosesAndEmailOpensFilledForTheEmployee()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Dim ovdim As ShaotAvoda.frmOvdim = OpenOvdim()
                   Choose(ovdim, "כהן")
                   Dim sentTo As String = Nothing, subject As String = Nothing
                   ' The e-mail form opens modally; onForm reads the recipient and subject before
                   ' Dialogs closes it, giving the employee's own address and a subject with the
                   ' full name.
                   Dialogs.Run(Sub() ovdim.btnSendEmailToOved.PerformClick(),
                               onForm:=Sub(f)
                                           sentTo = CType(f, ShaotAvoda.frmEmail).txtTo.Text
                                           subject = CType(f, ShaotAvoda.frmEmail).txtSubject.Text
                                       End Sub)
                   Assert.Equal("דנה@mail.example", sentTo)
                   Assert.Equal("הודעה לעובד דנה כהן", subject)

                   Dim email As ShaotAvoda.frmEmail = MyProject.Forms.frmEmail
                   ' The send reads the business name off the main window, left unloaded here, as the report's print does.
                   MyProject.Forms.frmMain.tmrNow.Stop()
                   email.Show()
                   ' An empty recipient is refused with a box before any send is tried.
                   email.txtTo.Text = ""
                   Assert.Contains("יש להוסיף נמען", Dialogs.Run(Sub() email.btnSend.PerformClick()).All)
                   ' A recipient list with a trailing comma passes that check, and the send
                   ' attempt ends in the failure box.
                   email.txtTo.Text = "דנה@mail.example,"
                   Assert.Contains("נסיון שליחת דואר נכשל", Dialogs.Run(Sub() email.btnSend.PerformClick()).All)
                   email.Dispose()

                   ' Cancel reports that no action was taken and closes the form.
                   Assert.Contains("לא בוצעה אף פעולה", Dialogs.Run(Sub() ovdim.btnBitul.PerformClick()).All)
                   Assert.True(ovdim.IsDisposed)
               End Sub)
    End Sub

End Class
