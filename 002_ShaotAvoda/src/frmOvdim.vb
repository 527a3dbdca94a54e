Imports System.Data.OleDb
Imports System.Globalization

Public Class frmOvdim
    Dim con As New OleDb.OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer 'משתנה גלילה בין השורות במאגר
    Dim MaxRows As Integer 'משתנה מקסימום שורות במאגר
    Dim dsUC As New DataSet
    Dim daUC As New OleDbDataAdapter
    Dim sqlUC As String
    Dim incDecUC As Integer 'משתנה גלילה בין השורות במאגר לתצוגה בטקסטבוקסים
    Dim MaxRowsUC As Integer 'משתנה מקסימום שורות במאגר לתצוגה בטקסטבוקסים
    ''' <summary>
    ''' Each of these three flags uses 0 for valid and 1 for failed. They are set by the checks and
    ''' read right after by save and update.
    ''' </summary>
    Dim SismaShguyaIndex As Byte 'משתנה המכריז על סיסמא שגויה
    Dim ShgiatSacharOvedIndex As Byte ' משתנה המכריז על טעות בשכר לשעה
    Dim ShgiatBasisYomiIndex As Byte 'משתנה המכריז על טעות בבסיס יומי
    Dim OvedIdUserChoose As Long 'משתנה המכיל את קוד העובד שנבחר בעזרת לחיצת המשתמש בדאטה-גריד-וויו
    Dim Ofd As New OpenFileDialog 'פותח דיאלוג לבחירת קובץ
    Dim ShemTmuna As String  'שם של קובץ התמונה 
    Dim SourceFile As String
    Dim ShaaNow As String
    Dim ShemKovetzChadash As String
    Dim ShemKovetzLifneyIdkun As String
    Dim DestinationFile As String
    Dim KovetzExtension As String
    Dim Yom, Chodesh, Shana As Integer
    Dim Ivri As String

    Public Declare Function apiCopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Integer) As Integer

#Region "המרת תאריך לועזי לעברי והצגתו בטקסטבוקס"
    Public Function LoaziToHeb(ByVal dt As Date) As Integer()
        ' התאריך הועבר ע"י ByVal פירושו שהפונקציה לא תשפיע על הפרטים הנשלחים
        Dim mc As HebrewCalendar = New HebrewCalendar 'יצרנו אובייקט שמכיל את התכונות של התאריך העברי

        'יוצרים מערך של 3 מקומות ריקים ומגדירים אותו כמערך מטיפוס מספרי (שלם
        Dim ar(2) As Integer

        ' ממלאים את התיבות של המספרים שהגדרנו -מקומות 0 ,1 ומקום 2 - תוך שימוש בפעולות של התאריך העברי
        ' מקום 0 במערך יכיל: שנה: (ת"ש)
        ' מקום 1 במערך יחזיק מספר לחודש העברי
        ' מקום 2 במערך יחזיק מספר ליום העברי
        ar(0) = mc.GetYear(dt)
        ' The array order is year, then month, then day of month. HafochLoazi reads it in that
        ' order.
        ar(1) = mc.GetMonth(dt)
        ar(2) = mc.GetDayOfMonth(dt)

        Return ar 'החזרת המערך אל מיקום הפונקציה


    End Function
