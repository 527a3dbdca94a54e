Imports ShaotAvoda.My

''' <summary>
''' Employees (frmOvdim): the list, the chosen employee's details, add, update, delete, cancel, e-mail.
''' </summary>
Public Class OvdimTests

    Private Shared Function OpenOvdim() As ShaotAvoda.frmOvdim
        Dim ovdim As ShaotAvoda.frmOvdim = MyProject.Forms.frmOvdim
        ovdim.Show()
        Return ovdim
    End Function

    Private Shared Sub Choose(ovdim As ShaotAvoda.frmOvdim, lname As String)
        For Each row As DataGridViewRow In ovdim.dtgOvdimList.Rows
            If CStr(row.Cells(1).Value) = lname Then ovdim.dtgOvdimList.CurrentCell = row.Cells(1)
        Next
    End Sub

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
                   Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath(), "oved-" & Guid.NewGuid().ToString("N") & ".jpg")
                   Using bitmap As New Bitmap(8, 8)
                       bitmap.Save(picture, Imaging.ImageFormat.Jpeg)
                   End Using

                   Dim ovdim As ShaotAvoda.frmOvdim = OpenOvdim()
                   FillNew(ovdim, "2345", "45.5", "8", "לוי")
                   ovdim.txtBdate.Value = New Date(1990, 4, 10)
                   Assert.Equal("טו בניסן שנת 5750", ovdim.txtHebrewBdate.Text)
                   Dim dialog As OpenFileDialog = ovdim.GetType().GetField("Ofd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ovdim)
                   dialog.FileName = picture
                   Dialogs.Run(Sub() ovdim.btnOvedPicLoad.PerformClick())
                   Dim saved As String = ovdim.txtOvedPic.Text
                   Assert.Contains("הוספת עובד חדש בוצע בהצלחה", Dialogs.Run(Sub() ovdim.btnSave.PerformClick()).All)
                   Assert.True(ovdim.IsDisposed)
                   Assert.True(IO.File.Exists(IO.Path.Combine(ShaotAvoda.modGlobals.App_Path(), "pics", saved)))
                   Assert.Equal(saved, Db.Scalar("SELECT OvedPic FROM tblOvdim WHERE Lname = 'לוי'"))

                   ovdim = OpenOvdim()
                   Assert.Equal(2, ovdim.dtgOvdimList.Rows.Count)
                   Choose(ovdim, "לוי")
                   Assert.Equal("יוסי", ovdim.txtFname.Text)
                   Assert.Equal("2345", ovdim.txtSisma.Text)
                   Assert.Equal("45.5", ovdim.txtSacharShaa.Text)
                   Assert.Equal("טו בניסן שנת 5750", ovdim.txtHebrewBdate.Text)
                   Assert.Equal(saved, ovdim.txtOvedPic.Text)
                   Assert.Equal(8, ovdim.imgOvedPic.Image.Width)
                   ovdim.Dispose()
                   IO.File.Delete(IO.Path.Combine(ShaotAvoda.modGlobals.App_Path(), "pics", saved))
               End Sub)
    End Sub

End Class
