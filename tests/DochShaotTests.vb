Imports ShaotAvoda.My

''' <summary>
''' The hours report (frmDochShaot): each shift and each day split into 100% / 125% / 150% over the
''' employee's daily base, the day's pay, the month's totals, and its print (frmDochPrint).
''' </summary>
Public Class DochShaotTests

    ''' <summary>
    ''' Day1 is the first of the current month and Day2 the next day, so the shifts always fall
    ''' inside the current month, the one the assertions expect the report to list.
    ''' </summary>
    Private Shared ReadOnly Day1 As Date = New Date(Today.Year, Today.Month, 1)
    Private Shared ReadOnly Day2 As Date = Day1.AddDays(1)

    ' Day 1: one shift of 11.5 hours. Day 2: two shifts, of 5 and 6 hours. Base 8 hours, 40 an hour.
    Private Shared Function OpenDoch() As ShaotAvoda.frmDochShaot
        Db.Create()
        Dim ovedId As Long = Db.AddEmployee("דנה", "כהן", "1234", 40, 8)
        Db.AddShift(ovedId, Day1, "08:00", "19:30", "ארוך")
        ' Day2's later shift is added before its earlier one, so the in-out view's order (08:00
        ' before 14:00) comes from the times, not from the order of insertion.
        Db.AddShift(ovedId, Day2, "14:00", "20:00", "ערב")
        Db.AddShift(ovedId, Day2, "08:00", "13:00", "בוקר")
        ' This employee is inactive, so the report's list shows only the first one until
        ' chkLoPaeil is checked: 1 row, then 2.
        Db.AddEmployee("רון", "לוי", "2345", paeil:="לא")
        Return ShowDoch()
    End Function

    ' Opens the report and chooses the first employee of its list.
    Private Shared Function ShowDoch() As ShaotAvoda.frmDochShaot
        Dim doch As ShaotAvoda.frmDochShaot = MyProject.Forms.frmDochShaot
        doch.Show()
        ' Setting CurrentCell is what selects the employee; the grids and totals the tests read
        ' belong to the row chosen here.
        doch.dtgOvdimList.CurrentCell = doch.dtgOvdimList.Rows(0).Cells(1)
        Return doch
    End Function

    ''' <summary>
    ''' Joins each row's formatted values of the named columns with spaces and the rows with " | ",
    ''' so a day reads as "dd/MM/yyyy 11.50 8.00 2.00 ...".
    ''' </summary>
    Private Shared Function Cells(grid As DataGridView, ParamArray columns() As String) As String
        Return String.Join(" | ", grid.Rows.Cast(Of DataGridViewRow)().Select(
            Function(r) String.Join(" ", columns.Select(Function(c) CStr(r.Cells(c).FormattedValue)))))
    End Function

    ' What frmDochPrint shows: the columns (name=caption), the rows, and every text of the report.
    ' The print reads the business details off the main window, which these tests leave unloaded:
    ' its clock, which would read the employees at work every half minute, stays stopped.
    Private Shared Function Print(doch As ShaotAvoda.frmDochShaot) As String()
        MyProject.Forms.frmMain.tmrNow.Stop()
        Dim shown() As String = Nothing
        Dialogs.Run(Sub() doch.btnPrint.PerformClick(),
                    onForm:=Sub(f)
                                Dim report As Control = CType(f, ShaotAvoda.frmDochPrint).rpvShaot
                                Dim grid As DataGridView = report.Controls.OfType(Of DataGridView)().Single()
                                Dim columns() As String = grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray()
                                ' shown(0) lists each column as name=caption, shown(1) the rows as
                                ' Cells gives them, and shown(2) the Text of every control of the
                                ' report, the header and totals labels among them, one per line.
                                shown = {String.Join(" ", grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name & "=" & c.HeaderText)),
                                         Cells(grid, columns),
                                         String.Join(vbLf, report.Controls.Cast(Of Control)().Select(Function(c) c.Text))}
                            End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub SumsEachDayBeforeTheSplitAndPaysIt()
        Ui.Run(Sub()
                   Dim doch As ShaotAvoda.frmDochShaot = OpenDoch()
                   ' Day1: 08:00 to 19:30 is 11.5 hours, split 8 + 2 + 1.5 and paid 8*40 + 2*50 +
                   ' 1.5*60 = 510. Day2's shifts are summed first, 5 + 6 = 11, split 8 + 2 + 1 and
                   ' paid 320 + 100 + 60 = 480; taken shift by shift, neither would reach the 125%
                   ' band.
                   Assert.Equal(Format(Day1, "dd/MM/yyyy") & " 11.50 8.00 2.00 1.50 510.00 | " &
                                Format(Day2, "dd/MM/yyyy") & " 11.00 8.00 2.00 1.00 480.00",
                                Cells(doch.dtgSikumShaot, "Wdate", "SachShaot", "Regilot", "Sach125", "Sach150", "SacharYomi"))
                   Assert.Equal({"2", "22.50", "16.00", "4.00", "2.50"},
                                {doch.lblSachYamim.Text, doch.lblSachShaot.Text, doch.lblSachRegilot.Text, doch.lblSach125.Text, doch.lblSach150.Text})
                   ' 510 + 480 = 990 in the current culture's currency format; the hours above add
                   ' up as 11.5 + 11 = 22.5, 8 + 8 = 16, 2 + 2 = 4 and 1.5 + 1 = 2.5.
                   Assert.Equal(Format(990, "currency"), doch.lblSachSachar.Text)
                   Assert.Equal(1, doch.dtgOvdimList.Rows.Count)
                   doch.chkLoPaeil.Checked = True
                   Assert.Equal(2, doch.dtgOvdimList.Rows.Count)
                   doch.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ShowsAnEmployeeStillAtWorkWithNoAddressNorPicture()
        Ui.Run(Sub()
                   Db.Create()
                   Dim ovedId As Long = Db.AddEmployee("דנה", "כהן", "1234", 40, 8)
                   ' A null Address leaves nothing before ", עיר" in lblBasic, and the missing
                   ' picture file must give an image 64 pixels wide instead of failing.
                   Db.Exec("UPDATE tblOvdim SET Address = NULL, OvedPic = 'missing.jpg'")
                   ' The clock's open shift: today's date and time in, TimeOut 0 until the clock-out.
                   Db.Exec("INSERT INTO tblShaot (OvedId, Sisma, Wdate, TimeIn, TimeOut, Remark) VALUES (@p0, '1234', @p1, @p2, 0, '')",
                           ovedId, Today, Today.AddHours(8))
                   Dim doch As ShaotAvoda.frmDochShaot = ShowDoch()
                   Assert.StartsWith(", עיר", doch.lblBasic.Text)
                   Assert.Equal(64, doch.imgOvedPic.Image.Width)
                   ' The open shift adds no hours and no pay, yet its day still counts in
                   ' lblSachYamim as 1.
                   Assert.Equal(Format(Today, "dd/MM/yyyy") & " 0.00 0.00 0.00 0.00 0.00",
                                Cells(doch.dtgSikumShaot, "Wdate", "SachShaot", "Regilot", "Sach125", "Sach150", "SacharYomi"))
                   Assert.Equal({"1", "0.00", Format(0, "currency")}, {doch.lblSachYamim.Text, doch.lblSachShaot.Text, doch.lblSachSachar.Text})
                   doch.rdbInOutOnly.Checked = True
                   ' A TimeOut of 0 is the date value zero, whose time of day shows as 00:00.
                   Assert.Equal("08:00 00:00 0.00", Cells(doch.dtgShaotChodshi, "TimeIn", "TimeOut", "SachShaot"))
                   doch.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub SplitsEachShiftOnItsOwnInTheInOutView()
        Ui.Run(Sub()
                   Dim doch As ShaotAvoda.frmDochShaot = OpenDoch()
                   doch.rdbInOutOnly.Checked = True
                   Assert.True(doch.dtgShaotChodshi.Visible)
                   ' Here each shift is split alone: 5 and 6 hours both stay under the 8-hour
                   ' base, so the 2 and 1 overtime hours that Day2 has in the daily view are gone.
                   Assert.Equal("08:00 19:30 ארוך 11.50 8.00 2.00 1.50 | 08:00 13:00 בוקר 5.00 5.00 0.00 0.00 | 14:00 20:00 ערב 6.00 6.00 0.00 0.00",
                                Cells(doch.dtgShaotChodshi, "TimeIn", "TimeOut", "tblShaot.Remark", "SachShaot", "Regilot", "Sach125", "Sach150"))
                   Assert.Equal("1234", doch.dtgShaotChodshi.Rows(0).Cells("Sisma").Value)
                   doch.Dispose()
               End Sub)
    End Sub

    ' The report's Load fills both grids once with the employee and year that the work-hours form
    ' left and a daily base of 0, where every 100% and 125% figure is whole; the later fills keep
    ' their halves.
    <Fact>
    Public Sub ShowsTheSameHoursWhateverTheFormBeforeItLeft()
        Ui.Run(Sub()
                   Db.Create()
                   Dim ovedId As Long = Db.AddEmployee("דנה", "כהן", "1234", 40, 8)
                   Db.AddShift(ovedId, Day1, "08:00", "17:30")
                   ShaotAvoda.OvedIdChosen = ovedId
                   ShaotAvoda.ShanaNumNow = Day1.Year
                   Dim doch As ShaotAvoda.frmDochShaot = ShowDoch()
                   ' 9.5 hours split 8 + 1.5 + 0: the 125% band covers the 2 hours after the base
                   ' (Day1 gives 2.00 of its 3.5 extra), so 150% starts only past 10 hours.
                   Assert.Equal("9.50 8.00 1.50 0.00", Cells(doch.dtgSikumShaot, "SachShaot", "Regilot", "Sach125", "Sach150"))
                   Assert.Equal("1.50", doch.lblSach125.Text)
                   doch.rdbInOutOnly.Checked = True
                   Assert.Equal("9.50 8.00 1.50 0.00", Cells(doch.dtgShaotChodshi, "SachShaot", "Regilot", "Sach125", "Sach150"))
                   doch.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintsTheDailySummaryWithOrWithoutPay()
        Ui.Run(Sub()
                   Dim doch As ShaotAvoda.frmDochShaot = OpenDoch()
                   Dim shown() As String = Print(doch)
                   ' SacharYomi's caption is the Kesef parameter, so the pay column and the pay
                   ' total show only while that parameter is not empty.
                   Assert.Equal("Wdate=תאריך SachShaot=סך שעות Regilot=רגילות Sach125=125% Sach150=150% SacharYomi=שכר יומי", shown(0))
                   Assert.Equal(Format(Day1, "dd/MM/yyyy") & " 11.50 8.00 2.00 1.50 510.00 | " &
                                Format(Day2, "dd/MM/yyyy") & " 11.00 8.00 2.00 1.00 480.00", shown(1))
                   Assert.Contains("סך שעות: 22.50   רגילות: 16.00   125%: 4.00   150%: 2.50   שכר יומי: " & doch.lblSachSachar.Text, shown(2))
                   Assert.Contains("דנה כהן לחודש", shown(2))
                   Assert.Contains("שם העסק", shown(2))

                   ' With chkLeloSachar checked, the pay column is gone from shown(0), and the
                   ' word of its caption appears nowhere in the report's texts.
                   doch.chkLeloSachar.Checked = True
                   shown = Print(doch)
                   Assert.Equal("Wdate=תאריך SachShaot=סך שעות Regilot=רגילות Sach125=125% Sach150=150%", shown(0))
                   Assert.DoesNotContain("שכר", shown(2))
                   doch.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintsTheInOutViewWithTimesAndRemarks()
        Ui.Run(Sub()
                   Dim doch As ShaotAvoda.frmDochShaot = OpenDoch()
                   doch.rdbInOutOnly.Checked = True
                   Dim shown() As String = Print(doch)
                   ' In this view the captions for time in, time out and remark come from report
                   ' parameters, and no pay column is shown even with chkLeloSachar unchecked.
                   Assert.Equal("Wdate=תאריך TimeIn=כניסה TimeOut=יציאה Remark=הערה SachShaot=סך שעות Regilot=רגילות Sach125=125% Sach150=150%", shown(0))
                   ' There is one row per shift, each carrying its date, so Day2 appears twice,
                   ' its 08:00 shift first.
                   Assert.Equal(Format(Day1, "dd/MM/yyyy") & " 08:00 19:30 ארוך 11.50 8.00 2.00 1.50 | " &
                                Format(Day2, "dd/MM/yyyy") & " 08:00 13:00 בוקר 5.00 5.00 0.00 0.00 | " &
                                Format(Day2, "dd/MM/yyyy") & " 14:00 20:00 ערב 6.00 6.00 0.00 0.00", shown(1))
                   doch.Dispose()
               End Sub)
    End Sub

End Class
