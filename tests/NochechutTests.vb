''' <summary>
''' The time clock: an employee types the code and Enter to clock in, out and in again.
''' </summary>
Public Class NochechutTests

    ''' <summary>
    ''' Each clock gets a new database, a Demo user whose 30-day period ends on regEndDate, and one
    ''' employee with code 1234; a regEndDate in the past means the period is already over.
    ''' </summary>
    Private Shared Function OpenClock(regEndDate As Date) As Nochechut.frmMain
        Db.Create()
        Db.AddUser("Demo", regEndDate.AddDays(-30), regEndDate, "1234")
        Db.AddEmployee("דנה", "כהן", "1234")
        Dim clock As New Nochechut.frmMain()
        clock.Show()
        Return clock
    End Function

    ''' <summary>
    ''' lblTime is set by hand so the clock records the chosen time, not the real one; the code is
    ''' then typed with Enter inside Dialogs so every box is answered.
    ''' </summary>
    Private Shared Function Enter(clock As Nochechut.frmMain, time As String, code As String) As Dialogs
        clock.lblTime.Text = time
        Return Dialogs.Run(Sub() Ui.PressEnter(clock, "txtPassword_KeyPress", clock.txtPassword, code))
    End Function

    <Fact>
    Public Sub ClocksInOutAndInAgain()
        Ui.Run(Sub()
                   Dim clock As Nochechut.frmMain = OpenClock(Today.AddDays(30))
                   ' A picture name with no file behind it makes the clock show the 64-wide
                   ' default picture.
                   Db.Exec("UPDATE tblOvdim SET OvedPic = 'missing.jpg'")

                   Enter(clock, "08:00:00", "1234")
                   Assert.Equal(64, clock.imgOvedPic.Image.Width)
                   ' Clocking in writes a tblShaot row with today's Wdate and TimeOut 0, which
                   ' marks the shift as open.
                   Assert.Equal(0.0, CDbl(Db.Scalar("SELECT CAST(TimeOut AS REAL) FROM tblShaot")))
                   Assert.Equal(Today.ToOADate(), CDbl(Db.Scalar("SELECT CAST(Wdate AS REAL) FROM tblShaot")))
                   Assert.Equal("דנה כהן", clock.dtgOvdimNow.Rows(0).Cells(2).Value)
                   Assert.Equal("ברוך הבא", clock.lblBaruchHaba.Text)

                   Enter(clock, "16:30:00", "1234")
                   ' Leaving at 16:30 stores today plus 16 + 30/60 = 16.5 hours, and the employee
                   ' drops off the present list.
                   Assert.Equal(Today.AddHours(16.5), Date.FromOADate(CDbl(Db.Scalar("SELECT CAST(TimeOut AS REAL) FROM tblShaot"))))
                   Assert.Equal(0, clock.dtgOvdimNow.Rows.Count)
                   Assert.Equal("צאתך לשלום", clock.lblBaruchHaba.Text)

                   ' A third Enter adds a second row instead of reopening the first; the newest
                   ' row by ShaotId is the open one.
                   Enter(clock, "17:00:00", "1234")
                   Assert.Equal(2L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))
                   Assert.Equal(0.0, CDbl(Db.Scalar("SELECT CAST(TimeOut AS REAL) FROM tblShaot ORDER BY ShaotId DESC")))
                   Assert.Equal(1, clock.dtgOvdimNow.Rows.Count)
                   clock.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub RefusesAWrongCodeAndAnEndedTrial()
        Ui.Run(Sub()
                   Dim clock As Nochechut.frmMain = OpenClock(Today.AddDays(30))
                   Assert.Contains("הקוד שגוי", Enter(clock, "08:00:00", "9999").All)
                   clock.Dispose()

                   ' An end date of yesterday puts the period in the past, so both the expiry box
                   ' and a cancel box show and no shift is written.
                   clock = OpenClock(Today.AddDays(-1))
                   Dim boxes As Dialogs = Enter(clock, "08:00:00", "1234")
                   Assert.Contains("תקופת נסיון הסתיימה", boxes.All)
                   Assert.Contains("ביטול פעולה", boxes.All)
                   Assert.Equal(0L, Db.Scalar("SELECT COUNT(*) FROM tblShaot"))
                   clock.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ARefreshUnderTheWrongCodeBoxLeavesTheClockWorking()
        Ui.Run(Sub()
                   Dim clock As Nochechut.frmMain = OpenClock(Today.AddDays(30))
                   Dim refresh As Exception = Nothing
                   ' While the box is open, tmrNow_Tick at second 30 refreshes the present list.
                   Dialogs.Run(Sub() Ui.PressEnter(clock, "txtPassword_KeyPress", clock.txtPassword, "9999"),
                               onBox:=Sub(box)
                                          ' OvdimNow runs while the wrong-code box is still open,
                                          ' as the timer would at second 30; any exception is kept
                                          ' instead of being thrown from the tick, and it is
                                          ' checked after the box closes.
                                          Try
                                              Ui.CallPrivate(clock, "OvdimNow")
                                          Catch ex As Exception
                                              refresh = ex
                                          End Try
                                      End Sub)
                   Assert.Null(refresh)

                   ' A clock-in at second 30 afterwards must still work and list the employee.
                   Enter(clock, "08:00:30", "1234")
                   Assert.Equal("דנה כהן", clock.dtgOvdimNow.Rows(0).Cells(2).Value)
                   clock.Dispose()
               End Sub)
    End Sub

End Class