#End Region 'המרת תאריך לועזי לעברי והצגתו בטקסטבוקס
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' In demo mode the save is blocked before any check or database access.
        If DemoActive = True Then
            MsgBox(HodaatDemo, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "תקופת נסיון הסתיימה") 'מצב ניסיון
        Else


            ' The checks run in a fixed order: login code, hourly wage, daily base hours, last
            ' name. Each one sets its flag to 1 and stops the save at the first failure.
            BdokKfilutSisma()
            If SismaShguyaIndex = 1 Then Exit Sub
            ' The LostFocus handlers are called directly so their checks also run when the field
            ' never lost focus before the click.
            txtSacharShaa_LostFocus(sender, e)
            If ShgiatSacharOvedIndex = 1 Then Exit Sub
            txtBasisYomi_LostFocus(sender, e)
            If ShgiatBasisYomiIndex = 1 Then Exit Sub
            If String.IsNullOrEmpty(txtLname.Text) Then 'בקרה אם הוכנס שם משפחה לפני טעינת הרשומה
                MsgBox("יש להקליד שם משפחה - שדה חובה", MsgBoxStyle.OkOnly + vbCritical, "שגיאה")
                txtLname.Focus()
                Exit Sub

            Else

                ' The code check above opens and closes the same connection and clears ds. It must
                ' finish before the connection is opened again here.
                con.Open()  'תבאו לי את טבלת עובד
                ds.Clear()
                sql = "SELECT * FROM tblOvdim"
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "HosafatOved")

                Dim cb As OleDbCommandBuilder
                Dim dr As DataRow
                ' The command builder generates the INSERT from the SELECT * above, and da.Update
                ' uses it.
                cb = New OleDbCommandBuilder(da)

                dr = ds.Tables("HosafatOved").NewRow
                dr("Fname") = txtFname.Text 'מגדיר עמודה מסוימת בטבלה באמצעות טקסטבוקס
                dr("Lname") = txtLname.Text
                dr("Address") = txtAddress.Text
                dr("City") = txtCity.Text
                dr("Zip") = txtZip.Text
                dr("Matzav") = cmbMatzav.Text
                dr("Paeil") = cmbPaeil.Text
                dr("Zachar") = cmbZachar.Text
                dr("Bdate") = txtBdate.Value.Date
                dr("Zehut") = txtZehut.Text
                dr("Yeladim") = txtYeladim.Text
                dr("Tel") = txtTel.Text
                dr("Pel") = txtPel.Text
                dr("HebrewBdate") = txtHebrewBdate.Text
                dr("BankName") = txtBankName.Text
                dr("BankNum") = txtBankNum.Text
                dr("SnifNum") = txtSnifNum.Text
                dr("CheshbonNum") = txtCheshbonNum.Text
                dr("SacharShaa") = txtSacharShaa.Text
                dr("BasisYomi") = txtBasisYomi.Text
                dr("Sisma") = txtSisma.Text
                dr("Email") = txtEmail.Text
                dr("Remark") = txtRemark.Text
                dr("OvedPic") = ShemKovetzChadash

                ds.Tables("HosafatOved").Rows.Add(dr) 'מוסיף את השורה לטבלת עובד
                da.Update(ds, "HosafatOved")
                DestinationFile = App_Path() & "/Pics/" & ShemKovetzChadash ' קובע לאן תיעתק הקובץ - תיקייה קבועה
                ' The row already stores the picture name, and the file is copied after the
                ' database update. NoPic.jpg means no picture was chosen, so nothing is copied.
                If ShemKovetzChadash <> "NoPic.jpg" Then CopyFile(SourceFile, DestinationFile)
                con.Close()

                MsgBox("הוספת עובד חדש בוצע בהצלחה", MsgBoxStyle.Information + vbMsgBoxRtlReading, "עובד חדש") 'מאשר ביצוע הוספה
                NakeSadot() ' מנקה את הטקסטבוקסים
                btnAddNewOved.Visible = True
                btnDeleteOved.Visible = True
                btnUpdate.Visible = True
                dtgOvdimList.Enabled = True
                btnSave.Visible = False
                ' After a successful add the form closes instead of staying in add mode.
                Close() 'סוגר את המדור
            End If
        End If

    End Sub
#Region " בדיקת כפיל סיסמא"
    Private Sub BdokKfilutSisma()
        SismaShguyaIndex = 0
        ' The code must be exactly 4 characters and read by Val as 1000 to 9999. A leading zero
        ' therefore fails, and so does the "0000" default set by NakeSadot. Val stops at the first
        ' non-digit, so "12a4" reads as 12 and is rejected.
        If Len(txtSisma.Text) <> 4 Or Val(txtSisma.Text) < 1000 Or Val(txtSisma.Text) > 9999 Then 'בקרה על איכות הסיסמא
            MsgBox("הסיסמא שגויה" & vbCrLf & "יש לבחור מספר באורך 4 ספרות בלבד" & vbCrLf & "אינו מתחיל בספרה 0 וללא אותיות" & vbCrLf & "נסה שוב", vbCritical + vbMsgBoxRight, "שגיאת סיסמא")
            SismaShguyaIndex = 1
            txtSisma.Focus()
            Exit Sub

        Else 'בדיקה האם מספר שנבחר לסיסמא אינו כפול
            con.Open()  'תבאו לי את טבלת עובד
            ' Only this check's table is cleared: ds also holds OvdimList, which the grid shows.
            If ds.Tables.Contains("BdokSisma") Then ds.Tables("BdokSisma").Clear()
            sql = "SELECT * FROM tblOvdim WHERE Sisma = ?"
            da = New OleDbDataAdapter(sql, con)
            da.SelectCommand.Parameters.AddWithValue("@Sisma", txtSisma.Text)
            da.Fill(ds, "BdokSisma")
            MaxRows = ds.Tables("BdokSisma").Rows.Count  'סופרים את כמות השורות במאגר הנתונים לפי מגבלת המשתמש
            ' Any row returned means another employee already uses this code.
            If MaxRows = 1 Then 'אם קיימת סיסמא רשום למשתמש
                MsgBox("נא בחר סיסמא אחרת, מאחר וסיסמא זו כבר קיימת עבור עובד אחר", vbCritical + vbMsgBoxRight, "סיסמא קיימת")
                SismaShguyaIndex = 1
            End If
            con.Close()
        End If
    End Sub

    Private Sub BdokKfilutSismaLoOtoOved()
        SismaShguyaIndex = 0
        If Len(txtSisma.Text) <> 4 Or Val(txtSisma.Text) < 1000 Or Val(txtSisma.Text) > 9999 Then 'בקרה על איכות הסיסמא
            MsgBox("הסיסמא שגויה" & vbCrLf & "יש לבחור מספר באורך 4 ספרות בלבד" & vbCrLf & "אינו מתחיל בספרה 0 וללא אותיות" & vbCrLf & "נסה שוב", vbCritical + vbMsgBoxRight, "שגיאת סיסמא")
            SismaShguyaIndex = 1
            txtSisma.Focus()
            Exit Sub

        Else 'בדיקה האם מספר שנבחר לסיסמא אינו כפול
            con.Open()  'תבאו לי את טבלת עובד
            ' Only this check's table is cleared: ds also holds OvdimList, which the grid shows.
            If ds.Tables.Contains("BdokSismaLoOtoOved") Then ds.Tables("BdokSismaLoOtoOved").Clear()
            ' The current employee is excluded, so saving an unchanged own code passes.
            sql = "SELECT * FROM tblOvdim WHERE (Sisma = ?) AND (OvedId <> " & OvedIdUserChoose & ")"
            da = New OleDbDataAdapter(sql, con)
            da.SelectCommand.Parameters.AddWithValue("@Sisma", txtSisma.Text)
            da.Fill(ds, "BdokSismaLoOtoOved")
            MaxRows = ds.Tables("BdokSismaLoOtoOved").Rows.Count  'סופרים את כמות השורות במאגר הנתונים לפי מגבלת המשתמש
            If MaxRows = 1 Then 'אם קיימת סיסמא רשום למשתמש
                MsgBox("נא בחר סיסמא אחרת, מאחר וסיסמא זו כבר קיימת עבור עובד אחר", vbCritical + vbMsgBoxRight, "סיסמא קיימת")
                SismaShguyaIndex = 1

            End If
            con.Close()
        End If
    End Sub
