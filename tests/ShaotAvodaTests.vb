Imports ShaotAvoda.My

''' <summary>
''' Work hours (frmShaotAvoda): an employee's month, adding, updating and deleting a day.
''' </summary>
Public Class ShaotAvodaTests

    ''' <summary>
    ''' Shows the form and makes current the employee row whose second cell equals lname; if no row
    ''' matches, the form's own current cell stays, and if several match, the last one wins.
    ''' </summary>
    Private Shared Function OpenShaot(lname As String) As ShaotAvoda.frmShaotAvoda
        ' A default instance from MyProject.Forms is created on first use and made anew once
        ' disposed, which is why each test disposes it at the end.
        Dim shaot As ShaotAvoda.frmShaotAvoda = MyProject.Forms.frmShaotAvoda
        shaot.Show()
        For Each row As DataGridViewRow In shaot.dtgOvdimList.Rows
            If CStr(row.Cells(1).Value) = lname Then shaot.dtgOvdimList.CurrentCell = row.Cells(1)
        Next
        Return shaot
    End Function

    <Fact>
    Public Sub AddsUpdatesAndDeletesADayOfTheChosenEmployee()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Dim shaot As ShaotAvoda.frmShaotAvoda = OpenShaot("כהן")
                   ' Choosing the employee puts first and last name, joined by a space, into the
                   ' summary label.
                   Assert.Contains("דנה כהן", shaot.lblSikumShaot.Text)
                   shaot.txtIn.Text = "08:00"
                   shaot.txtOut.Text = "16:30"
                   ' With hours typed but no row of the monthly grid selected, the update is
                   ' refused with a message instead of writing anything.
                   Assert.Contains("לא נבחרה שורת שעות לעדכון", Dialogs.Run(Sub() shaot.btnUpdateWorkDayHours.PerformClick()).All)

                   shaot.txtTdate.SetDate(Today)
                   shaot.txtIn.Text = "08:00"
                   shaot.txtOut.Text = "16:30"
                   shaot.txtRemark.Text = "בוקר"
                   Assert.Contains("נוספו בהצלחה", Dialogs.Run(Sub() shaot.btnAddNewDay.PerformClick()).All)
                   ' Wdate as REAL must equal Today's OLE date exactly, so the stored date carries
                   ' no time-of-day fraction.
                   Assert.Equal(Today.ToOADate(), CDbl(Db.Scalar("SELECT CAST(Wdate AS REAL) FROM tblShaot")))
                   ' Sisma on the new row is the third value given to AddEmployee, so the row is
                   ' tied to the chosen employee.
                   Assert.Equal("1234", Db.Scalar("SELECT Sisma FROM tblShaot"))
                   Assert.Equal(1, shaot.dtgShaotChodshi.Rows.Count)
                   ' Column 4 of the monthly grid shows the time out formatted as hours and
                   ' minutes.
                   Assert.Equal("16:30", shaot.dtgShaotChodshi.Rows(0).Cells(4).FormattedValue)

                   ' Selecting a cell loads that row back into the text boxes, which the next two
                   ' asserts check.
                   shaot.dtgShaotChodshi.CurrentCell = shaot.dtgShaotChodshi.Rows(0).Cells(2)
                   Assert.Equal("08:00", shaot.txtIn.Text)
                   Assert.Equal("בוקר", shaot.txtRemark.Text)
                   shaot.txtOut.Text = "17:15"
                   Assert.Contains("עודכנו בהצלחה", Dialogs.Run(Sub() shaot.btnUpdateWorkDayHours.PerformClick()).All)
                   ' TimeOut is read back as an OLE date and formatted HH:mm, so only its time of
                   ' day is compared.
                   Assert.Equal("17:15", Format(Date.FromOADate(CDbl(Db.Scalar("SELECT CAST(TimeOut AS REAL) FROM tblShaot"))), "HH:mm"))
                   Assert.Equal("17:15", shaot.dtgShaotChodshi.Rows(0).Cells(4).FormattedValue)

                   shaot.dtgShaotChodshi.CurrentCell = shaot.dtgShaotChodshi.Rows(0).Cells(2)
                   ' Answering No to the confirmation shows the cancel message and leaves the row
                   ' in place.
                   Assert.Contains("פעולת מחיקת השעות בוטלה", Dialogs.Run(Sub() shaot.btnDeleteWorkDay.PerformClick(), DialogResult.No).All)
                   ' The expected value is a Long, so the count must come back as a 64-bit integer
                   ' for Equal to pass.
                   Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))
                   Dim boxes As Dialogs = Dialogs.Run(Sub() shaot.btnDeleteWorkDay.PerformClick(), DialogResult.Yes)
                   ' The first box is the confirmation question; it quotes the row's time out,
                   ' showing the updated value is the one being deleted.
                   Assert.Contains("שעת יציאה: 17:15", boxes.Texts(0))
                   Assert.Contains("המחיקה בוצעה בהצלחה", boxes.All)
                   Assert.Equal(0L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))
                   ' After deletion the monthly grid is reloaded and ends up empty.
                   Assert.Equal(0, shaot.dtgShaotChodshi.Rows.Count)
                   shaot.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub RefusesATimeOutBeforeTheTimeInAndFillsVacationAndSickDays()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Dim shaot As ShaotAvoda.frmShaotAvoda = OpenShaot("כהן")
                   shaot.txtIn.Text = "16:00"
                   shaot.txtOut.Text = "08:00"
                   ' A time out earlier than the time in is refused before anything is stored.
                   Assert.Contains("שעת היציאה קטנה משעת הכניסה", Dialogs.Run(Sub() shaot.btnAddNewDay.PerformClick()).All)
                   Assert.Equal(0L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))

                   shaot.btnChofesh.PerformClick()
                   ' The vacation button fills both times with zeros and sets the remark.
                   Assert.Equal({"00:00", "00:00", "יום חופש"}, {shaot.txtIn.Text, shaot.txtOut.Text, shaot.txtRemark.Text})
                   ' The sick-day button replaces the remark; the zero times stay, so the add
                   ' below succeeds.
                   shaot.btnMachala.PerformClick()
                   Assert.Equal("יום מחלה", shaot.txtRemark.Text)
                   Dialogs.Run(Sub() shaot.btnAddNewDay.PerformClick())
                   Assert.Equal("יום מחלה", Db.Scalar("SELECT Remark FROM tblShaot"))
                   shaot.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ListsInactiveEmployeesOnlyWhenAskedTo()
        Ui.Run(Sub()
                   Db.Create()
                   Db.AddEmployee("דנה", "כהן", "1234")
                   Db.AddEmployee("רון", "לוי", "2345", paeil:="לא")
                   Dim shaot As ShaotAvoda.frmShaotAvoda = OpenShaot("כהן")
                   ' At first only active employees are listed; the one added with paeil "לא" is
                   ' left out.
                   Assert.Equal(1, shaot.dtgOvdimList.Rows.Count)
                   shaot.chkLoPaeil.Checked = True
                   Assert.Equal(2, shaot.dtgOvdimList.Rows.Count)
                   shaot.Dispose()
               End Sub)
    End Sub

End Class
