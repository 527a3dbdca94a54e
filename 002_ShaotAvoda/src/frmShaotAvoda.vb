' Keeps employees' daily work hours in an OleDb database. The employee grid is filled from
' tblOvdim, and entering one of its rows loads that employee's tblShaot entries for the chosen
' month and year into the hours grid. Entering a row of the hours grid copies its id, date, times
' and remark into the edit controls, which the update and delete buttons then act on; new hours
' are added for the employee last entered. One connection, con, serves every query: each button
' handler opens and closes it around its own work, while HatzegShaotOvedChodshi leaves opening and
' closing to the adapter's Fill.
Imports System
Imports System.Data
Imports System.Data.OleDb
Public Class frmShaotAvoda

    'Shaot Load objects
    Dim con As New OleDbConnection
    ''' <summary>
    ''' Employee list data; ds is cleared and refilled on each LoadOvdimList call.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String

    Dim incDec As Integer
    ''' <summary>
    ''' Row count of the employee list after its last load.
    ''' </summary>
    Dim MaxRows As Integer

    'Add new day shaot objects
    Dim dsAd As New DataSet
    ''' <summary>
    ''' Insert adapter, rebuilt on each add so a command builder can generate its INSERT.
    ''' </summary>
    Dim daAd As New OleDbDataAdapter
    Dim sqlAd As String

    Dim incDecAd As Integer
    Dim MaxRowsAd As Integer

    'update shaot hours objects
    Dim dsUP As New DataSet
    ''' <summary>
    ''' Update adapter, rebuilt on each update around a select filtered on ShaotId.
    ''' </summary>
    Dim daUP As New OleDbDataAdapter
    Dim sqlUP As String

    Dim incDecUP As Integer
    Dim MaxRowsUP As Integer

    'delete shaot hours objects
    Dim dsDL As New DataSet
    ''' <summary>
    ''' Delete adapter, whose select command text holds the DELETE statement.
    ''' </summary>
    Dim daDL As New OleDbDataAdapter
    Dim sqlDL As String

    Dim incDecDL As Integer
    Dim MaxRowsDL As Integer

    'Shaot Load Update objects
    Dim dsSH As New DataSet
    ''' <summary>
    ''' Hours grid adapter; dsSH is cleared and refilled whenever the employee, month or year
    ''' changes.
    ''' </summary>
    Dim daSH As New OleDbDataAdapter
    Dim sqlSH As String

    Dim incDecSH As Integer
    Dim MaxRowsSH As Integer

    ''' <summary>
    ''' Employee name in first-then-last order, set when an employee row is entered; used in the
    ''' summary label and the delete prompt.
    ''' </summary>
    Dim ShemOvedTemp As String
    ''' <summary>
    ''' Key of the hours row last entered in the hours grid; stays 0 until one is entered, and is
    ''' read by update and delete.
    ''' </summary>
    Dim ShaotIdChoose As Long

    ''' <summary>
    ''' Entry and exit times parsed from the masked textboxes when adding or updating.
    ''' </summary>
    Dim InTimeTemp As Date
    Dim OutTimeTemp As Date


    Private Sub frmShaotAvoda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set connection string
        con.ConnectionString = DbProvider & DbSource

        'Load the lists of Shana, Chodesh, Ovdim List
        Call LoadChodashimNames()
        Call LoadYears()

        'LoadOvdimList
        con.Open()
        ' con is open here, so Fill uses it as is; when the checkbox later calls LoadOvdimList
        ' with con closed, Fill opens and closes it itself.
        Call LoadOvdimList()

        'set textboxes at load for in and out
        txtIn.Text = "00:00"
        txtOut.Text = "00:00"
        txtRemark.Text = ""

        ' if all ok so close connection
        con.Close()

        'set label date chosen to present date
        lblDateChosen.Text = Format(Today().Date, "dd/MM/yyyy")

    End Sub

    ''' <summary>
    ''' Reloads the employee grid from tblOvdim: with chkLoPaeil checked every employee is listed,
    ''' otherwise only rows whose Paeil holds the fixed active value. Column indexes 0 to 4 follow
    ''' the SELECT order OvedId, Lname, Fname, Sisma, Paeil, which dtgOvdimList_CellEnter also reads
    ''' by index.
    ''' </summary>
    Private Sub LoadOvdimList()
        'load datagridview txEmployeeList
        On Error Resume Next
        ' Clearing first stops the refill from adding to the previous load's rows.
        ds.Clear()
        If chkLoPaeil.CheckState = CheckState.Checked Then
            sql = "SELECT OvedId,Lname,Fname,Sisma,Paeil FROM tblOvdim ORDER BY Lname"
        Else
            sql = "SELECT OvedId,Lname,Fname,Sisma,Paeil FROM tblOvdim WHERE Paeil = 'כן' ORDER BY Lname"
        End If

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "OvdimList")
        With dtgOvdimList
            .DataSource = ds.Tables("OvdimList")
            .Columns(0).HeaderText = "קוד עובד"
            ' Id, password and active columns stay in the table but are hidden, so CellEnter can
            ' still read them by index.
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "שם משפחה"
            .Columns(1).Width = 80
            .Columns(1).ReadOnly = True
            .Columns(2).HeaderText = "שם פרטי"
            .Columns(2).Width = 60
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "סיסמא"
            .Columns(3).Visible = False
            .Columns(4).HeaderText = "פעיל"
            .Columns(4).Visible = False
        End With
        MaxRows = ds.Tables("OvdimList").Rows.Count
    End Sub

    ''' <summary>
    ''' Fills the year list with the eleven years from five before to five after the current year (a
    ''' current year Y gives Y-5 through Y+5) and selects the current one.
    ''' </summary>
    Private Sub LoadYears()
        'set current Shana this year
        ShanaNumNow = DatePart("yyyy", Now)
        lstYear.Items.Clear()
        For i As Integer = ShanaNumNow - 5 To ShanaNumNow + 5
            lstYear.Items.Add(i)
        Next
        lstYear.Text = ShanaNumNow
    End Sub

    ''' <summary>
    ''' Month names are added in calendar order so list index plus one equals the month number,
    ''' which lstChodesh_SelectedIndexChanged relies on.
    ''' </summary>
    Private Sub LoadChodashimNames()
        'load months list box empty and set month now
        With lstChodesh.Items
            .Clear()
            .Add("ינואר")
            .Add("פברואר")
            .Add("מרץ")
            .Add("אפריל")
            .Add("מאי")
            .Add("יוני")
            .Add("יולי")
            .Add("אוגוסט")
            .Add("ספטמבר")
            .Add("אוקטובר")
            .Add("נובמבר")
            .Add("דצמבר")
        End With

        'set current Chodesh now
        ChodeshNumNow = DatePart("m", Now)

        If ChodeshNumNow <= 12 And ChodeshNumNow >= 1 Then
            ' Selects the current month's name; month 3 selects the third entry, index 2.
            Select Case ChodeshNumNow
                Case 1
                    lstChodesh.Text = "ינואר"
                Case 2
                    lstChodesh.Text = "פברואר"
                Case 3
                    lstChodesh.Text = "מרץ"
                Case 4
                    lstChodesh.Text = "אפריל"
                Case 5
                    lstChodesh.Text = "מאי"
                Case 6
                    lstChodesh.Text = "יוני"
                Case 7
                    lstChodesh.Text = "יולי"
                Case 8
                    lstChodesh.Text = "אוגוסט"
                Case 9
                    lstChodesh.Text = "ספטמבר"
                Case 10
                    lstChodesh.Text = "אוקטובר"
                Case 11
                    lstChodesh.Text = "נובמבר"
                Case 12
                    lstChodesh.Text = "דצמבר"
            End Select
        End If
    End Sub

    Private Sub btnAddNewDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewDay.Click
        'check if TimeOut bigger from TimeIn
        InTimeTemp = txtIn.Text
        OutTimeTemp = txtOut.Text

        ' Equal times pass, as with the 00:00 pair set by the holiday and sick-day buttons; entry
        ' 17:00 with exit 08:00 is refused.
        If OutTimeTemp < InTimeTemp Then
            MsgBox("שעת היציאה קטנה משעת הכניסה. נסה שוב", MsgBoxStyle.Critical, "שגיאה")
            txtOut.Focus()
            Exit Sub
        End If

        'check if demo active and deny access to function
        If DemoActive = True Then
            MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
            Exit Sub
        End If

        con.Open()

        'clear dataset object
        dsAd.Clear()

        'insert data into table tblShaot
        sqlAd = "SELECT * FROM tblShaot"

        'there are values to set in insert cmd
        daAd = New OleDbDataAdapter(sqlAd, con)

        'fill the dataset
        daAd.Fill(dsAd, "NewShaot")

        'Update daAd adapter 
        Dim cbAd As OleDbCommandBuilder
        ' Fill loaded every existing row plus the schema; the builder derives the INSERT from the
        ' SELECT *, and since only the new row is in Added state, daAd.Update inserts just that
        ' row.
        cbAd = New OleDbCommandBuilder(daAd)

        ' Declare a new row for the dataset
        Dim drAd As DataRow
        'create new row
        drAd = dsAd.Tables("NewShaot").NewRow

        With drAd
            ' add new row values with .Item(column name) = value
            .Item("OvedId") = OvedIdChosen
            .Item("Sisma") = PasswordOvedTemp
            .Item("Wdate") = lblDateChosen.Text
            .Item("TimeIn") = InTimeTemp
            .Item("TimeOut") = OutTimeTemp
            .Item("Remark") = txtRemark.Text
        End With

        'Add new row to dataset in memory
        dsAd.Tables("NewShaot").Rows.Add(drAd)

        'update the database with new row
        daAd.Update(dsAd, "NewShaot")

        'close connection
        con.Close()

        MsgBox("שעות עבודה נוספו בהצלחה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "שעות עבודה")

        'Clear textboxes 
        txtIn.Text = "00:00"
        txtOut.Text = "00:00"
        txtRemark.Text = ""

        'updates dataset with new data
        Call lstYear_SelectedIndexChanged(sender, e)

        ' Calling the year handler rereads the year list and reloads the hours grid so the new row
        ' appears; focus then returns to the entry time for the next day.
        txtIn.Focus()
    End Sub

    Private Sub btnAddNewDay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddNewDay.MouseLeave
        btnAddNewDay.BackgroundImage = btnBlue.BackgroundImage
        btnAddNewDay.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' On hover the button takes btnGreen's image and a hand cursor; MouseLeave restores btnBlue's
    ''' image. The update and delete buttons use the same pair.
    ''' </summary>
    Private Sub btnAddNewDay_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAddNewDay.MouseMove
        btnAddNewDay.BackgroundImage = btnGreen.BackgroundImage
        btnAddNewDay.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Updates the single row whose ShaotId is ShaotIdChoose. When the query finds no such row (no
    ''' row of the grid entered yet), nothing is updated.
    ''' </summary>
    Private Sub btnUpdateWorkDayHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateWorkDayHours.Click
        ' Same parsing and order check as when adding; the parsed values only gate the update,
        ' while the row receives the raw textbox text.
        InTimeTemp = txtIn.Text
        OutTimeTemp = txtOut.Text

        If OutTimeTemp < InTimeTemp Then
            MsgBox("שעת היציאה קטנה משעת הכניסה. נסה שוב", MsgBoxStyle.Critical, "שגיאה")
            txtOut.Focus()
            Exit Sub
        End If

        'check if demo active and deny access to function
        If DemoActive = True Then
            MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
            Exit Sub
        End If

        con.Open()
        'clear dataset object
        dsUP.Clear()

        'chose rows to fill from tblShaot table
        sqlUP = "SELECT * FROM tblShaot WHERE ShaotId = " & ShaotIdChoose

        daUP = New OleDbDataAdapter(sqlUP, con)

        'fill the dataset
        daUP.Fill(dsUP, "IdkunShaot")
        ' Closing before returning keeps con closed for the next handler, whose con.Open would
        ' throw on an already open connection.
        If dsUP.Tables("IdkunShaot").Rows.Count = 0 Then
            con.Close()
            MsgBox("לא נבחרה שורת שעות לעדכון", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        'Update daUP adapter 
        Dim cbUP As OleDbCommandBuilder
        ' The builder generates the UPDATE from this single-table SELECT, which it can only do
        ' when the selected columns include a primary key or unique column.
        cbUP = New OleDbCommandBuilder(daUP)

        ' Only the first row returned is changed.
        dsUP.Tables("IdkunShaot").Rows(0).Item("Wdate") = lblDateChosen.Text
        dsUP.Tables("IdkunShaot").Rows(0).Item("TimeIn") = txtIn.Text
        dsUP.Tables("IdkunShaot").Rows(0).Item("TimeOut") = txtOut.Text
        dsUP.Tables("IdkunShaot").Rows(0).Item("Remark") = txtRemark.Text

        ' Update sends only the changed row; the month handler then reloads the grid with the new
        ' values.
        daUP.Update(dsUP, "IdkunShaot")
        'close connection
        con.Close()
        MsgBox("שעות העבודה עודכנו בהצלחה", MsgBoxStyle.Information, "עדכון שעות עבודה")

        'updates dataset with new data
        Call lstChodesh_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnUpdateWorkDayHours_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdateWorkDayHours.MouseLeave
        btnUpdateWorkDayHours.BackgroundImage = btnBlue.BackgroundImage
        btnUpdateWorkDayHours.Cursor = Cursors.Default
    End Sub

    Private Sub btnUpdateWorkDayHours_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUpdateWorkDayHours.MouseMove
        btnUpdateWorkDayHours.BackgroundImage = btnGreen.BackgroundImage
        btnUpdateWorkDayHours.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the tblShaot row whose ShaotId is ShaotIdChoose.
    ''' </summary>
    Private Sub btnDeleteWorkDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteWorkDay.Click
        'check if demo active and deny access to function
        If DemoActive = True Then
            MsgBox(HodaatDemo, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
            Exit Sub
        End If

        Dim YesNO As Long
        ' The prompt shows the name, date and times currently in the controls, which match the row
        ' last entered in the hours grid unless edited since.
        YesNO = MsgBox("אזהרה" & vbNewLine & vbNewLine & _
                       "פעולה זו תבצע מחיקה של :" & vbNewLine & _
                       ShemOvedTemp & vbNewLine & _
                       "ת.עבודה: " & lblDateChosen.Text & vbNewLine & _
                       "שעת כניסה: " & txtIn.Text & vbNewLine & _
                       "שעת יציאה: " & txtOut.Text & vbNewLine & vbNewLine & _
                       "ממסד הנתונים" & vbNewLine & vbNewLine & "האם לבצע את הפעולה", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")

        ' Any answer other than Yes reports the cancel and returns without refreshing the grid.
        If YesNO = MsgBoxResult.Yes Then
            'delete Shaot row
            con.Open()
            'clear dataset object
            dsDL.Clear()
            'delete row from tblShaot table
            sqlDL = "DELETE FROM tblShaot WHERE ShaotId = " & ShaotIdChoose

            ' Fill runs the adapter's select command, here the DELETE; it returns no result set,
            ' so dsDL stays empty and only the database changes.
            daDL = New OleDbDataAdapter(sqlDL, con)

            'run the delete command
            daDL.Fill(dsDL, "MechakShaot")
            'close connection
            con.Close()

            MsgBox("המחיקה בוצעה בהצלחה", MsgBoxStyle.Information, "מחיקה")
        Else
            MsgBox("פעולת מחיקת השעות בוטלה", MsgBoxStyle.Exclamation, "ביטול מחיקה")
            Exit Sub
        End If

        'updates dataset with new data
        Call lstChodesh_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnDeleteWorkDay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteWorkDay.MouseLeave
        btnDeleteWorkDay.BackgroundImage = btnBlue.BackgroundImage
        btnDeleteWorkDay.Cursor = Cursors.Default
    End Sub

    Private Sub btnDeleteWorkDay_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDeleteWorkDay.MouseMove
        btnDeleteWorkDay.BackgroundImage = btnGreen.BackgroundImage
        btnDeleteWorkDay.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Selecting all text on focus lets typing replace the whole time instead of inserting into it.
    ''' </summary>
    Private Sub txtIn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIn.GotFocus
        txtIn.SelectionStart = 0
        txtIn.SelectionLength = Len(txtIn.Text)
    End Sub

    Private Sub txtIn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIn.LostFocus
        ' Hours are the first two characters and minutes everything from the fourth on, each
        ' compared as strings, which order two-digit values like numbers: "25:10" fails since "25"
        ' > "23", while "08:30" passes.
        If Mid(txtIn.Text, 1, 2) < "00" Or Mid(txtIn.Text, 1, 2) > "23" Or _
            Mid(txtIn.Text, 4) < "00" Or Mid(txtIn.Text, 4) > "59" Then
            MsgBox("שעת הכניסה לא הוקלדה כראוי, נא בדוק שוב", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "שגיאת כניסה")
            ' Returning focus keeps the user in the field until a valid time is typed.
            txtIn.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtIn_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtIn.MaskInputRejected
    End Sub

    Private Sub txtOut_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.GotFocus
        txtOut.SelectionStart = 0
        txtOut.SelectionLength = Len(txtOut.Text)
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Same range check as txtIn_LostFocus, for the exit time.
        If Mid(txtOut.Text, 1, 2) < "00" Or Mid(txtOut.Text, 1, 2) > "23" Or _
    Mid(txtOut.Text, 4) < "00" Or Mid(txtOut.Text, 4) > "59" Then
            MsgBox("שעת היציאה לא הוקלדה כראוי, נא בדוק שוב", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight, "שגיאת יציאה")
            txtOut.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtOut_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtOut.MaskInputRejected
    End Sub

    Private Sub dtgOvdimList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgOvdimList.CellContentClick
    End Sub

    ''' <summary>
    ''' Entering any cell of an employee row makes that employee current: it stores id, password and
    ''' name, resets the calendar to today (SetDate raises txtTdate_DateChanged, rewriting the date
    ''' label and day name) and reloads that employee's hours for the selected month and year.
    ''' </summary>
    Private Sub dtgOvdimList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgOvdimList.CellEnter
        Dim XRow As Integer = dtgOvdimList.CurrentRow.Index
        'set OvedId value for update
        OvedIdChosen = dtgOvdimList(0, XRow).Value.ToString
        'set Oved Sisma for insert
        PasswordOvedTemp = dtgOvdimList(3, XRow).Value.ToString
        ' Columns 2 and 1 are first and last name, giving first-then-last order.
        ShemOvedTemp = dtgOvdimList(2, XRow).Value.ToString & " " & dtgOvdimList(1, XRow).Value.ToString
        'set txtTdate selects current date
        txtTdate.SetDate(Today().Date)

        'update shaot chodashim label
        lblSikumShaot.Text = "סיכום שעות עבודה של " & ShemOvedTemp & " לחודש " & lstChodesh.Text & " " & lstYear.Text

        'hatzeg shaot oved for chodesh
        Call HatzegShaotOvedChodshi()

        txtIn.Focus()
    End Sub

    ''' <summary>
    ''' Reloads dtgShaotChodshi with OvedIdChosen's tblShaot rows whose Wdate falls in year
    ''' ShanaNumNow and month ChodeshNumNow, sorted by date then entry time. Column indexes follow
    ''' the SELECT order ShaotId, OvedId, Wdate, TimeIn, TimeOut, Remark, which
    ''' dtgShaotChodshi_CellEnter reads by index.
    ''' </summary>
    Private Sub HatzegShaotOvedChodshi()

        'clear dataset object
        dsSH.Clear()
        'chose rows to fill from tblShaot table
        sqlSH = "SELECT ShaotId,OvedId,Wdate,TimeIn,TimeOut,Remark FROM tblShaot " & _
                "WHERE (OvedId = " & OvedIdChosen & ") AND " & _
                "(datepart('yyyy',Wdate)=" & ShanaNumNow & ") AND " & _
                "(datepart('m',Wdate)=" & ChodeshNumNow & ") " & _
                "ORDER BY Wdate, TimeIn"

        'set dataadapter with query
        daSH = New OleDbDataAdapter(sqlSH, con)

        'fill the dataset with rows from table tblShaot
        daSH.Fill(dsSH, "ShaotChodshi")
        'set datagridview list for user view
        With dtgShaotChodshi
            .DataSource = dsSH.Tables("ShaotChodshi")
            .Columns(0).HeaderText = "קוד שעות"
            ' Both id columns are hidden but stay readable by index.
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "קוד עובד"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "תאריך"
            .Columns(2).Width = 80
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "כניסה"
            .Columns(3).Width = 45
            ' This HH:mm format is also what CellEnter copies into the time textboxes through
            ' FormattedValue.
            .Columns(3).DefaultCellStyle.Format = "HH:mm"
            .Columns(3).ReadOnly = True
            .Columns(4).HeaderText = "יציאה"
            .Columns(4).Width = 45
            .Columns(4).DefaultCellStyle.Format = "HH:mm"
            .Columns(4).ReadOnly = True
            .Columns(5).HeaderText = "הערה"
            .Columns(5).Width = 135
            .Columns(5).ReadOnly = True
        End With
    End Sub

    ''' <summary>
    ''' The label becomes the date written by add and update and the date read by YomBashavua.
    ''' </summary>
    Private Sub txtTdate_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles txtTdate.DateChanged
        'set date selected in label
        lblDateChosen.Text = txtTdate.SelectionStart.ToShortDateString

        Call YomBashavua()
        txtIn.Focus()
    End Sub
    ''' <summary>
    ''' Writes the weekday name for lblDateChosen's date into lblYomName; Saturday has DayOfWeek 6,
    ''' becomes 7 and selects the last case.
    ''' </summary>
    Private Sub YomBashavua()
        ' Gets the current day of the week.
        Dim day As Integer = CDate(lblDateChosen.Text).DayOfWeek

        ' The framework enumeration begins at Sunday = 0,
        ' so add 1 to match the cases below.

        day += 1

        ' Evaluates the day against the week day names.
        Select Case day
            Case 1
                lblYomName.Text = "יום ראשון"
            Case 2
                lblYomName.Text = "יום שני"
            Case 3
                lblYomName.Text = "יום שלישי"
            Case 4
                lblYomName.Text = "יום רביעי"
            Case 5
                lblYomName.Text = "יום חמישי"
            Case 6
                lblYomName.Text = "יום שישי"
            Case 7
                lblYomName.Text = "יום שבת"
        End Select

    End Sub
    ''' <summary>
    ''' Maps the selected index to a month number (index 0 gives 1) and reloads the grid; update and
    ''' delete also call it to refresh.
    ''' </summary>
    Private Sub lstChodesh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstChodesh.SelectedIndexChanged
        'update shaot chodashim label
        lblSikumShaot.Text = "סיכום שעות עבודה של " & ShemOvedTemp & " לחודש " & lstChodesh.Text & " " & lstYear.Text

        ChodeshNumNow = lstChodesh.SelectedIndex + 1

        'now update grid
        Call HatzegShaotOvedChodshi()

    End Sub

    ''' <summary>
    ''' Reads the year from the list text and reloads the grid; adding hours also calls it to
    ''' refresh.
    ''' </summary>
    Private Sub lstYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstYear.SelectedIndexChanged
        'update shaot chodashim label
        lblSikumShaot.Text = "סיכום שעות עבודה של " & ShemOvedTemp & " לחודש " & lstChodesh.Text & " " & lstYear.Text

        ShanaNumNow = CLng(lstYear.Text)

        'now update grid
        Call HatzegShaotOvedChodshi()
    End Sub

    ''' <summary>
    ''' Copies the entered hours row into the edit controls and records its ShaotId for update and
    ''' delete. SetDate raises txtTdate_DateChanged to update the date label and day name, and a
    ''' null Remark becomes an empty string through DBNull's ToString.
    ''' </summary>
    Private Sub dtgShaotChodshi_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgShaotChodshi.CellEnter
        Dim XRow As Integer = dtgShaotChodshi.CurrentRow.Index
        'set ShaotId for update and delete
        ShaotIdChoose = dtgShaotChodshi(0, XRow).Value.ToString

        txtTdate.SetDate(CDate(dtgShaotChodshi(2, XRow).Value.ToString))
        txtIn.Text = dtgShaotChodshi(3, XRow).FormattedValue.ToString
        txtOut.Text = dtgShaotChodshi(4, XRow).FormattedValue.ToString
        txtRemark.Text = dtgShaotChodshi(5, XRow).Value.ToString
    End Sub

    ''' <summary>
    ''' Toggling the box reloads the employee list with or without inactive employees.
    ''' </summary>
    Private Sub chkLoPaeil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoPaeil.CheckedChanged
        Call LoadOvdimList()
    End Sub

    ''' <summary>
    ''' Presets zero times, which pass the order check as equal, and a fixed remark; nothing is
    ''' saved until add or update is pressed.
    ''' </summary>
    Private Sub btnChofesh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChofesh.Click
        txtIn.Text = "00:00"
        txtOut.Text = "00:00"
        txtRemark.Text = "יום חופש"
    End Sub

    ''' <summary>
    ''' Same preset as btnChofesh_Click, with its own fixed remark.
    ''' </summary>
    Private Sub btnMachala_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMachala.Click
        txtIn.Text = "00:00"
        txtOut.Text = "00:00"
        txtRemark.Text = "יום מחלה"
    End Sub
End Class
