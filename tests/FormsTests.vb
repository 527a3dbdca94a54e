Imports ShaotAvoda.My

''' <summary>
''' The forms that ShaotAvoda's main window opens besides employees, work hours and the hours report:
''' the business details (frmBus), miscellaneous actions (frmShonot) and the dialog of the label בס"ד (frmAmi).
''' </summary>
Public Class FormsTests

    Private Shared Function OpenMain() As ShaotAvoda.frmMain
        Db.Create()
        Db.AddUser("Demo", Today, Today.AddDays(30), "5555")
        Dim main As ShaotAvoda.frmMain = MyProject.Forms.frmMain
        main.Show()
        Return main
    End Function

    <Fact>
    Public Sub MainWindowOpensTheBusinessMiscAndAmiDialogs()
        ' Each call makes a new database, adds a Demo user row running 30 days from today, and
        ' shows frmMain's default instance for this thread, which later steps reach again through
        ' MyProject.Forms; the caller must dispose it.
        Ui.Run(Sub()
                   Dim main As ShaotAvoda.frmMain = OpenMain()
                   Dim opened As New List(Of String)
                   ' Keeps each dialog's Name and, for frmBus only, its txtShem text, so one
                   ' expected list checks which forms opened, their order, and that the business
                   ' form came up holding the default name.
                   Dim record As Action(Of Form) = Sub(f) opened.Add(f.Name & ":" & If(TypeOf f Is ShaotAvoda.frmBus, CType(f, ShaotAvoda.frmBus).txtShem.Text, ""))
                   Dialogs.Run(Sub() main.btnBus.PerformClick(), onForm:=record)
                   Dialogs.Run(Sub() main.btnShonot.PerformClick(), onForm:=record)
                   ' lblBasad is a label and has no PerformClick, so its private click handler is
                   ' called by name through reflection.
                   Dialogs.Run(Sub() Ui.CallPrivate(main, "lblBasad_Click", main.lblBasad, EventArgs.Empty), onForm:=record)
                   Assert.Equal({"frmBus:שם העסק", "frmShonot:", "frmAmi:"}, opened)
                   ' frmShonot's default instance is still reachable after Dialogs closed it, and
                   ' its btnShadregNow is expected disabled.
                   Assert.False(MyProject.Forms.frmShonot.btnShadregNow.Enabled)
                   main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub BusinessDetailsSavedShowOnTheMainWindow()
        Ui.Run(Sub()
                   ' Opening and disposing the main window leaves the database and user in place,
                   ' so the business form is shown without a main window behind it.
                   OpenMain().Dispose()
                   Dim bus As ShaotAvoda.frmBus = MyProject.Forms.frmBus
                   bus.Show()
                   bus.txtShem.Text = "מאפיית הגליל"
                   bus.txtTel.Text = "04-1234567"
                   bus.txtLogo.Text = "missing.jpg"
                   ' Save shows a confirmation box and closes the form, and exactly one tblBus row
                   ' is written.
                   Assert.Contains("עודכנו בהצלחה", Dialogs.Run(Sub() bus.btnSave.PerformClick()).All)
                   Assert.True(bus.IsDisposed)
                   Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM tblBus"))

                   Dim main As ShaotAvoda.frmMain = MyProject.Forms.frmMain
                   ' A load that failed on the missing logo would close the program through its exit box.
                   Dialogs.Run(Sub() main.Show())
                   ' The earlier frmMain was disposed, so this is a new default instance whose
                   ' Load reads the saved name and phone, while the missing logo file leaves
                   ' imgLogo empty.
                   Assert.Equal("מאפיית הגליל", main.lblShem.Text)
                   Assert.StartsWith("טלפון: 04-1234567", main.lblTelFax.Text)
                   Assert.Null(main.imgLogo.Image)
                   main.Dispose()
                   ' The time clock's own frmMain reads the same file, because Db.Create pointed
                   ' both programs' DbSource at it.
                   Dim clock As New Nochechut.frmMain()
                   clock.Show()
                   Assert.Equal("מאפיית הגליל", clock.lblShem.Text)
                   clock.Dispose()

                   bus = MyProject.Forms.frmBus
                   bus.Show()
                   bus.txtShem.Text = "אחר"
                   ' Cancel shows a box and drops the edited name, so tblBus keeps the name saved
                   ' before.
                   Assert.Contains("לא בוצעה אף פעולה", Dialogs.Run(Sub() bus.btnBitul.PerformClick()).All)
                   Assert.Equal("מאפיית הגליל", Db.Scalar("SELECT Shem FROM tblBus"))
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpOpensTheEmailFilledAsAHelpRequest()
        Ui.Run(Sub()
                   Dim main As ShaotAvoda.frmMain = OpenMain()
                   Dim shonot As ShaotAvoda.frmShonot = MyProject.Forms.frmShonot
                   shonot.Show()
                   ' Both are set in the onForm callback, which runs on a timer tick while
                   ' frmEmail is still open and modal, before Dialogs closes it.
                   Dim email As ShaotAvoda.frmEmail = Nothing
                   Dim filled() As String = Nothing
                   Dialogs.Run(Sub() shonot.btnEzra.PerformClick(),
                               onForm:=Sub(f)
                                           email = CType(f, ShaotAvoda.frmEmail)
                                           filled = {email.Text, email.txtTo.Text, email.txtSubject.Text, email.txtMessage.Text}
                                       End Sub)
                   Assert.Equal("שליחת אי-מייל לבקשת עזרה", filled(0))
                   Assert.Equal("support@helpdesk.example", filled(1))
                   ' The subject and message carry the default business name, because no business
                   ' details were saved in this test.
                   Assert.Equal("פנייה דרך שם העסק", filled(2))
                   Assert.Contains("על ידי שם העסק", filled(3))
                   shonot.Dispose()
                   main.Dispose()
               End Sub)
    End Sub

End Class
