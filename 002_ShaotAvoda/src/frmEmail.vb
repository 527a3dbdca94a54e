' Composes and sends an email over SMTP from a dialog. On load it clears the fields, then uses the
' shared EmailIndicator value to prefill them: either from the current text boxes on frmOvdim, or
' with a support template that names frmMain.lblShem. The send handler splits the recipient box on
' commas and appends a footer giving frmMain.lblEmail as the reply address, then sends with
' SmtpClient. EmailIndicator must therefore be set before this form loads.
Imports System.Net.Mail

Public Class frmEmail

    Private Sub frmEmail_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The fields are cleared first, so a value of EmailIndicator that matches neither case
        ' opens an empty dialog.
        Me.txtTo.Text = ""
        Me.txtSubject.Text = ""
        Me.txtMessage.Text = ""
        Select Case EmailIndicator
            Case EmailFromOvdimEnum.OvdimForm
                Me.Text = "שליחת אי-מייל לעובדים"
                ' This reads the default instance of frmOvdim, so the values come from whatever
                ' that form currently shows.
                Me.txtTo.Text = frmOvdim.txtEmail.Text
                Me.txtSubject.Text = "הודעה לעובד " + frmOvdim.txtFname.Text + " " + frmOvdim.txtLname.Text
                Me.txtMessage.Focus()
            Case EmailFromOvdimEnum.Help
                Me.Text = "שליחת אי-מייל לבקשת עזרה"
                Me.txtTo.Text = "support@helpdesk.example"
                Me.txtSubject.Text = "פנייה דרך " + frmMain.lblShem.Text
                Dim strMesg As String = "לכבוד: התוכנה לניהול שעות עבודה" & vbCrLf
                strMesg += vbCrLf
                strMesg += "הודעה זו מופנית אליכם" & vbCrLf
                strMesg += "דרך התוכנה לניהול שעות עבודה" & vbCrLf
                strMesg += "על ידי " & frmMain.lblShem.Text & vbCrLf
                strMesg += vbCrLf
                strMesg += "להלן, פרטי הפנייה" & vbCrLf
                strMesg += vbCrLf
                strMesg += ".....  הקלד כאן את הודעתך ולחץ שלח ....." & vbCrLf
                strMesg += ""
                Me.txtMessage.Text = strMesg
                Me.txtMessage.Focus()
        End Select
    End Sub

    Private Sub btnBitul_Click(sender As System.Object, e As System.EventArgs) Handles btnBitul.Click
        ' Cancelling sends nothing; the user is told so and the dialog closes.
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        Me.Close()
    End Sub

    ''' <summary>
    ''' This pairs with MouseMove: hovering shows the green image and a hand cursor, and leaving
    ''' restores the blue image and the default cursor.
    ''' </summary>
    Private Sub btnBitul_MouseLeave(sender As Object, e As System.EventArgs) Handles btnBitul.MouseLeave
        Me.btnBitul.BackgroundImage = frmBus.btnBlue.BackgroundImage
        Me.btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnBitul.MouseMove
        Me.btnBitul.BackgroundImage = frmBus.btnGreen.BackgroundImage
        Me.btnBitul.Cursor = Cursors.Hand
    End Sub

    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click
        ' Only an empty box is rejected here; malformed addresses get past this check and fail
        ' later inside the Try.
        If String.IsNullOrEmpty(Me.txtTo.Text) Then
            MsgBox("יש להוסיף נמען לקבלת דואר אלקטרוני", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Dim msg As New System.Net.Mail.MailMessage
        Dim client As New System.Net.Mail.SmtpClient("smtp.gmail.com")
        Dim myEmail As String = "sender.account@mailbox.example"
        Dim emailAddress = Me.txtTo.Text.Split(New Char() {","c})
        msg.Subject = Me.txtSubject.Text
        Dim i As Byte
        ' UTF8 encoding keeps a Hebrew display name from frmMain.lblShem readable in the
        ' recipient's client.
        msg.From = New System.Net.Mail.MailAddress(myEmail, frmMain.lblShem.Text, System.Text.Encoding.UTF8)
        Dim strMesg As String
        strMesg = Me.txtMessage.Text
        ' The footer is appended after the user's own text, so every sent message carries the
        ' reply address.
        strMesg += vbCrLf
        strMesg += vbCrLf
        strMesg += "הערה חשובה: " & vbCrLf
        strMesg += "הודעה זו נשלחה דרך תוכנת שעות עבודה" & vbCrLf
        strMesg += "לתגובות להודעה זו יש לשלוח לאי-מייל הבא" & vbCrLf
        strMesg += frmMain.lblEmail.Text & vbCrLf
        strMesg += ""
        msg.Body = strMesg
        Try
            ' To.Add throws on an empty or invalid piece, which ends in the failure message below.
            For i = 0 To emailAddress.Length - 1
                msg.To.Add(emailAddress(i))
            Next
            ' SSL, credentials and port must all be set before Send; port 587 with EnableSsl
            ' negotiates TLS on the connection.
            client.EnableSsl = True
            client.Credentials = New System.Net.NetworkCredential(myEmail, "YOUR_SMTP_PASSWORD")
            client.Port = 587
            client.Send(msg)
            Cursor.Current = Cursors.Default
            MsgBox("ההודעה נשלחה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שליחה בוצעה")
            ' The dialog closes only after a successful send, so after a failure the user's text
            ' stays in place for another try.
            Me.Close()
        Catch ex As Exception
            Dim mStr As String
            mStr = ""
            mStr += "התוכנה לא הצליחה לבצע נסיון שליחת דואר" & vbCrLf
            mStr += "יש לבדוק חיבור אינטרנט" & vbCrLf
            mStr += "או בדיקת חסימת חומת האש במערכת ההפעלה" & vbCrLf
            mStr += vbCrLf
            mStr += "התוכנה תמשיך לעבוד כרגיל" & vbCrLf
            mStr += "אך האפשרות של שליחת אי-מיילים לעובדים לא תהיה פעילה" & vbCrLf
            mStr += "עד לפתרון הבעיה"
            MsgBox(mStr, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "נסיון שליחת דואר נכשל")
        End Try
    End Sub

    Private Sub btnSend_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSend.MouseLeave
        ' This uses the same hover swap as the cancel button.
        Me.btnSend.BackgroundImage = frmBus.btnBlue.BackgroundImage
        Me.btnSend.Cursor = Cursors.Default
    End Sub

    Private Sub btnSend_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSend.MouseMove
        Me.btnSend.BackgroundImage = frmBus.btnGreen.BackgroundImage
        Me.btnSend.Cursor = Cursors.Hand
    End Sub

End Class