#End Region 'בקרת כפיל סיסמא

    Private Sub btnSave_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        ' btnBlue and btnGreen stay hidden and only hold the images swapped in on hover.
        btnSave.BackgroundImage = btnBlue.BackgroundImage
        btnSave.Cursor = Cursors.Default
    End Sub

    Private Sub btnSave_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSave.MouseMove
        btnSave.BackgroundImage = btnGreen.BackgroundImage
        btnSave.Cursor = Cursors.Hand
    End Sub

    'UpdateBtn
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If DemoActive = True Then
            MsgBox(HodaatDemo, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "תקופת נסיון הסתיימה") 'מצב ניסיון
        Else

            BdokKfilutSismaLoOtoOved()
            If SismaShguyaIndex = 1 Then Exit Sub
            txtSacharShaa_LostFocus(sender, e)
            If ShgiatSacharOvedIndex = 1 Then Exit Sub
            txtBasisYomi_LostFocus(sender, e)
            If ShgiatBasisYomiIndex = 1 Then Exit Sub
            If String.IsNullOrEmpty(txtLname.Text) Then 'בקרה אם הוכנס שם משפחה לפני טעינת הרשומה
                MsgBox("יש להקליד שם משפחה - שדה חובה", MsgBoxStyle.Critical, "שגיאה")
                txtLname.Focus()
                Exit Sub

            Else
                con.Open()
                sqlUC = "SELECT * FROM tblOvdim WHERE OvedId = " & OvedIdUserChoose
                daUC = New OleDbDataAdapter(sqlUC, con)
                ' Rows(0) expects the chosen OvedId to match a row. An employee has to be selected
                ' in the grid before updating.
                daUC.Fill(dsUC, "Idkun")

                Dim cbUC As OleDbCommandBuilder
                cbUC = New OleDbCommandBuilder(daUC)
                dsUC.Tables("Idkun").Rows(0)("Fname") = txtFname.Text 'עדכון טבלת עובד בהיבט שם פרטי
                dsUC.Tables("Idkun").Rows(0)("Lname") = txtLname.Text 'עדכון טבלת עובד בהיבט שם משפחה
                dsUC.Tables("Idkun").Rows(0)("Address") = txtAddress.Text 'עדכון טבלת עובד בהיבט כתובת
                dsUC.Tables("Idkun").Rows(0)("City") = txtCity.Text 'עדכון טבלת עובד בהיבט עיר
                dsUC.Tables("Idkun").Rows(0)("Zip") = txtZip.Text 'עדכון טבלת עובד בהיבט מיקוד
                dsUC.Tables("Idkun").Rows(0)("Matzav") = cmbMatzav.Text 'עדכון טבלת עובד בהיבט  מצב משפחתי
                dsUC.Tables("Idkun").Rows(0)("Paeil") = cmbPaeil.Text 'עדכון טבלת עובד בהיבט פעיל
                dsUC.Tables("Idkun").Rows(0)("Zachar") = cmbZachar.Text 'עדכון טבלת עובד בהיבט  מין
                dsUC.Tables("Idkun").Rows(0)("Bdate") = txtBdate.Value.Date 'עדכון טבלת עובד בהיבט ת.לידה לועזי
                dsUC.Tables("Idkun").Rows(0)("HebrewBdate") = txtHebrewBdate.Text 'עדכון טבלת עובד בהיבט   ת.לידה עברי
                dsUC.Tables("Idkun").Rows(0)("Zehut") = txtZehut.Text 'עדכון טבלת עובד בהיבט  תעודת זהות
                dsUC.Tables("Idkun").Rows(0)("Yeladim") = txtYeladim.Text 'עדכון טבלת עובד בהיבט מס' ילדים
                dsUC.Tables("Idkun").Rows(0)("Tel") = txtTel.Text 'עדכון טבלת עובד בהיבט טלפון בית
                dsUC.Tables("Idkun").Rows(0)("Pel") = txtPel.Text 'עדכון טבלת עובד בהיבט טלפון נייד
                dsUC.Tables("Idkun").Rows(0)("BankName") = txtBankName.Text 'עדכון טבלת עובד בהיבט שם בנק
                dsUC.Tables("Idkun").Rows(0)("BankNum") = txtBankNum.Text 'עדכון טבלת עובד בהיבט מס' בנק
                dsUC.Tables("Idkun").Rows(0)("SnifNum") = txtSnifNum.Text 'עדכון טבלת עובד בהיבט  מס' סניף
                dsUC.Tables("Idkun").Rows(0)("CheshbonNum") = txtCheshbonNum.Text 'עדכון טבלת עובד בהיבט  מס' חשבון
                dsUC.Tables("Idkun").Rows(0)("SacharShaa") = txtSacharShaa.Text 'עדכון טבלת עובד בהיבט  שכר עובד לשעה
                dsUC.Tables("Idkun").Rows(0)("BasisYomi") = txtBasisYomi.Text 'עדכון טבלת עובד בהיבט שעות בסיס יומיות
                dsUC.Tables("Idkun").Rows(0)("Sisma") = txtSisma.Text 'עדכון טבלת עובד בהיבט סיסמא
                dsUC.Tables("Idkun").Rows(0)("Email") = txtEmail.Text 'עדכון טבלת עובד בהיבט מייל
                dsUC.Tables("Idkun").Rows(0)("Remark") = txtRemark.Text 'עדכון טבלת עובד בהיבט הערות


                DestinationFile = App_Path() & "/Pics/" & ShemKovetzChadash ' קובע לאן תיעתק הקובץ - תיקייה קבועה
                ' The picture is copied only when a new file was picked that differs from the
                ' loaded name. Otherwise the OvedPic column is left as it was and no file is
                ' copied.
                If ShemKovetzChadash <> "NoPic.jpg" And ShemKovetzChadash <> ShemKovetzLifneyIdkun Then
                    CopyFile(SourceFile, DestinationFile)
                    dsUC.Tables("Idkun").Rows(0)("OvedPic") = ShemKovetzChadash
                End If
                daUC.Update(dsUC, "Idkun")

                MsgBox("הפרטים עודכנו בהצלחה", MsgBoxStyle.Information, "עדכון פרטים") 'מאשר ביצוע עדכון
                On Error Resume Next
                ds.Clear()
                ' The list is refilled after an update so the grid shows the changed values.
                sql = "SELECT OvedId,Lname,Fname,Zachar,Bdate,Pel,SacharShaa,BasisYomi,Sisma FROM tblOvdim ORDER BY Lname" 'מבקש שדות מסוימים מטבלת עובד שיוצגו בדאטה גריד
                da = New OleDbDataAdapter(sql, con)
                da.Fill(ds, "OvdimList")

                con.Close()
            End If
        End If

    End Sub

    Private Sub btnUpdate_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseLeave
        btnUpdate.BackgroundImage = btnBlue.BackgroundImage
        btnUpdate.Cursor = Cursors.Default
    End Sub

    Private Sub btnUpdate_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUpdate.MouseMove
        btnUpdate.BackgroundImage = btnGreen.BackgroundImage
        btnUpdate.Cursor = Cursors.Hand
    End Sub

    Private Sub frmOvdim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtBdate.CustomFormat = "dd/MM/yyyy" 'מעצב את מקטע התאריך הלועזי
        con.ConnectionString = DbProvider & DbSource 'מגדיר את החיבור למאגר הנתונים
        con.Open()
        On Error Resume Next
        ds.Clear()
        sql = "SELECT OvedId,Lname,Fname,Zachar,Bdate,Pel,SacharShaa,BasisYomi,Sisma FROM tblOvdim ORDER BY Lname" 'מבקש שדות מסוימים מטבלת עובד שיוצגו בדאטה גריד
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "OvdimList")

        With dtgOvdimList
            .DataSource = ds.Tables("OvdimList")
            ' The column indexes follow the field order of the SELECT above. Column 0 must stay
            ' OvedId because CellEnter reads the id from it.
            .Columns(0).HeaderText = "קוד עובד" 'מעצב את עמודת הבסיס עובד
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "שם משפחה"
            .Columns(1).Width = 100
            .Columns(1).ReadOnly = True
            .Columns(2).HeaderText = "שם פרטי"
            .Columns(2).Width = 80
            .Columns(2).ReadOnly = True
            .Columns(3).HeaderText = "מין"
            .Columns(3).Width = 30
            .Columns(3).ReadOnly = True
            .Columns(4).HeaderText = "ת.לידה"
            .Columns(4).Width = 70
            .Columns(4).ReadOnly = False
            .Columns(5).HeaderText = "נייד"
            .Columns(5).Width = 80
            .Columns(5).ReadOnly = False
            .Columns(6).HeaderText = "שכר לשעה"
            .Columns(6).Width = 50
            .Columns(6).ReadOnly = False
            .Columns(6).DefaultCellStyle.Format = "n2"
            .Columns(7).HeaderText = "בסיס יומי"
            .Columns(7).Width = 50
            .Columns(7).ReadOnly = False
            .Columns(8).HeaderText = "סיסמא"
            .Columns(8).Width = 50
            .Columns(8).ReadOnly = False

        End With

        MaxRows = ds.Tables("OvdimList").Rows.Count  'סופרים את כמות השורות במאגר הנתונים לפי מגבלת המשתמש


        con.Close()
    End Sub

    'DelBtn
    Private Sub btnDeleteOved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteOved.Click
        If DemoActive = True Then
            MsgBox(HodaatDemo, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "תקופת נסיון הסתיימה") 'מצב ניסיון
        Else

            Dim MsgReturnValue As Long
            con.Open()
            ds.Clear()
            sql = "SELECT * FROM tblOvdim"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "CheckBforeDelete")
            MaxRows = ds.Tables("CheckBforeDelete").Rows.Count  'סופרים את כמות השורות במאגר הנתונים לפי מגבלת המשתמש

            ' Deleting is refused while the table holds a single row, so at least one employee
            ' always remains.
            If MaxRows = 1 Then 'אם נשאר עובד אחד בלבד
                MsgBox("לא ניתן לבצע מחיקה זו" & vbCrLf & "יש להוסיף עובד חדש, ולאחר מכן למחוק את העובד הקיים", vbCritical + vbMsgBoxRight, "שגיאה")

            Else

                MsgReturnValue = MsgBox("אזהרה" & vbCrLf & vbCrLf & "פעולה זו תבצע מחיקה של :" & vbCrLf & txtFname.Text & " " & txtLname.Text & vbCrLf & vbCrLf & "ממסד הנתונים" & vbCrLf & vbCrLf & "האם לבצע את הפעולה", vbCritical + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "מחיקה")

                If MsgReturnValue = vbYes Then 'אם אישר חלון מחיקה


                    ds.Clear()
                    ' Filling an adapter whose command is a DELETE runs the statement. No rows
                    ' come back into ds.
                    sql = "DELETE FROM tblOvdim WHERE OvedId = " & OvedIdUserChoose 'מוחק את השורה בטבלת העובדים
                    da = New OleDbDataAdapter(sql, con)
                    da.Fill(ds, "MechakOved")

                    ds.Clear()
                    ' The employee's hours rows are removed as well, right after the employee row.
                    sql = "DELETE FROM tblShaot WHERE OvedId = " & OvedIdUserChoose 'מוחק את השורות בטבלת שעות עובד
                    da = New OleDbDataAdapter(sql, con)
                    da.Fill(ds, "MechakShaotOved")
                    MsgBox("המחיקה בוצעה בהצלחה", vbInformation, "מחיקה")
                Else
                    MsgBox("פעולת מחיקת העובד בוטלה", vbExclamation + vbOKOnly, "ביטול מחיקה")

                End If
            End If

            On Error Resume Next
            ds.Clear()
            sql = "SELECT OvedId,Lname,Fname,Zachar,Bdate,Pel,SacharShaa,BasisYomi,Sisma FROM tblOvdim ORDER BY Lname" 'מבקש שדות מסוימים מטבלת עובד שיוצגו בדאטה גריד
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "OvdimList")

            con.Close()
        End If


    End Sub

    Private Sub btnDeleteOved_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteOved.MouseLeave
        btnDeleteOved.BackgroundImage = btnBlue.BackgroundImage
        btnDeleteOved.Cursor = Cursors.Default
    End Sub

    'NewBtn
    Private Sub btnAddNewOved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewOved.Click
        NakeSadot()
        btnAddNewOved.Visible = False
        btnDeleteOved.Visible = False
        btnUpdate.Visible = False
        ' The grid is disabled while adding, so entering a cell cannot load another employee over
        ' the new entries.
        dtgOvdimList.Enabled = False
        btnSave.Visible = True
        txtFname.Focus()
    End Sub

    Private Sub NakeSadot()
        txtFname.Text = ""
        txtLname.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        txtZip.Text = "00000"
        cmbMatzav.Text = "רווק"
        cmbPaeil.Text = "כן"
        cmbZachar.Text = "זכר"
        ' Changing the picker raises ValueChanged, which rewrites the Hebrew date box.
        txtBdate.Text = Today.Date
        txtZehut.Text = "0-0000000-0"
        txtYeladim.Text = "0"
        txtTel.Text = "00-0000000"
        txtPel.Text = "000-0000000"
        txtBankName.Text = ""
        txtBankNum.Text = "00"
        txtSnifNum.Text = "000"
        txtCheshbonNum.Text = "0"
        txtSacharShaa.Text = "0.00"
        txtBasisYomi.Text = "0"
        txtSisma.Text = "0000"
        txtEmail.Text = ""
        txtRemark.Text = "ללא הערות"
        imgOvedPic.Load(App_Path() & "/pics/NoPic.jpg")
        imgOvedPic.SizeMode = PictureBoxSizeMode.Zoom
        ' NoPic.jpg marks a new record that has no picture of its own yet.
        ShemKovetzChadash = "NoPic.jpg"
    End Sub

    Private Sub btnAddNewOved_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewOved.MouseLeave
        btnAddNewOved.BackgroundImage = btnBlue.BackgroundImage
        btnAddNewOved.Cursor = Cursors.Default
    End Sub

    Private Sub btnAddNewOved_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAddNewOved.MouseMove
        btnAddNewOved.BackgroundImage = btnGreen.BackgroundImage
        btnAddNewOved.Cursor = Cursors.Hand
    End Sub

    Private Sub btnDeleteOved_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDeleteOved.MouseMove
        btnDeleteOved.BackgroundImage = btnGreen.BackgroundImage
        btnDeleteOved.Cursor = Cursors.Hand
    End Sub

    'Bitul btn
    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", vbInformation + vbMsgBoxRtlReading, "ביטול")
        btnAddNewOved.Visible = True
        btnDeleteOved.Visible = True
        btnUpdate.Visible = True
        dtgOvdimList.Enabled = True
        btnSave.Visible = False
        Close() 'סוגר את המדור
    End Sub

    Private Sub btnBitul_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.MouseLeave
        btnBitul.BackgroundImage = btnBlue.BackgroundImage
        btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBitul.MouseMove
        btnBitul.BackgroundImage = btnGreen.BackgroundImage
        btnBitul.Cursor = Cursors.Hand
    End Sub

    Private Sub txtBdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBdate.ValueChanged
        Dim Mydate As Date
        ' The picker's value, not its dd/MM/yyyy text, which the culture may read month first.
        Mydate = txtBdate.Value
        Yom = DatePart(DateInterval.Day, Mydate) 'מס' ליום
        Chodesh = DatePart(DateInterval.Month, Mydate) 'מס' לחודש
        Shana = DatePart(DateInterval.Year, Mydate) 'מס' לשנה
        HafochLoazi()
    End Sub
    Public Sub HafochLoazi()
        Dim lzwArr() As Integer
        ' The date is rebuilt from the Yom, Chodesh and Shana fields, so ValueChanged must set
        ' them first. The time of day is dropped.
        Dim dtl As Date = New Date(Shana, Chodesh, Yom) 'מגדיר את הפרמטרים
        lzwArr = LoaziToHeb(dtl)  'המרה לעברי
        Dim stArr1 = lzwArr(2).ToString  'מכניס את מקום יום במערך התאריך
        Select Case stArr1 'מיושר את הימים בכתיב עברי
            Case 1
                Ivri = "א"
            Case 2
                Ivri = "ב"
            Case 3
                Ivri = "ג"
            Case 4
                Ivri = "ד"
            Case 5
                Ivri = "ה"
            Case 6
                Ivri = "ו"
            Case 7
                Ivri = "ז"
            Case 8
                Ivri = "ח"
            Case 9
                Ivri = "ט"
            Case 10
                Ivri = "י"
            Case 11
                Ivri = "יא"
            Case 12
                Ivri = "יב"
            Case 13
                Ivri = "יג"
            Case 14
                Ivri = "יד"
            Case 15
                Ivri = "טו"
            Case 16
                Ivri = "טז"
            Case 17
                Ivri = "יז"
            Case 18
                Ivri = "יח"
            Case 19
                Ivri = "יט"
            Case 20
                Ivri = "כ"
            Case 21
                Ivri = "כא"
            Case 22
                Ivri = "כב"
            Case 23
                Ivri = "כג"
            Case 24
                Ivri = "כד"
            Case 25
                Ivri = "כה"
            Case 26
                Ivri = "כו"
            Case 27
                Ivri = "כז"
            Case 28
                Ivri = "כח"
            Case 29
                Ivri = "כט"
            Case 30
                Ivri = "ל"
            Case 31
                Ivri = "לא"
        End Select
        Dim stArr2 = lzwArr(1).ToString 'מכניס את מקום חודש במערך התאריך
        ' A leap year has 13 months: 6 is Adar I, 7 Adar II, and Nisan to Elul are 8 to 13.
        Dim Meuberet As Boolean = New HebrewCalendar().IsLeapYear(lzwArr(0))
        If Meuberet And lzwArr(1) > 6 Then stArr2 = (lzwArr(1) - 1).ToString
        Select Case stArr2 'מיושר את החודשים בכתיב עברי
            Case 1
                Ivri = Ivri & " בתשרי"
            Case 2
                Ivri = Ivri & " בחשון"
            Case 3
                Ivri = Ivri & " בכסלו"
            Case 4
                Ivri = Ivri & " בטבת"
            Case 5
                Ivri = Ivri & " בשבט"
            Case 6
                Ivri = Ivri & " באדר"
            Case 7
                Ivri = Ivri & " בניסן"
            Case 8
                Ivri = Ivri & " באייר"
            Case 9
                Ivri = Ivri & " בסיון"
            Case 10
                Ivri = Ivri & " בתמוז"
            Case 11
                Ivri = Ivri & " באב"
            Case 12
                Ivri = Ivri & " באלול"


        End Select
        If Meuberet And lzwArr(1) = 6 Then Ivri = Ivri & " א"
        If Meuberet And lzwArr(1) = 7 Then Ivri = Ivri & " ב"
        ' The day is shown in Hebrew letters and the year stays a number. For example, day 15,
        ' month 7 and year N give "טו בניסן שנת N".
        txtHebrewBdate.Text = Ivri & " שנת " & lzwArr(0).ToString
    End Sub
    Private Sub btnOvedPicLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOvedPicLoad.Click
        Ofd.Title = "בחר תמונת עובד"
        Ofd.Filter = "jpeg(*.jpg)|*.jpg|bmp(*.bmp)|*.bmp|gif(*.gif)|*.gif"
        ' A cancel would leave an earlier pick's name in the reused dialog, so it is cleared.
        If Ofd.ShowDialog() <> DialogResult.OK Then Ofd.FileName = ""
        ShemTmuna = Ofd.FileName  'שם הקובץ בהשמת תמונת עובד
        ' An empty file name means no picture was chosen, and the previous picture settings stay.
        If String.IsNullOrEmpty(ShemTmuna) Then
            MsgBox("לא נבחרה תמונת עובד", MsgBoxStyle.Exclamation, "ביטול פעולה")
        Else

            SourceFile = ShemTmuna


            ShaaNow = Format(Now, "hh-mm-ss") 'מוציא את הזמן הנוכחי
            ' Only the last three characters are taken as the extension. This matches the
            ' three-letter types offered by the filter above.
            KovetzExtension = Mid(SourceFile, Len(SourceFile) - 2, 3)  'לוקח את השלש אותיות האחרונות שמצביעות על סיומת
            ' The name is built from year, month and day without zero padding, then the 12-hour
            ' time. For example, year YYYY, month 3, day 5 at 02:07:09 with a jpg source gives
            ' picovedYYYY3502-07-09.jpg. Because hh is the 12-hour clock, 02 and 14 o'clock give
            ' the same text.
            ShemKovetzChadash = "picoved" & "" & DatePart("yyyy", Now) & "" & DatePart("m", Now) & "" & DatePart("d", Now) & "" & ShaaNow & "." & KovetzExtension


            ShemTmuna = ShemKovetzChadash  'מצביע על השם החדש של התמונה
            imgOvedPic.Load(SourceFile) 'ממקם את התמונה
            imgOvedPic.SizeMode = PictureBoxSizeMode.Zoom 'מתאים את התמונה ל-imgOvedPic
            txtOvedPic.Text = ShemKovetzChadash
        End If
    End Sub

    'פונקציית העתקת קובץ
    Public Sub CopyFile(ByVal SourceFile As String, ByVal DestFile As String)
        ' Dir returns an empty string when the source file does not exist.
        If Dir(SourceFile) = "" Then 'If source file does not exist.
            MsgBox(Chr(34) & SourceFile & Chr(34) & " is not valid file name.")
        Else 'Copy file.
            ' A last argument of 0 lets CopyFileA overwrite an existing destination file.
            Dim bInt As Integer = apiCopyFile(SourceFile, DestFile, 0)
            ' CopyFileA answers 0 when the copy failed.
            If bInt = 0 Then MsgBox(Chr(34) & SourceFile & Chr(34) & " could not be copied to " & Chr(34) & DestFile & Chr(34) & ".")

        End If
    End Sub

    Private Sub txtSacharShaa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSacharShaa.LostFocus
        ShgiatSacharOvedIndex = 0
        Dim SacharShaa As Double
        If IsNumeric(txtSacharShaa.Text) Then SacharShaa = CDbl(txtSacharShaa.Text)
        ' SacharShaa stays 0 when the text is not numeric, so such text fails through the <= 0 test.
        ' The accepted wage is above 0 and at most 9999.
        If Len(txtSacharShaa.Text) = 0 Or SacharShaa <= 0 Or SacharShaa > 9999 Then 'בקרה על איכות שכר לשעה לעובד
            MsgBox("חובה לקבוע שכר לשעה עבור העובד", vbCritical + vbMsgBoxRight, "שגיאת שכר עובד")
            ShgiatSacharOvedIndex = 1
            txtSacharShaa.Focus()

            Exit Sub
        End If
    End Sub

    Private Sub txtSacharShaa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSacharShaa.TextChanged

    End Sub

    Private Sub txtBasisYomi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBasisYomi.LostFocus
        ShgiatBasisYomiIndex = 0
        Dim BasisY As Double
        If IsNumeric(txtBasisYomi.Text) Then BasisY = CDbl(txtBasisYomi.Text)
        ' The accepted base is above 0 and below 12, so 12 itself is rejected. Non-numeric text
        ' leaves BasisY at 0 and fails.
        If Len(txtBasisYomi.Text) = 0 Or BasisY <= 0 Or BasisY >= 12 Then 'בקרה על איכות בסיס יומי לעובד
            MsgBox("חובה לקבוע בסיס יומי של מינימום שעות עבודה ליום עבור העובד", vbCritical + vbMsgBoxRight, "שגיאת בסיס יומי")
            ShgiatBasisYomiIndex = 1
            txtBasisYomi.Focus()

            Exit Sub
        End If
    End Sub

    Private Sub txtBasisYomi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBasisYomi.TextChanged

    End Sub

    Private Sub dtgOvdimList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgOvdimList.CellContentClick
    End Sub

    Private Sub dtgOvdimList_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgOvdimList.CellEnter
        'לוקח מקום בתא שבו נמצא המשתמש בדאטה גריד וויו
        Dim IndxRowNow As Integer
        IndxRowNow = dtgOvdimList.CurrentRow.Index ' מוצא לאיזה שורה הוא נמצא בהתאם למיקום המצביע
        Dim IndxColNow As Integer
        IndxColNow = 0 ' עמודה 0 מכילה את קוד העובד
        ' Column 0 is the hidden OvedId column, so this id is what the update, delete and
        ' duplicate-code checks act on. It changes whenever any grid cell is entered.
        OvedIdUserChoose = dtgOvdimList.Item(IndxColNow, IndxRowNow).Value.ToString ' מגדיר את המשתנה על-פי ההחזרה לפעולה
        HatzegPirteyOved() 'מפעיל הליך של הצגת פרטי העובד הנבחר
    End Sub

    Private Sub HatzegPirteyOved()
        'בוחר את כל הטבלה של עובדים בתנאי שקוד העובד שווה למיקומו של המצביע
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        dsUC.Clear()
        sqlUC = "SELECT * FROM tblOvdim WHERE OvedId = " & OvedIdUserChoose
        daUC = New OleDbDataAdapter(sqlUC, con)
        daUC.Fill(dsUC, "Oved")

        txtFname.Text = dsUC.Tables("Oved").Rows(0)("Fname") 'שם פרטי
        txtLname.Text = dsUC.Tables("Oved").Rows(0)("Lname") 'שם משפחה
        txtAddress.Text = dsUC.Tables("Oved").Rows(0)("Address").ToString 'כתובת
        txtCity.Text = dsUC.Tables("Oved").Rows(0)("City") 'עיר
        txtZip.Text = dsUC.Tables("Oved").Rows(0)("Zip") 'מיקוד
        cmbMatzav.Text = dsUC.Tables("Oved").Rows(0)("Matzav") 'מצב משפחתי
        cmbPaeil.Text = dsUC.Tables("Oved").Rows(0)("Paeil") 'פעיל
        cmbZachar.Text = dsUC.Tables("Oved").Rows(0)("Zachar") 'מין
        txtBdate.Text = dsUC.Tables("Oved").Rows(0)("Bdate") 'ת.לידה לועזי
        txtZehut.Text = dsUC.Tables("Oved").Rows(0)("Zehut") 'תעודת זהות
        txtYeladim.Text = dsUC.Tables("Oved").Rows(0)("Yeladim") 'מספר ילדים
        txtTel.Text = dsUC.Tables("Oved").Rows(0)("Tel") 'טלפון בית
        txtPel.Text = dsUC.Tables("Oved").Rows(0)("Pel") 'טלפון נייד
        txtBankName.Text = dsUC.Tables("Oved").Rows(0)("BankName") 'שם בנק
        txtBankNum.Text = dsUC.Tables("Oved").Rows(0)("BankNum") 'מס' בנק
        txtSnifNum.Text = dsUC.Tables("Oved").Rows(0)("SnifNum") 'מס' סניף
        txtCheshbonNum.Text = dsUC.Tables("Oved").Rows(0)("CheshbonNum") 'מס' חשבון
        txtSacharShaa.Text = dsUC.Tables("Oved").Rows(0)("SacharShaa") 'שכר שעה
        txtBasisYomi.Text = dsUC.Tables("Oved").Rows(0)("BasisYomi") 'בסיס יומי
        txtSisma.Text = dsUC.Tables("Oved").Rows(0)("Sisma") 'סיסמא
        txtEmail.Text = dsUC.Tables("Oved").Rows(0)("Email") 'כתובת מייל
        txtRemark.Text = dsUC.Tables("Oved").Rows(0)("Remark") 'טקסט הערות
        txtOvedPic.Text = dsUC.Tables("Oved").Rows(0)("OvedPic") 'שם של קובץ התמונה
        ShemKovetzLifneyIdkun = txtOvedPic.Text
        ' Both names start equal to the stored one, so an update sees no picture change until a
        ' new file is picked.
        ShemKovetzChadash = txtOvedPic.Text
        LoadOvedPic(imgOvedPic, App_Path() & "/pics/" & txtOvedPic.Text)  'מכניס תמונה כאשר הטקסטבוקס מעודכן
        imgOvedPic.SizeMode = PictureBoxSizeMode.Zoom 'מתאים את התמונה ל-imgOvedPic
        MaxRowsUC = dsUC.Tables("Oved").Rows.Count  'סופרים את כמות השורות במאגר הנתונים לפי מגבלת המשתמש
        incDecUC = 0
        con.Close()
    End Sub

    Private Sub btnSendEmailToOved_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendEmailToOved.Click
        ' The flag is set before the email form opens, so it is already in place when that form
        ' loads.
        EmailIndicator = EmailFromOvdimEnum.OvdimForm
        frmEmail.ShowDialog()
    End Sub
End Class
