Imports System.Data.OleDb
Imports System.Management
Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' Main dashboard of a work-hours program, backed by a local OleDb database with a remote licence
''' and version check. Load logs a program entry, fills the business details, checks the licence
''' row, lists employees clocked in today, then consults remote text files for a disable list and
''' the latest version. The OleDb connection and the ds/da/sql/MaxRows scratch fields are shared by
''' most helpers, which each open the connection, refill ds under their own table name and close it
''' again. On closing, the last entry row gets its close time, a farewell box is shown, and usage
''' counts and business details are sent to a web address through the default browser before the
''' process ends.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Shared OleDb connection; its string is set at the start of frmMain_Load, so every helper
    ''' must run after that.
    ''' </summary>
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Scratch row index and row count reused by several helpers; each one overwrites them, so no
    ''' value survives between calls.
    ''' </summary>
    Dim incDec As Integer
    Dim MaxRows As Integer

    Dim conS As New MySqlConnection
    Dim strConn As String
    Dim dsS As New DataSet
    Dim daS As New MySqlDataAdapter
    Dim sqlS As String
    ''' <summary>
    ''' Employee and work-hours row counts, set by KamutOvdim and KamutPeulot just before
    ''' ShelachToSql puts them into its report.
    ''' </summary>
    Dim SachOvdim As Integer
    Dim SachPeulot As Integer

    ''' <summary>
    ''' Dataset, adapter and row fields kept apart from ds so the licence check does not share rows
    ''' with the other helpers.
    ''' </summary>
    Dim dsDM As New DataSet
    Dim daDM As New OleDbDataAdapter
    Dim sqlDM As String
    Dim incDecDM As Integer
    Dim MaxRowsDM As Integer

    ''' <summary>
    ''' Separate dataset and adapter used only by HafochManuyLeDemo.
    ''' </summary>
    Dim dsUP As New DataSet
    Dim daUP As New OleDbDataAdapter
    Dim sqlUP As String
    Dim incDecUP As Integer
    Dim MaxRowsUP As Integer

    Private Sub lblBasad_Click(sender As Object, e As EventArgs) Handles lblBasad.Click
        frmAmi.ShowDialog()
    End Sub
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The close time is stamped before the message box, so it records when closing began, not
        ' when the user dismissed the box.
        AdkenZmanSgiratTochna()
        Dim messege As String = ""
        messege += "תודה שהשתמשתם בתוכנה שעות עבודה" + vbCrLf
        messege += "אנא ספרו גם לאחרים" + vbCrLf
        messege += vbCrLf
        messege += "תוכנות לדוגמה" + vbCrLf
        messege += "http://app.vendor.example" + vbCrLf
        messege += "support@vendor.example" + vbCrLf
        messege += vbCrLf
        ' UserType is a shared value set elsewhere; the extra contact lines are added only when it
        ' equals "Demo".
        If UserType = "Demo" Then
            messege += "ישראל ישראלי" + vbCrLf
            messege += "050-0000000 / 052-0000000" + vbCrLf
        End If
        MsgBox(messege, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "יציאה")

        ' The window is hidden before the report runs; any error from it is swallowed so exit
        ' always reaches End, which stops the whole application.
        Me.Hide()
        Try
            ShelachToSql()
        Catch ex As Exception
        End Try
        End
    End Sub
    ''' <summary>
    ''' Stamps the close time on the newest entry row. It takes the last row of the SELECT as the
    ''' newest one and writes HH:mm into column 3, which KnisotLaTochna filled with the opening
    ''' time. The table needs at least one row, or Rows(-1) throws. If KnisotLaTochna closed the
    ''' form over a backward date, no row was added this run, so the previous last row is stamped.
    ''' </summary>
    Private Sub AdkenZmanSgiratTochna()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        ds.Clear()
        sql = "SELECT * FROM tblEntries"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "AdkenZmanSgira")

        MaxRows = ds.Tables("AdkenZmanSgira").Rows.Count

        incDec = MaxRows - 1
        ' The command builder derives the UPDATE from the SELECT, so tblEntries must have a
        ' primary key for da.Update to work.
        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        ds.Tables("AdkenZmanSgira").Rows(incDec).Item(3) = Format(Now(), "HH:mm")
        da.Update(ds, "AdkenZmanSgira")
        con.Close()
    End Sub
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must come first: every later call in this handler uses con.
        con.ConnectionString = DbProvider & DbSource
        picClock.SendToBack()
        lblTime.BringToFront()
        ' The C: volume serial identifies this machine, both against the remote disable list and
        ' in the closing report.
        HDNum = GetHDSerialNo("C")
        KnisotLaTochna()
        HatzegPirteyEsek()
        HatzegYomDate()
        DemoCheck()
        OvdimNow()
        ' Runs after DemoCheck, so a machine on the disable list has its licence row rewritten
        ' even if it just passed the licence check.
        HashbetTochna()
        BdokNeedUpdate()
        AtarHabaitLoad()
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Downloads a text list and compares each line exactly with HDNum. On a match the licence row
    ''' is switched to an expired Demo, a message is shown and the process is killed. Any failure,
    ''' such as no network, is swallowed and the program goes on as normal.
    ''' </summary>
    Private Sub HashbetTochna()
        Try
            Dim Answer As String = ""

            Dim Request As System.Net.HttpWebRequest
            Dim response As System.Net.HttpWebResponse = Nothing
            Dim address As String

            address = "http://app.vendor.example/webfiles/Hafaala/HashbetTochna.txt"

            Request = System.Net.WebRequest.Create(address)
            response = Request.GetResponse
            Dim sr As New StreamReader(response.GetResponseStream())

            ' Peek returns -1 at end of stream, so every line is checked, including a last line
            ' with no line break.
            Do While sr.Peek <> -1
                Answer = sr.ReadLine
                If HDNum = Answer Then
                    HodaatDemo = ""
                    HodaatDemo += "התוכנה מושבתת מסיבה לא ברורה" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "נא צור קשר בדחיפות לטיפול בבעיה" + vbCrLf
                    HodaatDemo += "050-0000000 / 052-0000000" + vbCrLf
                    HodaatDemo += "ישראל ישראלי" + vbCrLf
                    HodaatDemo += "תוכנות לדוגמה - תוכנות" + vbCrLf
                    HodaatDemo += ""
                    HafochManuyLeDemo()
                    MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "יציאה")
                    Dim curProcess As Process = Process.GetCurrentProcess
                    ' Kill ends the process at once, so FormClosing does not run: no close time is
                    ' stamped and no report is sent.
                    curProcess.Kill()
                End If
            Loop
            'Close all the streams.
            sr.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the first row of tblUser as a Demo licence with both dates set to 01/01/2000. On
    ''' the next start DemoCheck then sees an expired Demo: EdtLeft is far below zero, TodayDate
    ''' &gt; Edt holds, and the span is 0 days, so only the expiry message shows. The row must
    ''' already exist. The connection is opened only if closed, so callers may hold it open, but it
    ''' is always closed on return.
    ''' </summary>
    Private Sub HafochManuyLeDemo()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsUP.Clear()
        sqlUP = "SELECT * FROM tblUser"
        daUP = New OleDbDataAdapter(sqlUP, con)
        daUP.Fill(dsUP, "IdkunModoulType")

        Dim udt As OleDbCommandBuilder = New OleDbCommandBuilder(daUP)
        With dsUP.Tables("IdkunModoulType").Rows(0)
            .Item("ModoulType") = "Demo"
            .Item("RegStartDate") = "01/01/2000"
            .Item("RegEndDate") = "01/01/2000"
        End With
        daUP.Update(dsUP, "IdkunModoulType")
        con.Close()
    End Sub
    ''' <summary>
    ''' Only builds a MySqlConnection object from the connection string; it does not open it.
    ''' </summary>
    Private Sub ChiburSql()
        Try
            strConn = "server=db.vendor.example;Port=3306; User ID=<general-db-user>; password=<db-password>; database=<general-db-name>;charset = utf8;Connect Timeout=120"
            conS = New MySqlConnection(strConn)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Counts employees and work-hours rows, then builds a query string of program name, version
    ''' text, licence type, machine serial, licence dates, business details, the password flag and
    ''' the counts. It hands the string to NavigateWebURL, which opens it in the browser.
    ''' btnShidrug.Text holds whatever BdokNeedUpdate left there: the current version or the upgrade
    ''' prompt.
    ''' </summary>
    Private Sub ShelachToSql()
        Me.Cursor = Cursors.WaitCursor
        ' Both counts open con without checking its state, so the connection must be closed here.
        KamutOvdim()
        KamutPeulot()
        Dim q As String
        Try
            q = "http://www.vendor.example/progrun/mysoft.php?tochna=" & _
                "שעות עבודה" & _
                "&girsa=" & Me.btnShidrug.Text & _
                "&sug=" & NihulModoulType & _
                "&hdsn=" & HDNum & _
                "&startdate=" & Format(NihulRegStartDate, "dd/MM/yyyy") & _
                "&enddate=" & Format(NihulRegEndDate, "dd/MM/yyyy") & _
                "&shem=" & Me.lblShem.Text & _
                "&ktovet=" & Me.lblKtovetEirMikud.Text & _
                "&s1=" & Me.lblEmail.Text & _
                "&s2=" & "Pass: " & NihulPasValid & _
                "&s3=" & "עובדים: " & Me.SachOvdim & _
                "&s4=" & "פעולות: " & Me.SachPeulot & _
                "&s5=" & Me.lblTelFax.Text & _
                "&s6=" & "--" & _
                "&s7=" & "--" & _
                "&s8=" & "--" & _
                "&s9=" & "--" & _
                "&"
            ' Errors here are swallowed so the cursor is always restored.
            NavigateWebURL(q)
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' With the default argument the URL goes straight to Process.Start, which lets the shell open
    ''' it with the registered browser. A named browser that fails to start falls back to the same
    ''' call.
    ''' </summary>
    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")
        If browser <> "default" Then
            Try
                'try to open with the specified browser
                Process.Start(browser, URL)
            Catch e As Exception
                'try to open with the default browser
                Process.Start(URL)
            End Try
        Else
            Process.Start(URL)
        End If
    End Sub
    ''' <summary>
    ''' Queries WMI for Win32_LogicalDisk where DeviceID is the drive letter plus a colon; an empty
    ''' argument becomes "C". A missing drive or property throws to the caller.
    ''' </summary>
    Function GetHDSerialNo(strDrive As String) As String
        If strDrive = "" Then strDrive = "C"
        Dim itm As ManagementObject = New ManagementObject("Win32_LogicalDisk.DeviceID=""" + strDrive + ":""")
        itm.Get()
        GetHDSerialNo = itm("VolumeSerialNumber").ToString()
    End Function
    ''' <summary>
    ''' On a failed query the employee count is reported as 1, not 0. Open sits outside the Try, so
    ''' an already open connection throws to the caller.
    ''' </summary>
    Private Sub KamutOvdim()
        con.Open()

        Try
            ds.Clear()
            sql = "SELECT * FROM tblOvdim"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "Kamut")

            MaxRows = ds.Tables("Kamut").Rows.Count
            SachOvdim = MaxRows
        Catch ex As Exception
            SachOvdim = 1
        End Try
        con.Close()
    End Sub
    ''' <summary>
    ''' Counts every tblShaot row; a failed query reports 0.
    ''' </summary>
    Private Sub KamutPeulot()
        con.Open()
        Try
            ds.Clear()
            sql = "SELECT * FROM tblShaot"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "KamutShaot")

            MaxRows = ds.Tables("KamutShaot").Rows.Count
            SachPeulot = MaxRows
        Catch ex As Exception
            SachPeulot = 0
        End Try
        con.Close()
    End Sub
    ''' <summary>
    ''' Sizes frmDochShaot 110 pixels smaller than this form in each direction, centred on screen: a
    ''' 1366x768 main form gives 1256x658.
    ''' </summary>
    Private Sub HagadarotTefasim()
        With frmDochShaot
            .Width = Me.Width - 110
            .Height = Me.Height - 110
            .StartPosition = FormStartPosition.CenterScreen
        End With
    End Sub
    Private Sub BdokNeedUpdate()
        On Error Resume Next
        Dim data As String
        Dim strCurVer As String

        Dim Request As System.Net.HttpWebRequest
        Dim response As System.Net.HttpWebResponse = Nothing
        Dim address As String

        address = "http://app.vendor.example/webfiles/Hafaala/SqlUpdate.txt"

        Request = System.Net.WebRequest.Create(address)
        response = Request.GetResponse
        Dim sr As New StreamReader(response.GetResponseStream())
        data = sr.ReadToEnd

        strCurVer = Application.ProductVersion
        Me.lblCurrentVersion.Text = strCurVer
        Me.btnShidrug.Text = data
        If Me.btnShidrug.Text = "" Then
            Me.btnShidrug.Text = Me.lblCurrentVersion.Text
        End If
        If Me.btnShidrug.Text = Me.lblCurrentVersion.Text Then
            Me.btnShidrug.Enabled = False
            ' Sets the button on frmShonot's default instance, so the state holds when that dialog
            ' is opened later.
            frmShonot.btnShadregNow.Enabled = False
        Else
            Me.btnShidrug.Enabled = True
            frmShonot.btnShadregNow.Enabled = True
            Me.btnShidrug.Text = "שדרג תוכנה כעת"
        End If
    End Sub
    Private Sub HatzegYomDate()
        Me.lblDate.Text = Format(Today.Date, "dd/MM/yyyy")
        ' DayOfWeek counts Sunday as 0, so after the +1 Sunday is case 1 and Saturday is case 7.
        Dim intDayOfWeek As Integer = Today.DayOfWeek
        intDayOfWeek += 1
        Select Case intDayOfWeek
            Case 1
                Me.lblDay.Text = "יום ראשון"
            Case 2
                Me.lblDay.Text = "יום שני"
            Case 3
                Me.lblDay.Text = "יום שלישי"
            Case 4
                Me.lblDay.Text = "יום רביעי"
            Case 5
                Me.lblDay.Text = "יום חמישי"
            Case 6
                Me.lblDay.Text = "יום שישי"
            Case 7
                Me.lblDay.Text = "יום שבת"
        End Select
    End Sub
    ''' <summary>
    ''' Lists employees clocked in today: a TimeOut of 0 marks a shift with no exit yet, and the
    ''' date goes in Access #MM/dd/yyyy# form. Column indexes follow the SELECT order. First and
    ''' last name are hidden in favour of the combined Shem, and the entry time shows as HH:mm.
    ''' Called at load and every half minute by the timer, each time refilling ds.
    ''' </summary>
    Private Sub OvdimNow()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        ds.Clear()
        ' Today's date is formatted MM/dd/yyyy because Access reads # date literals month first.
        sql = "SELECT Fname, Lname, Fname & ' ' & Lname AS Shem , TimeIn FROM tblOvdim INNER JOIN tblShaot ON tblOvdim.Sisma = tblShaot.Sisma WHERE ((tblShaot.TimeOut) = 0) AND (tblShaot.Wdate = #" & Format(Today.Date, "MM/dd/yyyy") & "#) ORDER BY TimeIn"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "OvdimList")
        With dtgOvdimNow
            .DataSource = ds.Tables("OvdimList")
            .Columns(0).HeaderText = "שם פרטי"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "שם משפחה"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "שם עובד"
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "כניסה"
            .Columns(3).Width = 45
            .Columns(3).DefaultCellStyle.Format = "HH:mm"
            .Columns(3).ReadOnly = True
        End With
        MaxRows = ds.Tables("OvdimList").Rows.Count
        con.Close()
    End Sub
    Private Sub AtarHabaitLoad()
        ' Loads a remote page into the embedded web browser control.
        wbrRss.Navigate("http://app.vendor.example/webfiles/progrun/start/rssfeed.htm")
    End Sub
    Private Sub MumlatzChiburSql()
        strConn = "server=db.vendor.example;Port=3306; User ID=<misc-db-user>; password=<db-password>; database=<misc-db-name>;charset = utf8;Connect Timeout=120"
        conS = New MySqlConnection(strConn)
    End Sub
    ''' <summary>
    ''' Shows the business details from the first row of tblBus; an empty table makes Rows(0) throw.
    ''' The label texts set here are also sent by ShelachToSql.
    ''' </summary>
    Private Sub HatzegPirteyEsek()
        con.Open()

        ds.Clear()
        sql = "SELECT * FROM tblBus"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "PirteyEsek")
        MaxRows = ds.Tables("PirteyEsek").Rows.Count

        Me.lblShem.Text = ds.Tables("PirteyEsek").Rows(0).Item("Shem")
        Me.lblKtovetEirMikud.Text = ds.Tables("PirteyEsek").Rows(0).Item("Ktovet") & ", " & ds.Tables("PirteyEsek").Rows(0).Item("Eir") & "   " & ds.Tables("PirteyEsek").Rows(0).Item("Mikud")
        Me.lblTelFax.Text = "טלפון: " & ds.Tables("PirteyEsek").Rows(0).Item("Tel") & " / " & "פקס: " & ds.Tables("PirteyEsek").Rows(0).Item("Fax")
        Me.lblEmail.Text = ds.Tables("PirteyEsek").Rows(0).Item("Email")

        ' The logo path is the application folder plus /pics/ plus the file name stored in the
        ' row.
        LogoEsek = App_Path() + "/pics/" & ds.Tables("PirteyEsek").Rows(0).Item("Logo")
        ' A logo file that is missing or unreadable leaves the logo empty.
        Try
            imgLogo.Load(LogoEsek)
        Catch ex As Exception
        End Try
        imgLogo.SizeMode = PictureBoxSizeMode.Zoom

        con.Close()
    End Sub
    ''' <summary>
    ''' Guards against a clock set backwards, then logs this start. The last tblEntries row's date
    ''' is compared with today; if today is earlier, for example a last entry of 15/03 and today
    ''' 10/03, the flag is set, a message shown and the form closed. Otherwise a row is added with
    ''' today's date and the current time in both columns 2 and 3; column 3 is later overwritten
    ''' with the close time.
    ''' </summary>
    Private Sub KnisotLaTochna()
        ShgiatZmanIndicator = 0
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblEntries"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "Knisot")

        MaxRows = ds.Tables("Knisot").Rows.Count
        ' An empty table skips the date check and just adds the first entry row.
        If MaxRows < 1 Then
        Else
            incDec = MaxRows - 1
            Dim tdb As Date = ds.Tables("Knisot").Rows(incDec).Item(1)
            ' Round-tripping through a dd/MM/yyyy string drops the time part, so only dates are
            ' compared. Parsing it back depends on the current culture's date order.
            tdb = Format(tdb, "dd/MM/yyyy")
            Dim td As Date
            td = Today
            Dim tt As Date = Format(td.Date, "dd/MM/yyyy")
            If tt < tdb Then
                ShgiatZmanIndicator = 1
                MsgBox("תאריך מערכת ההפעלה שלך שגוי. נא בדוק ושנה לתאריך הנוכחי" + vbCrLf +
                "התוכנה תיסגר בשלב זה עד לביצוע שינוי התאריך", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "שגיאת תאריך נוכחי")
                Me.Close()
                ' Leaves before a row is added, so this run records no entry.
                Exit Sub
            End If
        End If

        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        Dim nRow As DataRow

        nRow = ds.Tables("Knisot").NewRow
        nRow(1) = Format(Today.Date, "dd/MM/yyyy")
        nRow(2) = Format(Now, "HH:mm")
        nRow(3) = Format(Now, "HH:mm")
        ds.Tables("Knisot").Rows.Add(nRow)
        da.Update(ds, "Knisot")
        con.Close()
    End Sub
    ''' <summary>
    ''' Reads the licence from the first row of tblUser into shared values and shows a status line
    ''' for each licence type. EdtLeft counts days from today to the end date: 10 days ahead gives
    ''' 10, 3 days past gives -3, shown as "3" days ago. Rent and Demo show a blocking message and
    ''' set DemoActive once today is past the end date. A Demo whose start-to-end span exceeds 30
    ''' days raises a tampering message. Any other type rewrites the row as Demo and kills the
    ''' process.
    ''' </summary>
    Private Sub DemoCheck()
        DemoActive = False
        con.Open()
        dsDM.Clear()
        sqlDM = "SELECT * FROM tblUser"
        daDM = New OleDbDataAdapter(sqlDM, con)
        daDM.Fill(dsDM, "DemoAvtiveCheck")

        NihulRegStartDate = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("RegStartDate")
        NihulRegEndDate = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("RegEndDate")
        NihulPasValid = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("PasValid")
        Dim Sdt As Date = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("RegStartDate")
        Dim Edt As Date = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("RegEndDate")
        Dim TodayDate As Date = Today.Date
        Dim Ipui As Integer
        Dim EdtLeft As Integer
        EdtLeft = DateDiff("d", Today.Date, NihulRegEndDate)
        NihulModoulType = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("ModoulType")
        Select Case NihulModoulType
            Case "Ownr"
                DemoActive = False
                ' Closing here is harmless; the second Close at the end has no effect on a closed
                ' connection.
                con.Close()
                lblPticha.Text = "התוכנה בשימוש קבוע עך סמך רכישה ללא הגבלת זמן"
            Case "Rent"
                If EdtLeft > 0 Then
                    lblPticha.Text = "התוכנה בשכירות למשך שנה. נותרו עוד " & EdtLeft & " ימים לשימוש פעיל ללא הגבלה"
                Else
                    lblPticha.Text = "התוכנה בשכירות למשך שנה. זמן השימוש בתוכנה הסתיים לפני " & -EdtLeft & " ימים. נא צור קשר: 050-0000000 / 052-0000000"
                End If

                ' On the end date itself EdtLeft is 0, so the label already says the period ended,
                ' but this message waits until the next day because the test is strictly later.
                If TodayDate > Edt Then
                    HodaatDemo = ""
                    HodaatDemo += "שלום" + vbCrLf
                    HodaatDemo += " " + vbCrLf
                    HodaatDemo += "תקופת השכירות של התוכנה שעות עבודה הסתיימה" + vbCrLf
                    HodaatDemo += "לביצוע חידוש והפעלה להמשך עבודה" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "צור קשר עוד היום" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "ישראל ישראלי" + vbCrLf
                    HodaatDemo += "050-0000000 / 052-0000000" + vbCrLf
                    HodaatDemo += "support@vendor.example" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "מחיר להשכרת התוכנה לחודש: 40 שח בלבד" + vbCrLf
                    HodaatDemo += "(תשלום לשנה מראש)" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "בהצלחה" + vbCrLf
                    HodaatDemo += "ישראל" + vbCrLf
                    HodaatDemo += "תוכנות-לדוגמה" + vbCrLf
                    DemoActive = True
                    MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
                End If
            Case "Demo"
                If EdtLeft > 0 Then
                    lblPticha.Text = "התוכנה לתקופת ניסיון למשך חודש. נותרו עוד " & EdtLeft & " ימים לשימוש פעיל ללא הגבלה"
                Else
                    lblPticha.Text = "התוכנה לתקופת ניסיון למשך חודש. זמן השימוש בתוכנה הסתיים לפני " & -EdtLeft & " ימים. נא צור קשר: 050-0000000 / 052-0000000"
                End If

                If TodayDate > Edt Then
                    HodaatDemo = ""
                    HodaatDemo += "שלום" + vbCrLf
                    HodaatDemo += " " + vbCrLf
                    HodaatDemo += "הינך משתמש בגרסת הנסיון של התוכנה שעות עבודה" + vbCrLf
                    HodaatDemo += "בגרסה זו, ניתן לבצע פעולות עד 30 ימי עבודה" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "לשימוש בגרסה המלאה ללא הגבלה" + vbCrLf
                    HodaatDemo += "צור קשר עוד היום להפעלה קבועה" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "ישראל ישראלי" + vbCrLf
                    HodaatDemo += "050-0000000 / 052-0000000" + vbCrLf
                    HodaatDemo += "support@vendor.example" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "מחיר להשכרת התוכנה לחודש: 40 שח בלבד" + vbCrLf
                    HodaatDemo += "(תשלום לשנה מראש)" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "לא כדאי לחשוב פעמיים" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "בהצלחה" + vbCrLf
                    HodaatDemo += "ישראל" + vbCrLf
                    HodaatDemo += "תוכנות-לדוגמה" + vbCrLf
                    DemoActive = True
                    MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
                End If
                ' Example: start 01/01 and end 15/02 gives 45 days, over the 30-day limit, so the
                ' tampering message shows.
                Ipui = DateDiff("d", Sdt, Edt)
                If Ipui > 30 Then
                    HodaatDemo = ""
                    HodaatDemo += "שלום" + vbCrLf
                    HodaatDemo += " " + vbCrLf
                    HodaatDemo += "המסיבה לא ברורה, מסד הנתונים כנראה נפרץ." + vbCrLf
                    HodaatDemo += "נא צור קשר דחוף לבדיקה" + vbCrLf
                    HodaatDemo += vbCrLf
                    HodaatDemo += "ישראל ישראלי" + vbCrLf
                    HodaatDemo += "050-0000000 / 052-0000000" + vbCrLf
                    HodaatDemo += "support@vendor.example" + vbCrLf
                    MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "פריצת תוכנה")
                    DemoActive = True
                End If
        End Select

        If NihulModoulType <> "Ownr" And NihulModoulType <> "Rent" And NihulModoulType <> "Demo" Then
            HodaatDemo = ""
            HodaatDemo += "התוכנה מושבתת מסיבה לא ברורה" + vbCrLf
            HodaatDemo += vbCrLf
            HodaatDemo += "נא צור קשר בדחיפות לטיפול בבעיה" + vbCrLf
            HodaatDemo += "050-0000000 / 052-0000000" + vbCrLf
            HodaatDemo += "ישראל ישראלי" + vbCrLf
            HodaatDemo += "תוכנות לדוגמה - תוכנות" + vbCrLf
            HodaatDemo += ""
            ' Called with con open; HafochManuyLeDemo reuses it and closes it before the kill.
            HafochManuyLeDemo()
            MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "יציאה")
            Dim curProcess As Process = Process.GetCurrentProcess
            curProcess.Kill()
        End If
        con.Close()
    End Sub

    ''' <summary>
    ''' Hover effects swap each button's background between the images of the hidden btnBlue and
    ''' btnGreen buttons and change the cursor.
    ''' </summary>
    Private Sub btnShonot_MouseLeave(sender As Object, e As EventArgs) Handles btnShonot.MouseLeave
        Me.btnShonot.BackgroundImage = Me.btnBlue.BackgroundImage
        Me.btnShonot.Cursor = Cursors.Default
    End Sub
    Private Sub btnBus_Click(sender As Object, e As EventArgs) Handles btnBus.Click
        frmBus.ShowDialog()
    End Sub
    Private Sub btnOvdimDetails_MouseLeave(sender As Object, e As EventArgs) Handles btnOvdimDetails.MouseLeave
        Me.btnOvdimDetails.BackgroundImage = Me.btnBlue.BackgroundImage
        Me.btnOvdimDetails.Cursor = Cursors.Default
    End Sub
    Private Sub btnOvdimDetails_MouseMove(sender As Object, e As MouseEventArgs) Handles btnOvdimDetails.MouseMove
        Me.btnOvdimDetails.BackgroundImage = Me.btnGreen.BackgroundImage
        Me.btnOvdimDetails.Cursor = Cursors.Hand
    End Sub
    Private Sub btnShaotNihul_Click(sender As Object, e As EventArgs) Handles btnShaotNihul.Click
        frmShaotAvoda.ShowDialog()
    End Sub
    Private Sub btnShaotNihul_MouseLeave(sender As Object, e As EventArgs) Handles btnShaotNihul.MouseLeave
        Me.btnShaotNihul.BackgroundImage = Me.btnBlue.BackgroundImage
        Me.btnShaotNihul.Cursor = Cursors.Default
    End Sub
    Private Sub btnShaotNihul_MouseMove(sender As Object, e As MouseEventArgs) Handles btnShaotNihul.MouseMove
        Me.btnShaotNihul.BackgroundImage = Me.btnGreen.BackgroundImage
        Me.btnShaotNihul.Cursor = Cursors.Hand
    End Sub

    Private Sub btnShaotDoch_Click(sender As Object, e As EventArgs) Handles btnShaotDoch.Click
        frmDochShaot.ShowDialog()
    End Sub

    Private Sub btnBus_MouseLeave(sender As Object, e As EventArgs) Handles btnBus.MouseLeave
        Me.btnBus.BackgroundImage = Me.btnBlue.BackgroundImage
        Me.btnBus.Cursor = Cursors.Default
    End Sub

    Private Sub btnShaotDoch_MouseLeave(sender As Object, e As EventArgs) Handles btnShaotDoch.MouseLeave
        Me.btnShaotDoch.BackgroundImage = Me.btnBlue.BackgroundImage
        Me.btnShaotDoch.Cursor = Cursors.Default
    End Sub

    Private Sub btnShaotDoch_MouseMove(sender As Object, e As MouseEventArgs) Handles btnShaotDoch.MouseMove
        Me.btnShaotDoch.BackgroundImage = Me.btnGreen.BackgroundImage
        Me.btnShaotDoch.Cursor = Cursors.Hand
    End Sub

    Private Sub btnBus_MouseMove(sender As Object, e As MouseEventArgs) Handles btnBus.MouseMove
        Me.btnBus.BackgroundImage = Me.btnGreen.BackgroundImage
        Me.btnBus.Cursor = Cursors.Hand
    End Sub

    Private Sub btnOvdimDetails_Click(sender As Object, e As EventArgs) Handles btnOvdimDetails.Click
        frmOvdim.ShowDialog()
    End Sub

    ''' <summary>
    ''' Mid(…, 7, 2) is the seconds part of HH:mm:ss. The clocked-in list refreshes on seconds 00
    ''' and 30, and the date and day labels on second 00. A refresh happens only if a tick lands
    ''' within those seconds.
    ''' </summary>
    Private Sub tmrNow_Tick(sender As Object, e As EventArgs) Handles tmrNow.Tick
        Me.lblTime.Text = Format(Now, "HH:mm:ss")
        If Mid(Me.lblTime.Text, 7, 2) = "00" Or Mid(Me.lblTime.Text, 7, 2) = "30" Then
            OvdimNow()
        End If
        If Mid(Me.lblTime.Text, 7, 2) = "00" Then
            HatzegYomDate()
        End If
    End Sub
    Private Sub btnShonot_Click(sender As Object, e As EventArgs) Handles btnShonot.Click
        frmShonot.ShowDialog()
    End Sub

    Private Sub btnShonot_MouseMove(sender As Object, e As MouseEventArgs) Handles btnShonot.MouseMove
        Me.btnShonot.BackgroundImage = Me.btnGreen.BackgroundImage
        Me.btnShonot.Cursor = Cursors.Hand
    End Sub

    Private Sub btnShidrug_Click(sender As Object, e As EventArgs) Handles btnShidrug.Click
        ' The upgrade button opens the same dialog as btnShonot; its enabled state comes from
        ' BdokNeedUpdate.
        frmShonot.ShowDialog()
    End Sub
End Class
