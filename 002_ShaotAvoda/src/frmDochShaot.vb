' Shows one employee's clock-in/out hours for a chosen month and year, with a per-day summary of
' overtime and pay, and prints either view through a report form. Entering a grid row sets the
' shared OvedIdChosen. PirteyOved then loads the employee's details and fills the base-hours and
' hourly-wage labels, which HatzegShaotOvedChodshi and HatzegShaotSikum read back with Val, so
' PirteyOved must run before them. The month and year lists set the shared ChodeshNumNow and
' ShanaNumNow that both hour queries filter on, and each change reruns both queries. All queries
' share one OleDb connection, opened if closed and closed again at the end of each loading method.
Imports System.Data.OleDb


Public Class frmDochShaot

    'Global
    Dim con As New OleDbConnection
    ''' <summary>
    ''' ds and da hold the employee list shown in dtgOvdimList; ds is cleared before each refill so
    ''' rows from the previous filter do not pile up.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    'Shaot Chodshi
    Dim dsSH As New DataSet
    ''' <summary>
    ''' dsSH and daSH hold the per-pair rows of the chosen month, refilled by HatzegShaotOvedChodshi
    ''' into the table named ShaotChodshi.
    ''' </summary>
    Dim daSH As New OleDbDataAdapter
    Dim sqlSH As String
    Dim incDecSH As Integer
    Dim MaxRowsSH As Integer

    'Sikum Shaot
    Dim dsSK As New DataSet
    ''' <summary>
    ''' dsSK and daSK hold the per-day summary rows, refilled by HatzegShaotSikum into the table
    ''' named SikumShaot; the totals loop reads these rows back by column name.
    ''' </summary>
    Dim daSK As New OleDbDataAdapter
    Dim sqlSK As String
    Dim incDecSK As Integer
    Dim MaxRowsSK As Integer

    'PirteyOved
    Dim dsPT As New DataSet
    ''' <summary>
    ''' dsPT and daPT hold the single employee row read by PirteyOved.
    ''' </summary>
    Dim daPT As New OleDbDataAdapter
    Dim sqlPT As String
    Dim incDecPT As Integer
    Dim MaxRowsPT As Integer

    ''' <summary>
    ''' Holds the chosen employee as first name, a space, then last name; the month and year
    ''' handlers reuse it to rebuild the summary caption.
    ''' </summary>
    Dim ShemOvedTemp As String

    Private Sub frmDochShaot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string is joined from the shared provider and source values; every
        ' loading method below opens con from it when needed.
        con.ConnectionString = DbProvider & DbSource
        'Loading Chodashim Names.***************
        LoadChodashimNames()
        'Loading Years.***************
        LoadYears()
        'Loading Ovdim names.***************
        LoadOvdimList()

        ' Checking this radio button last raises its CheckedChanged handler, so the form opens
        ' with the daily summary grid visible and the wage checkbox shown unchecked.
        rdbSikumShaotSachar.Checked = True

    End Sub

    ''' <summary>
    ''' Fills the employee grid. Columns are set by position, and the CellEnter handler reads
    ''' OvedId, Sisma, Fname and Lname from positions 0, 3, 2 and 1, so the SELECT column order must
    ''' stay as it is.
    ''' </summary>
    Private Sub LoadOvdimList()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        ' From here on a failing statement is passed over rather than raised, so the method goes
        ' on to the next line and still reaches con.Close.
        On Error Resume Next

        ds.Clear()

        ' With chkLoPaeil checked, every employee is listed; otherwise only rows whose Paeil holds
        ' the active value are shown.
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

        ' MaxRows records how many employees the current filter returned.
        MaxRows = ds.Tables("OvdimList").Rows.Count

        con.Close()
    End Sub

    ''' <summary>
    ''' Fills the year list with the eleven years from five before to five after the current year,
    ''' and selects the current one. For a current year Y, the list runs from Y-5 to Y+5.
    ''' </summary>
    Private Sub LoadYears()
        ' ShanaNumNow is shared with the hour queries, so on load they filter on the current year
        ' until lstYear changes it.
        ShanaNumNow = DatePart(DateInterval.Year, Now())

        lstYear.Items.Clear()
        For ShanaNum As Integer = ShanaNumNow - 5 To ShanaNumNow + 5
            lstYear.Items.Add(ShanaNum)
        Next
        lstYear.Text = ShanaNumNow
    End Sub

    ''' <summary>
    ''' Fills the month list with twelve names in calendar order. That order matters:
    ''' lstChodesh_SelectedIndexChanged turns the selected index into a month number by adding 1.
    ''' </summary>
    Private Sub LoadChodashimNames()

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

        ' ChodeshNumNow starts as the current month and is the month both hour queries filter on.
        ChodeshNumNow = DatePart(DateInterval.Month, Now)

        'דואג שהמספר יהיה בין 1 ל 12
        Select Case ChodeshNumNow
            Case Is > 12
                ' Do nothing
            Case Is < 1
                ' Do nothing
            Case Else
                ' Maps the month number to its name and selects that item through Text. For
                ' example, 3 selects the third name in the list.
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
        End Select
    End Sub

    Private Sub dtgOvdimList_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgOvdimList.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs whenever a cell of the employee grid gets focus. It reads the row's identity into
    ''' shared state and then reloads the details and both hour grids for that employee.
    ''' </summary>
    Private Sub dtgOvdimList_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgOvdimList.CellEnter

        Dim CurRow As Integer
        ' Cells are read by column position, which matches the SELECT order in LoadOvdimList: 0 is
        ' OvedId, 3 is Sisma, 2 is Fname and 1 is Lname.
        CurRow = dtgOvdimList.CurrentRow.Index

        OvedIdChosen = dtgOvdimList(0, CurRow).Value.ToString
        PasswordOvedTemp = dtgOvdimList(3, CurRow).Value.ToString
        ' Builds the display name as first name, then last name.
        ShemOvedTemp = dtgOvdimList(2, CurRow).Value.ToString & " " & dtgOvdimList(1, CurRow).Value.ToString

        lblShemOved.Text = ShemOvedTemp
        lblSikumShaot.Text = "סיכום שעות עבודה של " & ShemOvedTemp & " לחודש " & lstChodesh.Text & " " & lstYear.Text

        'Loading "Shaot Chodshi" of chosen Oved_Id.***************

        'Loading Pirtey Oved
        PirteyOved()

        'Loading Sikum Shaot Chodshi
        HatzegShaotOvedChodshi()

        'Loading Shaot Od kayam Lechol OvedID BeChodesh Uvashana
        HatzegShaotSikum()

        ' Reapplies the summary view's grid visibility after the reload; the handler does nothing
        ' unless the summary radio button is checked.
        rdbSikumShaotSachar_CheckedChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Loads the chosen employee's full row and builds a multi-line text of contact, status, bank
    ''' and login details for lblBasic. Every line reads Rows(0), so the query must return the
    ''' employee's row.
    ''' </summary>
    Private Sub PirteyOved()
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsPT.Clear()

        sqlPT = "SELECT * FROM tblOvdim WHERE OvedId = " & OvedIdChosen

        daPT = New OleDbDataAdapter(sqlPT, con)
        daPT.Fill(dsPT, "PirteyOved")

        Dim Pratim As String

        ' Each vbCrLf below ends a display line, giving five lines: address, personal status,
        ' birth dates, phones, and bank, followed by email and password on the last.
        Pratim = dsPT.Tables("PirteyOved").Rows(0).Item("Address").ToString
        Pratim = Pratim & ", " & dsPT.Tables("PirteyOved").Rows(0).Item("City")
        Pratim = Pratim & "  " & dsPT.Tables("PirteyOved").Rows(0).Item("Zip") & vbCrLf
        Pratim = Pratim & "סטאטוס: " & dsPT.Tables("PirteyOved").Rows(0).Item("Matzav")
        Pratim = Pratim & "  מין: " & dsPT.Tables("PirteyOved").Rows(0).Item("Zachar")
        Pratim = Pratim & "  פעיל: " & dsPT.Tables("PirteyOved").Rows(0).Item("Paeil")
        Pratim = Pratim & "  ת.זהות: " & dsPT.Tables("PirteyOved").Rows(0).Item("Zehut")
        Pratim = Pratim & "  ילדים: " & dsPT.Tables("PirteyOved").Rows(0).Item("Yeladim") & vbCrLf

        Pratim = Pratim & "  ת.לידה: " & dsPT.Tables("PirteyOved").Rows(0).Item("Bdate")
        Pratim = Pratim & "  ת.לידה עברי: " & dsPT.Tables("PirteyOved").Rows(0).Item("HebrewBdate") & vbCrLf

        Pratim = Pratim & "  טלפון: " & dsPT.Tables("PirteyOved").Rows(0).Item("Tel")
        Pratim = Pratim & "  נייד: " & dsPT.Tables("PirteyOved").Rows(0).Item("Pel") & vbCrLf

        Pratim = Pratim & "  בנק: " & dsPT.Tables("PirteyOved").Rows(0).Item("BankName")
        Pratim = Pratim & "  מספר בנק: " & dsPT.Tables("PirteyOved").Rows(0).Item("BankNum")
        Pratim = Pratim & "  מספר סניף: " & dsPT.Tables("PirteyOved").Rows(0).Item("SnifNum")
        Pratim = Pratim & "  מספר חשבון: " & dsPT.Tables("PirteyOved").Rows(0).Item("CheshbonNum") & vbCrLf

        Pratim = Pratim & "  אי-מייל: " & dsPT.Tables("PirteyOved").Rows(0).Item("Email")
        Pratim = Pratim & "  סיסמא: " & dsPT.Tables("PirteyOved").Rows(0).Item("Sisma")

        lblBasic.Text = Pratim

        ' The picture file name stored on the row is looked up under the pics folder next to the
        ' application, and Zoom scales it to fit while keeping its proportions.
        LoadOvedPic(imgOvedPic, App_Path() & "/pics/" & dsPT.Tables("PirteyOved").Rows(0).Item("OvedPic"))
        imgOvedPic.SizeMode = PictureBoxSizeMode.Zoom

        ' These two labels act as inputs for the hour queries: lblSacharYomi carries the hourly
        ' wage and lblBasisYomi the daily base hours.
        lblSacharYomi.Text = dsPT.Tables("PirteyOved").Rows(0).Item("SacharShaa")
        lblBasisYomi.Text = dsPT.Tables("PirteyOved").Rows(0).Item("BasisYomi")

        con.Close()
    End Sub

    ''' <summary>
    ''' Fills dtgShaotChodshi with every clock-in/out pair of the chosen employee in the month and
    ''' year held by ChodeshNumNow and ShanaNumNow. The base-hours value is written into the SQL
    ''' text as a number.
    ''' </summary>
    Private Sub HatzegShaotOvedChodshi()
        'Loading "Shaot Chodshi" of chosen Oved_Id.*************** 
        Dim BasisYomi As Double

        ' Val returns 0 for empty or non-numeric text. With BasisYomi 0 there are no regular
        ' hours, so the first 2 hours of a pair go to 125% and the rest to 150%.
        BasisYomi = Val(lblBasisYomi.Text)

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsSH.Clear()
        ' Each pair's minutes are divided by 60 to give decimal hours: 08:00 to 16:30 is 510
        ' minutes, or 8.5 hours. Up to BasisYomi hours are regular, the next 2 are at 125% and the
        ' rest at 150%. Example: BasisYomi 8 and 11.5 hours give 8 / 2 / 1.5. This grid splits
        ' each pair on its own, unlike the daily summary. A pair still open (TimeOut 0, as the
        ' clock leaves it until the clock-out) counts no hours yet.
        sqlSH = "SELECT DISTINCTROW tblOvdim.OvedId, tblOvdim.Fname, tblOvdim.Lname, tblOvdim.Zehut, " & _
                 "tblOvdim.Bdate, tblOvdim.Address, tblOvdim.City, tblOvdim.Zip, tblOvdim.Tel, tblOvdim.Pel, " & _
                 "tblOvdim.BasisYomi, tblOvdim.SacharShaa , tblOvdim.Sisma, tblOvdim.Remark, tblShaot.OvedId, " & _
                 "tblShaot.Wdate, tblShaot.TimeIn, tblShaot.TimeOut, tblShaot.Remark, " & _
                 "(DateDiff('n',[TimeIn],IIf([TimeOut]=0,[TimeIn],[TimeOut])))/60 AS SachShaot, " & _
                 "IIf(([SachShaot]<" & BasisYomi & "),([SachShaot]),(" & BasisYomi & ")) AS Regilot, " & _
                 "IIf([SachShaot]>(" & BasisYomi & ") And [SachShaot]<=(" & BasisYomi & "+2),[SachShaot]-" & BasisYomi & _
                 ",IIf([SachShaot]>(" & BasisYomi & "+2),2,0)) AS Sach125, " & _
                 "IIf([SachShaot]>(" & BasisYomi & "+2),[SachShaot]-(" & BasisYomi & "+2),0) AS Sach150 " & _
                 "FROM tblOvdim INNER JOIN tblShaot ON tblOvdim.OvedId = tblShaot.OvedId " & _
                 "WHERE (((tblOvdim.OvedId)=" & OvedIdChosen & ") AND ((DatePart('yyyy',[Wdate]))=" & ShanaNumNow & _
                 ") AND ((DatePart('m',[Wdate]))=" & ChodeshNumNow & ")) ORDER BY tblShaot.Wdate, tblShaot.TimeIn;"

        ' The join returns the employee's own columns on every row. Columns 0 to 14 are those
        ' columns plus the repeated OvedId and are hidden; columns 15 to 22 are shown.
        daSH = New OleDbDataAdapter(sqlSH, con)
        daSH.Fill(dsSH, "ShaotChodshi")

        ' Column positions follow the SELECT list. The print routine reads these cells by name,
        ' including the remark as tblShaot.Remark, so the query's column names must stay as they
        ' are.
        With dtgShaotChodshi
            .DataSource = dsSH.Tables("ShaotChodshi")
            .Columns(0).HeaderText = "קוד עובד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "שם פרטי"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "שם משפחה"
            .Columns(2).Visible = False
            .Columns(3).HeaderText = "זהות"
            .Columns(3).Visible = False
            .Columns(4).HeaderText = "ת.לידה"
            .Columns(4).Visible = False
            .Columns(5).HeaderText = "כתובת"
            .Columns(5).Visible = False
            .Columns(6).HeaderText = "עיר"
            .Columns(6).Visible = False
            .Columns(7).HeaderText = "מיקוד"
            .Columns(7).Visible = False
            .Columns(8).HeaderText = "טלפון"
            .Columns(8).Visible = False
            .Columns(9).HeaderText = "נייד"
            .Columns(9).Visible = False
            .Columns(10).HeaderText = "בסיס"
            .Columns(10).Visible = False
            .Columns(11).HeaderText = "שכר"
            .Columns(11).Visible = False
            .Columns(12).HeaderText = "סיסמא"
            .Columns(12).Visible = False
            .Columns(13).HeaderText = "הערות"
            .Columns(13).Visible = False
            .Columns(14).HeaderText = "קוד עובד"
            .Columns(14).Visible = False
            .Columns(15).HeaderText = "תאריך"
            .Columns(15).Width = 80
            .Columns(15).ReadOnly = True
            .Columns(16).HeaderText = "כניסה"
            .Columns(16).Width = 45
            .Columns(16).DefaultCellStyle.Format = "HH:mm"
            .Columns(16).ReadOnly = True
            .Columns(17).HeaderText = "יציאה"
            .Columns(17).Width = 45
            .Columns(17).DefaultCellStyle.Format = "HH:mm"
            .Columns(17).ReadOnly = True
            .Columns(18).HeaderText = "הערה"
            .Columns(18).Width = 135
            .Columns(18).ReadOnly = True
            .Columns(19).HeaderText = "סך שעות"
            .Columns(19).Width = 80
            .Columns(19).DefaultCellStyle.Format = "n2"
            .Columns(19).ReadOnly = True
            .Columns(20).HeaderText = "רגילות"
            .Columns(20).Width = 45
            .Columns(20).DefaultCellStyle.Format = "n2"
            .Columns(20).ReadOnly = True
            .Columns(21).HeaderText = "125%"
            .Columns(21).Width = 45
            .Columns(21).DefaultCellStyle.Format = "n2"
            .Columns(21).ReadOnly = True
            .Columns(22).HeaderText = "150%"
            .Columns(22).Width = 45
            .Columns(22).DefaultCellStyle.Format = "n2"
            .Columns(22).ReadOnly = True
        End With

        con.Close()
    End Sub

    ''' <summary>
    ''' Fills dtgSikumShaot with one row per worked date, each carrying the date's overtime split
    ''' and daily pay. It then adds up every row into the total labels.
    ''' </summary>
    Private Sub HatzegShaotSikum()
        ' Loading "Shaot od kayam Lechol OvedID BeChodesh Uvashana"
        Dim SachShaot As Double = 0
        Dim Regilot As Double = 0
        Dim Sach125 As Double = 0
        Dim Sach150 As Double = 0
        Dim SacharYomi As Double = 0

        'Loading BasisYomi And SacharYomi
        Dim BasisYomi As Double = 0
        Dim SacharKayam As Double = 0

        BasisYomi = Val(lblBasisYomi.Text)
        ' SacharKayam is the hourly wage shown by PirteyOved; it is multiplied into the SacharYomi
        ' column of the query.
        SacharKayam = Val(lblSacharYomi.Text)

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsSK.Clear()

        ' The Sum adds up every clock-in/out pair of a date before the split, so a day worked in
        ' several shifts is charged overtime on its total. Example: BasisYomi 8 and two shifts of
        ' 5 and 6 hours give 11 hours: Regilot 8, Sach125 2, Sach150 1. With SacharKayam 40 the
        ' day pays 40*8 + 40*1.25*2 + 40*1.5*1 = 320 + 100 + 60 = 480. A pair still open (TimeOut
        ' 0) counts no hours yet.
        sqlSK = "SELECT tblShaot.Wdate, " & _
                "Sum((DateDiff('n',[TimeIn],IIf([TimeOut]=0,[TimeIn],[TimeOut])))/60) AS SachShaot, " & _
                "IIf(([SachShaot]<" & BasisYomi & "),([SachShaot]),(" & BasisYomi & ")) AS Regilot, " & _
                "IIf([SachShaot]>(" & BasisYomi & ") And [SachShaot]<=(" & BasisYomi & "+2),[SachShaot]-" & BasisYomi & ",IIf([SachShaot]>(" & BasisYomi & "+2),2,0)) AS Sach125, " & _
                "IIf([SachShaot]>(" & BasisYomi & "+2),[SachShaot]-(" & BasisYomi & "+2),0) AS Sach150, " & _
                "(" & SacharKayam & "*[Regilot])+(" & SacharKayam & "*1.25*[Sach125])+(" & SacharKayam & "*1.5*[Sach150]) AS SacharYomi " & _
                "FROM tblShaot GROUP BY tblShaot.Wdate, tblShaot.OvedId " & _
                "HAVING ((tblShaot.OvedId)=" & OvedIdChosen & ") AND ((DatePart('yyyy',[Wdate]))=" & ShanaNumNow & ") AND ((DatePart('m',[Wdate]))=" & ChodeshNumNow & ") " & _
                "ORDER BY tblShaot.Wdate"

        daSK = New OleDbDataAdapter(sqlSK, con)

        daSK.Fill(dsSK, "SikumShaot")

        With dtgSikumShaot
            .DataSource = dsSK.Tables("SikumShaot")
            .Columns(0).HeaderText = "תאריך"
            .Columns(0).Width = 80
            .Columns(0).ReadOnly = True
            .Columns(1).HeaderText = "סך שעות"
            .Columns(1).Width = 80
            .Columns(1).DefaultCellStyle.Format = "n2"
            .Columns(1).ReadOnly = True
            .Columns(2).HeaderText = "רגילות"
            .Columns(2).Width = 45
            .Columns(2).DefaultCellStyle.Format = "n2"
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "125%"
            .Columns(3).Width = 45
            .Columns(3).DefaultCellStyle.Format = "n2"
            .Columns(3).ReadOnly = True
            .Columns(4).HeaderText = "150%"
            .Columns(4).Width = 45
            .Columns(4).DefaultCellStyle.Format = "n2"
            .Columns(4).ReadOnly = True
            .Columns(5).HeaderText = "שכר יומי"
            .Columns(5).Width = 80
            .Columns(5).DefaultCellStyle.Format = "n2"
            .Columns(5).ReadOnly = True
        End With

        SacharKayam = 0
        SachShaot = 0
        Regilot = 0
        Sach125 = 0
        Sach150 = 0
        SacharYomi = 0

        ' MaxRowsSK is the number of worked days in the month and is shown as the day count.
        MaxRowsSK = dsSK.Tables("SikumShaot").Rows.Count

        ' The counter starts at -1 and is raised before each read, so rows 0 to MaxRowsSK-1 are
        ' added up. With no rows the condition is already true and the totals stay 0.
        incDecSK = -1
        Do Until incDecSK = MaxRowsSK - 1

            incDecSK += 1

            ' The five totals are plain sums of the daily columns. For example, days paying 480
            ' and 320 give a monthly pay of 800.
            SachShaot += dsSK.Tables("SikumShaot").Rows(incDecSK).Item("SachShaot")
            Regilot += dsSK.Tables("SikumShaot").Rows(incDecSK).Item("Regilot")
            Sach125 += dsSK.Tables("SikumShaot").Rows(incDecSK).Item("Sach125")
            Sach150 += dsSK.Tables("SikumShaot").Rows(incDecSK).Item("Sach150")
            SacharYomi += dsSK.Tables("SikumShaot").Rows(incDecSK).Item("SacharYomi")
        Loop

        lblSachYamim.Text = MaxRowsSK
        lblSachShaot.Text = Format(SachShaot, "#,##0.00")
        lblSachRegilot.Text = Format(Regilot, "#,##0.00")
        lblSach125.Text = Format(Sach125, "#,##0.00")
        lblSach150.Text = Format(Sach150, "#,##0.00")
        ' Pay is shown in the system currency format, while hours use two decimals with thousands
        ' separators.
        lblSachSachar.Text = Format(SacharYomi, "currency")

        con.Close()
    End Sub

    ''' <summary>
    ''' Turns the selected position into a month number (first item 1, twelfth 12) and reruns both
    ''' hour queries for it. With no item selected, SelectedIndex is -1, giving month 0, which no
    ''' date matches, so both grids come back empty.
    ''' </summary>
    Private Sub lstChodesh_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstChodesh.SelectedIndexChanged
        lblSikumShaot.Text = "סיכום שעות עבודה של " & ShemOvedTemp & " לחודש " & lstChodesh.Text & " " & lstYear.Text
        ChodeshNumNow = lstChodesh.SelectedIndex + 1

        'Loading "Shaot Chodshi" of chosen Oved_Id.***************
        HatzegShaotOvedChodshi()

        'Loading "Shaot od kayam Lechol OvedID BeChodesh Uvashana"
        HatzegShaotSikum()

        rdbSikumShaotSachar_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Takes the selected year text into the shared ShanaNumNow through an implicit conversion and
    ''' reruns both hour queries.
    ''' </summary>
    Private Sub lstYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstYear.SelectedIndexChanged
        lblSikumShaot.Text = "סיכום שעות עבודה של " & ShemOvedTemp & " לחודש " & lstChodesh.Text & " " & lstYear.Text
        ShanaNumNow = lstYear.Text

        'Loading "Shaot Chodshi" of chosen Oved_Id.***************
        HatzegShaotOvedChodshi()

        'Loading "Shaot od kayam Lechol OvedID BeChodesh Uvashana"
        HatzegShaotSikum()

        rdbSikumShaotSachar_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Builds a report table from the visible view and hands it, with sixteen report parameters, to
    ''' frmDochPrint. The in-out view prints each clock pair; the summary view prints one line per
    ''' day, with or without daily pay.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Me.Cursor = Cursors.WaitCursor

        ' While the demo flag is set, printing stops here with the demo message, and the cursor is
        ' restored before leaving.
        If DemoActive = True Then
            MsgBox(HodaatDemo, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "תקופת נסיון הסתיימה")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim wdatetxt As String
        Dim TimeInTxt As String
        Dim TimeOutTxt As String
        Dim SachShaotTxt As String
        Dim RegilotTxt As String
        Dim Sach125Txt As String
        Dim Sach150Txt As String
        Dim SacharYomiTxt As String


        ' All nine report columns are untyped strings, so values are formatted to text before
        ' being added.
        Dim dtDochShaot As New DataTable

        With dtDochShaot
            .Columns.Add("Wdate")
            .Columns.Add("TimeIn")
            .Columns.Add("TimeOut")
            .Columns.Add("Remark")
            .Columns.Add("SachShaot")
            .Columns.Add("Regilot")
            .Columns.Add("Sach125")
            .Columns.Add("Sach150")
            .Columns.Add("SacharYomi")
        End With

        ' In-out mode reads dtgShaotChodshi whether or not its grid is visible. Only eight values
        ' are added per row, so the SacharYomi column stays empty.
        If rdbInOutOnly.Checked Then

            For Each dataGridViewRow As DataGridViewRow In dtgShaotChodshi.Rows

                wdatetxt = Format(dataGridViewRow.Cells("Wdate").Value, "dd/MM/yyyy")
                TimeInTxt = Format(dataGridViewRow.Cells("TimeIn").Value, "HH:mm")
                TimeOutTxt = Format(dataGridViewRow.Cells("TimeOut").Value, "HH:mm")
                SachShaotTxt = Format(dataGridViewRow.Cells("SachShaot").Value, "#,##0.00")

                RegilotTxt = Format(dataGridViewRow.Cells("Regilot").Value, "#,##0.00")
                Sach125Txt = Format(dataGridViewRow.Cells("Sach125").Value, "#,##0.00")
                Sach150Txt = Format(dataGridViewRow.Cells("Sach150").Value, "#,##0.00")

                dtDochShaot.Rows.Add(wdatetxt, TimeInTxt, TimeOutTxt, dataGridViewRow.Cells("tblShaot.Remark").Value,
                                      SachShaotTxt, RegilotTxt, Sach125Txt, Sach150Txt)
            Next dataGridViewRow

            'DataSource and DataSet

            frmDochPrint.rpvShaot.LocalReport.DataSources(0).Value = dtDochShaot

            ' Declaring the upper bound 15 gives sixteen slots, and every slot from 0 to 15 is
            ' filled below before SetParameters is called.
            Dim ReportParam1() As Microsoft.Reporting.WinForms.ReportParameter = New Microsoft.Reporting.WinForms.ReportParameter(15) {}

            ReportParam1(0) = New Microsoft.Reporting.WinForms.ReportParameter("ShemOved", lblShemOved.Text & " לחודש " & lstChodesh.Text & " " & lstYear.Text, True)
            ReportParam1(1) = New Microsoft.Reporting.WinForms.ReportParameter("ShemEsek", frmMain.lblShem.Text, True)
            ReportParam1(2) = New Microsoft.Reporting.WinForms.ReportParameter("KtovetEirMikud", frmMain.lblKtovetEirMikud.Text, True)
            ReportParam1(3) = New Microsoft.Reporting.WinForms.ReportParameter("PrintDate", Today.Date.ToString("dd/MM/yyyy"), True)
            ReportParam1(4) = New Microsoft.Reporting.WinForms.ReportParameter("TelFax", frmMain.lblTelFax.Text, True)
            ReportParam1(5) = New Microsoft.Reporting.WinForms.ReportParameter("Email", frmMain.lblEmail.Text, True)
            ReportParam1(6) = New Microsoft.Reporting.WinForms.ReportParameter("AllSachShaot", lblSachShaot.Text, True)
            ReportParam1(7) = New Microsoft.Reporting.WinForms.ReportParameter("Regilot", lblSachRegilot.Text, True)
            ReportParam1(8) = New Microsoft.Reporting.WinForms.ReportParameter("Sach125", lblSach125.Text, True)
            ReportParam1(9) = New Microsoft.Reporting.WinForms.ReportParameter("Sach150", lblSach150.Text, True)
            ' In-out mode prints no pay: the total-pay and pay-header parameters are blank, while
            ' the time and remark headers get their captions.
            ReportParam1(10) = New Microsoft.Reporting.WinForms.ReportParameter("SacharYomi1", "", True)
            ' The logo is given as a file path, which the report can only load because
            ' EnableExternalImages is set on the next line.
            ReportParam1(11) = New Microsoft.Reporting.WinForms.ReportParameter("Logo", "File:\" & LogoEsek, True)
            frmDochPrint.rpvShaot.LocalReport.EnableExternalImages = True

            ReportParam1(12) = New Microsoft.Reporting.WinForms.ReportParameter("Knisa", "כניסה", True)
            ReportParam1(13) = New Microsoft.Reporting.WinForms.ReportParameter("Yetzia", "יציאה", True)
            ReportParam1(14) = New Microsoft.Reporting.WinForms.ReportParameter("Heara", "הערה", True)
            ReportParam1(15) = New Microsoft.Reporting.WinForms.ReportParameter("Kesef", "", True)

            frmDochPrint.rpvShaot.LocalReport.SetParameters(ReportParam1)

        Else
            ' Summary mode prints one line per day from dtgSikumShaot with the time and remark
            ' cells left blank.
            For Each dataGridViewRow As DataGridViewRow In dtgSikumShaot.Rows

                wdatetxt = Format(dataGridViewRow.Cells("Wdate").Value, "dd/MM/yyyy")

                SachShaotTxt = Format(dataGridViewRow.Cells("SachShaot").Value, "#,##0.00")

                RegilotTxt = Format(dataGridViewRow.Cells("Regilot").Value, "#,##0.00")
                Sach125Txt = Format(dataGridViewRow.Cells("Sach125").Value, "#,##0.00")
                Sach150Txt = Format(dataGridViewRow.Cells("Sach150").Value, "#,##0.00")

                SacharYomiTxt = Format(dataGridViewRow.Cells("SacharYomi").Value, "#,##0.00")

                ' The daily pay column is added only while chkLeloSachar is unchecked; when it is
                ' checked, the ninth column is left empty.
                If chkLeloSachar.CheckState = CheckState.Unchecked Then
                    dtDochShaot.Rows.Add(wdatetxt, "", "", "",
                          SachShaotTxt, RegilotTxt, Sach125Txt, Sach150Txt, SacharYomiTxt)
                Else
                    dtDochShaot.Rows.Add(wdatetxt, "", "", "",
                                         SachShaotTxt, RegilotTxt, Sach125Txt, Sach150Txt)
                End If

            Next dataGridViewRow

            'DataSource and DataSet

            frmDochPrint.rpvShaot.LocalReport.DataSources(0).Value = dtDochShaot

            Dim ReportParam1() As Microsoft.Reporting.WinForms.ReportParameter = New Microsoft.Reporting.WinForms.ReportParameter(15) {}

            ReportParam1(0) = New Microsoft.Reporting.WinForms.ReportParameter("ShemOved", lblShemOved.Text & " לחודש " & lstChodesh.Text & " " & lstYear.Text, True)
            ReportParam1(1) = New Microsoft.Reporting.WinForms.ReportParameter("ShemEsek", frmMain.lblShem.Text, True)
            ReportParam1(2) = New Microsoft.Reporting.WinForms.ReportParameter("KtovetEirMikud", frmMain.lblKtovetEirMikud.Text, True)
            ReportParam1(3) = New Microsoft.Reporting.WinForms.ReportParameter("PrintDate", Today.Date.ToString("dd/MM/yyyy"), True)
            ReportParam1(4) = New Microsoft.Reporting.WinForms.ReportParameter("TelFax", frmMain.lblTelFax.Text, True)
            ReportParam1(5) = New Microsoft.Reporting.WinForms.ReportParameter("Email", frmMain.lblEmail.Text, True)
            ReportParam1(6) = New Microsoft.Reporting.WinForms.ReportParameter("AllSachShaot", lblSachShaot.Text, True)
            ReportParam1(7) = New Microsoft.Reporting.WinForms.ReportParameter("Regilot", lblSachRegilot.Text, True)
            ReportParam1(8) = New Microsoft.Reporting.WinForms.ReportParameter("Sach125", lblSach125.Text, True)
            ReportParam1(9) = New Microsoft.Reporting.WinForms.ReportParameter("Sach150", lblSach150.Text, True)

            ' The pay total and the pay column header follow the same checkbox, so both appear
            ' together or are both blank.
            If chkLeloSachar.CheckState = CheckState.Unchecked Then
                ReportParam1(10) = New Microsoft.Reporting.WinForms.ReportParameter("SacharYomi1", lblSachSachar.Text, True)
                ReportParam1(15) = New Microsoft.Reporting.WinForms.ReportParameter("Kesef", "שכר יומי", True)
            Else
                ReportParam1(10) = New Microsoft.Reporting.WinForms.ReportParameter("SacharYomi1", "", True)
                ReportParam1(15) = New Microsoft.Reporting.WinForms.ReportParameter("Kesef", "", True)
            End If

            ReportParam1(11) = New Microsoft.Reporting.WinForms.ReportParameter("Logo", "File:\" & LogoEsek, True)
            frmDochPrint.rpvShaot.LocalReport.EnableExternalImages = True

            ' In summary mode the time and remark headers are blank because those columns hold no
            ' data.
            ReportParam1(12) = New Microsoft.Reporting.WinForms.ReportParameter("Knisa", "", True)
            ReportParam1(13) = New Microsoft.Reporting.WinForms.ReportParameter("Yetzia", "", True)
            ReportParam1(14) = New Microsoft.Reporting.WinForms.ReportParameter("Heara", "", True)

            frmDochPrint.rpvShaot.LocalReport.SetParameters(ReportParam1)

        End If

        ' The report form is shown modally and disposed afterwards, so the next print works with a
        ' freshly created default instance.
        frmDochPrint.ShowDialog()
        frmDochPrint.Dispose()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The print button takes the image of the hidden btnBlue when the pointer leaves and the image
    ''' of btnGreen while the pointer moves over it, giving a hover effect.
    ''' </summary>
    Private Sub btnPrint_MouseLeave(sender As Object, e As EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = btnBlue.BackgroundImage
        btnPrint.Cursor = Cursors.Default
    End Sub

    Private Sub btnPrint_MouseMove(sender As Object, e As MouseEventArgs) Handles btnPrint.MouseMove
        btnPrint.BackgroundImage = btnGreen.BackgroundImage
        btnPrint.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Toggling the inactive filter reloads the employee list with the matching WHERE clause.
    ''' </summary>
    Private Sub chkLoPaeil_CheckedChanged(sender As Object, e As EventArgs) Handles chkLoPaeil.CheckedChanged
        LoadOvdimList()
    End Sub

    ''' <summary>
    ''' The summary view shows the daily grid and offers the without-pay checkbox, unchecked by
    ''' default, so pay is printed unless the user opts out.
    ''' </summary>
    Private Sub rdbSikumShaotSachar_CheckedChanged(sender As Object, e As EventArgs) Handles rdbSikumShaotSachar.CheckedChanged
        If rdbSikumShaotSachar.Checked = True Then
            dtgSikumShaot.Visible = True
            chkLeloSachar.CheckState = CheckState.Unchecked
            chkLeloSachar.Visible = True
            dtgShaotChodshi.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The in-out view shows the per-pair grid and hides the checkbox in its checked state, so no
    ''' pay is offered for this view.
    ''' </summary>
    Private Sub rdbInOutOnly_CheckedChanged(sender As Object, e As EventArgs) Handles rdbInOutOnly.CheckedChanged
        If rdbInOutOnly.Checked = True Then
            dtgSikumShaot.Visible = False
            chkLeloSachar.CheckState = CheckState.Checked
            chkLeloSachar.Visible = False
            dtgShaotChodshi.Visible = True
        End If
    End Sub

End Class
