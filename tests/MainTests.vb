Imports ShaotAvoda.My

''' <summary>
''' ShaotAvoda's start: the login window (frmSismatKnisa) and the main window (frmMain).
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub FirstRunWritesTheTrialAndOpensTheMainWindow()
        Ui.Run(Sub()
                   ' Db.Create makes only the schema, so tblUser is empty and the login runs its
                   ' first-run case.
                   Db.Create()
                   Dim login As ShaotAvoda.frmSismatKnisa = MyProject.Forms.frmSismatKnisa
                   ' Dialogs answers every box the first run shows; afterwards tblUser holds a
                   ' Demo row with code 1234 and an end date 30 days ahead.
                   Dialogs.Run(Sub() login.Show())
                   Assert.Equal("Demo", Db.Scalar("SELECT ModoulType FROM tblUser"))
                   Assert.Equal("1234", Db.Scalar("SELECT PasValid FROM tblUser"))
                   ' Dates are stored as OLE automation numbers (Db converts Date with ToOADate),
                   ' so RegEndDate is cast to REAL and compared as a whole-day double for today
                   ' plus 30.
                   Assert.Equal(Today.AddDays(30).ToOADate(), CDbl(Db.Scalar("SELECT CAST(RegEndDate AS REAL) FROM tblUser")))
                   Assert.True(login.IsDisposed)
                   Dim main As ShaotAvoda.frmMain = MyProject.Forms.frmMain
                   Assert.True(main.Visible)
                   Assert.Contains("נותרו עוד 30 ימים", main.lblPticha.Text)
                   main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginWarnsOfTheTrialPasswordAndChecksAnyOther()
        Ui.Run(Sub()
                   Db.Create()
                   ' A stored code of 1234 is the trial code, so the login warns that no password
                   ' was set and opens the main window without asking for a code.
                   Db.AddUser("Demo", Today, Today.AddDays(30), "1234")
                   Dim boxes As Dialogs = Dialogs.Run(Sub() MyProject.Forms.frmSismatKnisa.Show())
                   Assert.Contains("לא הוגדרה סיסמא", boxes.All)
                   Assert.True(MyProject.Forms.frmMain.Visible)
                   MyProject.Forms.frmMain.Dispose()

                   ' With 5555 stored, the login asks for a code: 1111 gets an error box and the
                   ' window stays open.
                   Db.Exec("UPDATE tblUser SET PasValid = '5555'")
                   Dim login As ShaotAvoda.frmSismatKnisa = MyProject.Forms.frmSismatKnisa
                   login.Show()
                   login.txtNewSisma.Text = "1111"
                   Assert.Contains("סיסמא שגויה", Dialogs.Run(Sub() login.btnSaveNewSisma.PerformClick()).All)
                   Assert.False(login.IsDisposed)
                   ' Enter is delivered through the private KeyPress handler with character 13;
                   ' the right code closes the login and shows the main window.
                   Ui.PressEnter(login, "txtNewSisma_KeyPress", login.txtNewSisma, "5555")
                   Assert.True(login.IsDisposed)
                   Assert.True(MyProject.Forms.frmMain.Visible)
                   MyProject.Forms.frmMain.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowShowsTheBusinessTheDayAndWhoIsIn()
        Ui.Run(Sub()
                   Db.Create()
                   ' A Rent period that began 10 days ago and ends 355 days ahead gives 355 days
                   ' left in lblPticha and leaves DemoActive false.
                   Db.AddUser("Rent", Today.AddDays(-10), Today.AddDays(355), "5555")
                   Dim ovedId As Long = Db.AddEmployee("דנה", "כהן", "1234")
                   ' A TimeOut of 00:00 marks the shift as open, so the employee shows in
                   ' dtgOvdimNow with the full name in column 2.
                   Db.AddShift(ovedId, Today, "08:00", "00:00")
                   Dim main As ShaotAvoda.frmMain = MyProject.Forms.frmMain
                   main.Show()
                   ' With no tblBus row the defaults show: the placeholder name, zeroed phone and
                   ' fax, and a default logo image.
                   Assert.Equal("שם העסק", main.lblShem.Text)
                   Assert.Equal("טלפון: 00-0000000 / פקס: 00-0000000", main.lblTelFax.Text)
                   Assert.NotNull(main.imgLogo.Image)
                   Assert.Equal(Format(Today, "dd/MM/yyyy"), main.lblDate.Text)
                   ' The "יום " prefix is removed on both sides, so the check holds whether or not
                   ' the label or WeekdayName includes it.
                   Assert.Equal(WeekdayName(Weekday(Today), False, FirstDayOfWeek.Sunday).Replace("יום ", ""), main.lblDay.Text.Replace("יום ", ""))
                   Assert.Equal("דנה כהן", main.dtgOvdimNow.Rows(0).Cells(2).Value)
                   Assert.Contains("נותרו עוד 355 ימים", main.lblPticha.Text)
                   Assert.False(ShaotAvoda.modGlobals.DemoActive)
                   ' The timer handler is called directly instead of waiting for a tick; it fills
                   ' lblTime as HH:mm:ss.
                   Ui.CallPrivate(main, "tmrNow_Tick", main, EventArgs.Empty)
                   Assert.Matches("^\d\d:\d\d:\d\d$", main.lblTime.Text)

                   ' A row in tblEntries for this start; closing writes its time out.
                   Assert.Equal(Today.ToOADate(), CDbl(Db.Scalar("SELECT CAST(EntryDate AS REAL) FROM tblEntries")))
                   ' TimeOut is reset to 0 so the next call has to write it; the result is
                   ' compared with Now at minute precision only.
                   Db.Exec("UPDATE tblEntries SET TimeOut = 0")
                   Ui.CallPrivate(main, "AdkenZmanSgiratTochna")
                   Assert.Equal(Format(Now, "HH:mm"), Format(Date.FromOADate(CDbl(Db.Scalar("SELECT CAST(TimeOut AS REAL) FROM tblEntries"))), "HH:mm"))
                   main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowRefusesASystemDateBeforeTheLastEntry()
        Ui.Run(Sub()
                   Db.Create()
                   ' An entry dated tomorrow makes today's system date earlier than the last
                   ' start.
                   Db.Exec("INSERT INTO tblEntries (EntryDate, TimeIn, TimeOut) VALUES (@p0, 0, 0)", Today.AddDays(1))
                   ' Load would close the program after the refusal, so only its first step runs here, on
                   ' the connection that Load sets.
                   Dim main As New ShaotAvoda.frmMain()
                   ' Load is skipped, so the private con field gets the connection string Load
                   ' would give it, through reflection.
                   main.GetType().GetField("con", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main).ConnectionString =
                       ShaotAvoda.modGlobals.DbProvider & ShaotAvoda.modGlobals.DbSource
                   ' KnisotLaTochna alone shows the wrong-date box, sets ShgiatZmanIndicator to 1,
                   ' adds no tblEntries row and disposes the form.
                   Dim boxes As Dialogs = Dialogs.Run(Sub() Ui.CallPrivate(main, "KnisotLaTochna"))
                   Assert.Contains("תאריך מערכת ההפעלה שלך שגוי", boxes.All)
                   Assert.Equal(1, ShaotAvoda.modGlobals.ShgiatZmanIndicator)
                   Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblEntries"))
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

End Class
