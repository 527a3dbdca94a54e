Imports ShaotAvoda.My

''' <summary>
''' After the trial's end date the main window says so, and adding, updating, deleting and printing are
''' refused with that message in every form.
''' </summary>
Public Class TrialTests

    <Fact>
    Public Sub AfterTheTrialAddUpdateDeleteAndPrintAreRefused()
        Ui.Run(Sub()
                   Db.Create()
                   ' The trial ended yesterday, so the main window reports it ended 1 day ago.
                   Db.AddUser("Demo", Today.AddDays(-31), Today.AddDays(-1), "5555")
                   Dim ovedId As Long = Db.AddEmployee("דנה", "כהן", "1234")
                   Db.AddEmployee("רון", "לוי", "2345")
                   ' One shift gives the hours form a row to select and lets the end check show it
                   ' unchanged.
                   Db.AddShift(ovedId, Today, "08:00", "16:00")
                   Dim main As ShaotAvoda.frmMain = MyProject.Forms.frmMain
                   ' Showing the main window raises the trial-ended box, which is captured instead
                   ' of blocking.
                   Dim boxes As Dialogs = Dialogs.Run(Sub() main.Show())
                   Assert.Contains("תקופת נסיון הסתיימה", boxes.All)
                   Assert.Contains("הסתיים לפני 1 ימים", main.lblPticha.Text)
                   Assert.True(ShaotAvoda.modGlobals.DemoActive)

                   Dim refused As New List(Of String)
                   ' Each refuse call runs one click and records all dialog text it raised as one
                   ' entry.
                   Dim refuse As Action(Of Action) = Sub(click) refused.Add(Dialogs.Run(click).All)

                   Dim ovdim As ShaotAvoda.frmOvdim = MyProject.Forms.frmOvdim
                   ovdim.Show()
                   refuse(Sub() ovdim.btnUpdate.PerformClick())
                   refuse(Sub() ovdim.btnDeleteOved.PerformClick())
                   ' Starting a new employee is not recorded; only its save must be refused.
                   ovdim.btnAddNewOved.PerformClick()
                   refuse(Sub() ovdim.btnSave.PerformClick())
                   ovdim.Dispose()

                   Dim shaot As ShaotAvoda.frmShaotAvoda = MyProject.Forms.frmShaotAvoda
                   shaot.Show()
                   shaot.dtgShaotChodshi.CurrentCell = shaot.dtgShaotChodshi.Rows(0).Cells(2)
                   refuse(Sub() shaot.btnAddNewDay.PerformClick())
                   refuse(Sub() shaot.btnUpdateWorkDayHours.PerformClick())
                   refuse(Sub() shaot.btnDeleteWorkDay.PerformClick())
                   shaot.Dispose()

                   Dim doch As ShaotAvoda.frmDochShaot = MyProject.Forms.frmDochShaot
                   doch.Show()
                   refuse(Sub() doch.btnPrint.PerformClick())
                   doch.Dispose()

                   ' Seven refusals: three from the employees form, three from the hours form, one
                   ' from the report.
                   Assert.Equal(7, refused.Count)
                   ' Each entry equals exactly the prefix plus HodaatDemo, so no other box
                   ' appeared on those clicks.
                   Assert.All(refused, Sub(text) Assert.Equal("תקופת נסיון הסתיימה: " & ShaotAvoda.modGlobals.HodaatDemo, text))
                   Assert.Equal(2L, Db.Scalar("SELECT COUNT(*) FROM tblOvdim"))
                   Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))
                   ' The shift's time out is still 16:00, so the refused update changed nothing.
                   Assert.Equal(16.0, Date.FromOADate(CDbl(Db.Scalar("SELECT CAST(TimeOut AS REAL) FROM tblShaot"))).TimeOfDay.TotalHours)
                   main.Dispose()
               End Sub)
    End Sub

End Class
