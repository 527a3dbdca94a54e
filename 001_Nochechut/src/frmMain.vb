' Runs a time-clock screen over an OleDb database queried with Access SQL syntax. On load it shows
' the business details, today's date and the roster of employees now clocked in, and a timer keeps
' the clock, date and roster current. Pressing Enter in the password box first runs the trial
' check, then looks up the typed code in tblOvdim. Against today's tblShaot rows for that code, it
' either inserts a new entry or stamps the exit time on the latest open one. Each routine opens
' the one shared connection and closes it before OvdimNow redraws the roster.
Imports System.Data.OleDb

Public Class frmMain

    ''' <summary>
    ''' Single connection shared by every routine. HatzegPirteyEsek, DemoCheck and the Enter handler
    ''' call Open without checking State, so the connection must already be closed when they start;
    ''' each of them closes it again on every path.
    ''' </summary>
    Private con As New OleDb.OleDbConnection()

    'List wich hold the DB records
    Private ds As New DataSet()

    'Intermediary between the DB and the ds
    Private da As New OleDb.OleDbDataAdapter()

    'sql command hold the query
    Private sql As String

    Private incDec As Integer

    'Variable to count the lenght of our recordset
    Private MaxRows As Integer

    ''' <summary>
    ''' Dataset, adapter and query used only by DemoCheck. They are separate from ds, so clearing
    ''' them leaves the roster rows intact.
    ''' </summary>
    Private dsDM As New DataSet()
    Private daDM As New OleDb.OleDbDataAdapter()
    Private sqlDM As String
    Private incDecDM As Integer
    Private MaxRowsDM As Integer

    ''' <summary>
    ''' Used by the Enter handler, which clears dsSS before each of its queries so every named table
    ''' holds only the latest result.
    ''' </summary>
    Private dsSS As New DataSet()
    Private daSS As New OleDb.OleDbDataAdapter()
    Private sqlSS As String
    Private incDecSS As Integer
    Private MaxRowsSS As Integer
    ''' <summary>
    ''' Tick count since the greeting panel was shown. It is reset to 0 each time grpOved is
    ''' displayed and is read by tmrSgorFrameShow_Tick.
    ''' </summary>
    Private SgorFrameShow As Integer

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'This string was create to open the connection to the DB... 
        con.ConnectionString = DbProvider + DbSource

        picClock.SendToBack()
        lblTime.BringToFront()

        ' Business details load first; OvdimNow then clears ds, which drops the PirteyEsek rows
        ' after the labels have already been filled from them.
        HatzegPirteyEsek()
        HatzegYomDate()
        OvdimNow()
        AtarHabaitLoad()

        txtPassword.Text = ""
        txtPassword.Focus()

    End Sub

    Private Sub AtarHabaitLoad()
        wbrInternet.Navigate("http://www.vendor.example/webfiles/progrun/nochechut/inout.htm")
    End Sub

    ''' <summary>
    ''' Rebuilds the grid of open shifts from a join of tblOvdim and tblShaot. It reopens the
    ''' connection only when closed, so callers may close it before calling.
    ''' </summary>
    Private Sub OvdimNow()

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        ' Without this Clear, each refresh would Fill OvdimList on top of the old rows, and every
        ' open shift would appear once more per refresh.
        ds.Clear()

        ' Only today's rows whose TimeOut is 0 (never stamped) are listed, earliest entry first.
        ' The date goes in as an Access # literal in month/day/year order, so the format string
        ' must stay MM/dd/yyyy.
        sql = "SELECT Fname, Lname, Fname & ' ' & Lname AS Shem , TimeIn FROM tblOvdim INNER JOIN tblShaot ON tblOvdim.Sisma = tblShaot.Sisma WHERE ((tblShaot.TimeOut) = 0) AND (tblShaot.Wdate = #" + Format(Today.Date, "MM/dd/yyyy") + "#) ORDER BY TimeIn"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "OvdimList")

        With dtgOvdimNow
            .DataSource = ds.Tables("OvdimList")

            ' Column indexes follow the SELECT order: 0 and 1 are the separate names (hidden), 2
            ' is the joined name and 3 is the entry time.
            .Columns(0).HeaderText = "שם פרטי"
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "שם משפחה"
            .Columns(1).Visible = False

            .Columns(2).HeaderText = "שם עובד"
            .Columns(2).Width = 120
            .Columns(2).ReadOnly = True

            .Columns(3).HeaderText = "כניסה"
            .Columns(3).Width = 45
            .Columns(3).DefaultCellStyle.Format = "HH:mm"
            .Columns(3).ReadOnly = True
        End With

        MaxRows = ds.Tables("OvdimList").Rows.Count

        con.Close()
    End Sub

    Private Sub HatzegYomDate()

        lblDate.Text = Format(Today.Date, "dd/MM/yyyy")

        ' DayOfWeek counts Sunday as 0, so adding 1 gives 1 for Sunday through 7 for Saturday; a
        ' Tuesday (2) becomes case 3 and picks the third day name.
        Select Case Today.DayOfWeek + 1
            Case 1
                lblDay.Text = "יום ראשון"
            Case 2
                lblDay.Text = "יום שני"
            Case 3
                lblDay.Text = "יום שלישי"
            Case 4
                lblDay.Text = "יום רביעי"
            Case 5
                lblDay.Text = "יום חמישי"
            Case 6
                lblDay.Text = "יום שישי"
            Case 7
                lblDay.Text = "יום שבת"
        End Select

    End Sub

    ''' <summary>
    ''' Shows only the first row of tblBus, so the table needs at least one row or Rows(0) throws.
    ''' </summary>
    Private Sub HatzegPirteyEsek()
        con.Open()

        ds.Clear()

        sql = "SELECT * FROM tblBus"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "PirteyEsek")

        MaxRows = ds.Tables("PirteyEsek").Rows.Count

        lblShem.Text = ds.Tables("PirteyEsek").Rows(0).Item("Shem")
        lblKtovetEirMikud.Text = ds.Tables("PirteyEsek").Rows(0).Item("Ktovet") & ", " & ds.Tables("PirteyEsek").Rows(0).Item("Eir") & "   " & ds.Tables("PirteyEsek").Rows(0).Item("Mikud")
        lblTelFax.Text = "טלפון: " & ds.Tables("PirteyEsek").Rows(0).Item("Tel") & " / " & "פקס: " & ds.Tables("PirteyEsek").Rows(0).Item("Fax")
        lblEmail.Text = ds.Tables("PirteyEsek").Rows(0).Item("Email")

        ' The logo file name stored in tblBus is resolved under the pics folder beside the
        ' application.
        LogoEsek = App_Path() + "/pics/" & ds.Tables("PirteyEsek").Rows(0).Item("Logo")
        ' A logo file that is missing or unreadable leaves the logo empty.
        Try
            imgLogo.Load(LogoEsek)
        Catch ex As Exception
        End Try
        imgLogo.SizeMode = PictureBoxSizeMode.Zoom

        con.Close()
    End Sub

    Private Sub txtPassword_GotFocus(sender As Object, e As System.EventArgs) Handles txtPassword.GotFocus
        ' Selecting the whole text on focus lets the next typed code replace the previous one.
        txtPassword.SelectionStart = 0
        txtPassword.SelectionLength = Len(txtPassword.Text)
    End Sub

    Private Sub txtPassword_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        ' Only Enter (character 13) triggers a punch; every other key falls through to the empty
        ' Else.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            ' DemoCheck sets DemoActive; when it comes back True the punch is refused and nothing
            ' is written.
            DemoCheck()

            If DemoActive = True Then
                MsgBox("פעולת כניסה בוטלה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ביטול פעולה")
                txtPassword.Text = ""
                txtPassword.Focus()
            Else

                Dim txtOvedSisma As String = txtPassword.Text

                'Open the connection to the DB
                con.Open()

                dsSS.Clear()

                ' The typed code is passed as a parameter, not joined into the SQL text; OleDb
                ' matches ? markers by position, so the parameter name is only a label.
                sqlSS = "SELECT * FROM tblOvdim WHERE Sisma = ?"

                'Open the Adapter to connect between the Connection and the Dataset
                daSS = New OleDb.OleDbDataAdapter(sqlSS, con)
                daSS.SelectCommand.Parameters.AddWithValue("Sisma", txtOvedSisma)

                'Fill the adapter based on the selection in the DB
                daSS.Fill(dsSS, "Sisma")

                'Compare the recordset lenght to "0" If the record dont exist, Give MSG...
                MaxRowsSS = dsSS.Tables("Sisma").Rows.Count

                If MaxRowsSS = 0 Then
                    MsgBox("הקוד שגוי" & vbCrLf & "נסה שוב", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאת קוד")

                    txtPassword.Text = ""
                    txtPassword.Focus()

                    'Close the connection to the DB
                    con.Close()
                Else

                    lblShemOved.Text = dsSS.Tables("Sisma").Rows(0).Item("Fname") & " " & dsSS.Tables("Sisma").Rows(0).Item("Lname")
                    ' OvedId is kept in a local because dsSS is cleared just below, and the new
                    ' tblShaot row still needs it.
                    Dim Ovedi As Int64 = dsSS.Tables("Sisma").Rows(0).Item("OvedId")
                    LoadOvedPic(imgOvedPic, App_Path() + "/pics/" & dsSS.Tables("Sisma").Rows(0).Item("OvedPic"))
                    imgOvedPic.SizeMode = PictureBoxSizeMode.Zoom

                    dsSS.Clear()
                    ' Today's rows for this code, ordered by TimeIn, so the last row is the most
                    ' recent entry.
                    sqlSS = "SELECT * FROM tblShaot WHERE (Sisma = ?) AND (Wdate = #" & Format(Today.Date, "MM/dd/yyyy") & "#) ORDER BY TimeIn"
                    daSS = New OleDb.OleDbDataAdapter(sqlSS, con)
                    daSS.SelectCommand.Parameters.AddWithValue("Sisma", txtOvedSisma)
                    daSS.Fill(dsSS, "InOrOut")
                    MaxRowsSS = dsSS.Tables("InOrOut").Rows.Count

                    ' No row today means this is the first punch of the day, recorded as an entry.
                    If MaxRowsSS = 0 Then

                        grpOved.Visible = True
                        SgorFrameShow = 0
                        tmrSgorFrameShow.Enabled = True
                        lblBaruchHaba.Text = "ברוך הבא"
                        lblBaruchHaba.ForeColor = Color.Blue

                        dsSS.Clear()
                        ' All of tblShaot is read so the command builder has the table's columns
                        ' to generate the INSERT that Update runs.
                        sqlSS = "SELECT * FROM tblShaot"
                        daSS = New OleDb.OleDbDataAdapter(sqlSS, con)
                        daSS.Fill(dsSS, "SaveNewKnisa")
                        MaxRowsSS = dsSS.Tables("SaveNewKnisa").Rows.Count
                        'Count how many record in this Dataset

                        'Insert new record
                        Dim cbInOut As New OleDb.OleDbCommandBuilder(daSS)
                        Dim drOvedInOut As DataRow = dsSS.Tables("SaveNewKnisa").NewRow

                        With drOvedInOut
                            .Item("OvedId") = Ovedi
                            .Item("Sisma") = txtOvedSisma
                            .Item("Wdate") = lblDate.Text
                            .Item("TimeIn") = lblTime.Text
                            ' A zero time marks the shift as still open. OvdimNow lists only rows
                            ' whose TimeOut is 0, and the exit branch below tests for the same
                            ' value.
                            .Item("TimeOut") = CDate("00:00")
                            .Item("Remark") = ""
                        End With

                        dsSS.Tables("SaveNewKnisa").Rows.Add(drOvedInOut)
                        daSS.Update(dsSS, "SaveNewKnisa")

                        'Close connection
                        con.Close()
                        OvdimNow()
                    Else

                        ' Index of the latest entry; with two rows today, incDecSS is 1.
                        incDecSS = MaxRowsSS - 1

                        ' #12/30/1899# is the date of a zero OLE Automation date, which is how the
                        ' stored 00:00 TimeOut reads back. When the latest row still holds it,
                        ' this punch is an exit.
                        If CDate(dsSS.Tables("InOrOut").Rows(incDecSS).Item("TimeOut")) = #12/30/1899# Then

                            grpOved.Visible = True
                            SgorFrameShow = 0
                            tmrSgorFrameShow.Enabled = True
                            lblBaruchHaba.Text = "צאתך לשלום"
                            lblBaruchHaba.ForeColor = Color.Purple

                            'Update record
                            Dim cbUpdateInOut As New OleDb.OleDbCommandBuilder(daSS)

                            ' Only TimeOut changes. Update sends an UPDATE built by the command
                            ' builder from this adapter's SELECT, for the modified row alone.
                            dsSS.Tables("InOrOut").Rows(incDecSS).Item("TimeOut") = lblTime.Text
                            daSS.Update(dsSS, "InOrOut")

                            'Close connection
                            con.Close()
                            OvdimNow()
                        Else
                            ' The latest shift is already closed, so this punch opens a further
                            ' shift for the same day as a new row, exactly as in the first-entry
                            ' branch.
                            grpOved.Visible = True
                            SgorFrameShow = 0
                            tmrSgorFrameShow.Enabled = True
                            lblBaruchHaba.Text = "ברוך הבא"
                            lblBaruchHaba.ForeColor = Color.Blue

                            dsSS.Clear()
                            sqlSS = "SELECT * FROM tblShaot"
                            daSS = New OleDb.OleDbDataAdapter(sqlSS, con)
                            daSS.Fill(dsSS, "SaveKnisaNosefet")
                            MaxRowsSS = dsSS.Tables("SaveKnisaNosefet").Rows.Count
                            'Count how many record in this Dataset

                            'Insert new record
                            Dim cbInOut2 As New OleDb.OleDbCommandBuilder(daSS)
                            Dim drOvedInOut2 As DataRow = dsSS.Tables("SaveKnisaNosefet").NewRow

                            With drOvedInOut2
                                .Item("OvedId") = Ovedi
                                .Item("Sisma") = txtOvedSisma
                                .Item("Wdate") = lblDate.Text
                                .Item("TimeIn") = lblTime.Text
                                .Item("TimeOut") = CDate("00:00")
                                .Item("Remark") = ""
                            End With
                            dsSS.Tables("SaveKnisaNosefet").Rows.Add(drOvedInOut2)
                            daSS.Update(dsSS, "SaveKnisaNosefet")

                            'Close connection
                            con.Close()
                            OvdimNow()
                        End If
                    End If
                End If
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Leaves DemoActive True when the trial limits apply and are exceeded. Callers must read
    ''' DemoActive after this returns.
    ''' </summary>
    Private Sub DemoCheck()

        DemoActive = False

        'Open the connection to the DB
        con.Open()

        dsDM.Clear()
        sqlDM = "SELECT * FROM tblPasswordAmi WHERE ([PassRegId] = 50) "
        daDM = New OleDb.OleDbDataAdapter(sqlDM, con)
        daDM.Fill(dsDM, "PasswordAmi")

        ' If the registration row holds either of two fixed codes in its second column, all trial
        ' checks are skipped.
        If dsDM.Tables("PasswordAmi").Rows(0).Item(1) = "2268" Or dsDM.Tables("PasswordAmi").Rows(0).Item(1) = "2222" Then
            DemoActive = False
            con.Close()

        Else


            dsDM.Clear()
            sqlDM = "SELECT * FROM tblUser"
            daDM = New OleDb.OleDbDataAdapter(sqlDM, con)
            daDM.Fill(dsDM, "DemoAvtiveCheck")

            ' Only the first tblUser row is read, so that table needs at least one row.
            Dim DemoStartDate As Date = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("RegStartDate")
            Dim DemoEndDate As Date = dsDM.Tables("DemoAvtiveCheck").Rows(0).Item("RegEndDate")

            'Read time and Date
            Dim DayNow As Date

            DayNow = Today.Date

            ' The comparison is strict, so the end date itself is still allowed.
            If DayNow > DemoEndDate Then
                HodaatDemo = ""
                HodaatDemo &= "עובד יקר, שלום" & vbCrLf
                HodaatDemo &= " " & vbCrLf
                HodaatDemo &= "הינך משתמש בגרסת הנסיון של התוכנה שעות עבודה" & vbCrLf
                HodaatDemo &= "בגרסה זו, ניתן לבצע פעולות עד 30 ימי עבודה" & vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= "לשימוש בגרסה המלאה ללא הגבלה" & vbCrLf
                HodaatDemo &= "נא פנה להנהלה" & vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= "צוות התמיכה" & vbCrLf
                HodaatDemo &= "support@vendor.example"
                DemoActive = True
                MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
            End If

            ' A registration span over 30 days also blocks use; a start and end 35 days apart
            ' gives days = 35. Both checks can fire on one call, showing two messages.
            Dim days As Integer = DateDiff("d", DemoStartDate, DemoEndDate, _
                                FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            If days > 30 Then
                HodaatDemo = ""
                HodaatDemo &= "עובד יקר, שלום" & vbCrLf
                HodaatDemo &= " " & vbCrLf
                HodaatDemo &= "מסיבה לא ברורה, מסד הנתונים כנראה נפרץ." & vbCrLf
                HodaatDemo &= "נא צור קשר דחוף עם ההנהלה לבדיקה" & vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= vbCrLf
                HodaatDemo &= "צוות התמיכה" & vbCrLf
                HodaatDemo &= "support@vendor.example"
                MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "פריצת תוכנה")
                DemoActive = True
            End If
            con.Close()
        End If
    End Sub

    Private Sub tmrNow_Tick(sender As System.Object, e As System.EventArgs) Handles tmrNow.Tick
        lblTime.Text = Format(Now, "HH:mm:ss")

        ' Characters 7 and 8 of HH:mm:ss are the seconds, so the roster is reloaded on ticks
        ' showing :00 or :30.
        If Mid(lblTime.Text, 7, 2) = "00" Or Mid(lblTime.Text, 7, 2) = "30" Then
            OvdimNow()
        End If

        ' This runs once a minute, so the date label changes within a minute of midnight.
        If Mid(lblTime.Text, 7, 2) = "00" Then
            HatzegYomDate()
        End If

    End Sub

    Private Sub txtPassword_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPassword.TextChanged
    End Sub

    Private Sub tmrSgorFrameShow_Tick(sender As System.Object, e As System.EventArgs) Handles tmrSgorFrameShow.Tick
        ' Each new punch resets the count to 0, so a second punch keeps the panel up. Once the
        ' count passes 7, the panel hides and the box is cleared for the next code.
        SgorFrameShow = SgorFrameShow + 1

        If SgorFrameShow > 7 Then
            grpOved.Visible = False
            tmrSgorFrameShow.Enabled = False
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

End Class
