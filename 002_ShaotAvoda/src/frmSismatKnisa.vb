Imports System.Data.OleDb

''' <summary>
''' Controls entry to the main form using the tblUser table, read through OleDb. On load, an empty
''' table runs a batch script and seeds a Demo row valid for 30 days; a first row whose PasValid
''' still holds the seeded value opens the main form at once with a warning. Otherwise a password
''' typed and confirmed by button or Enter opens the main form only if some tblUser row has that
''' PasValid. Each handler opens the shared connection and clears the shared DataSet before filling
''' it.
''' </summary>
Public Class frmSismatKnisa
#Region "Variables"
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    ''' <summary>
    ''' Row count of the most recent fill, reused by both handlers to choose their branch.
    ''' </summary>
    Dim MaxRows As Integer
#End Region

    Private Sub frmSismatKnisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNewSisma.Text = ""
        txtNewSisma.Focus()

        con.ConnectionString = DbProvider & DbSource

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblUser"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "FirstEntry")
        MaxRows = ds.Tables("FirstEntry").Rows.Count
        If MaxRows < 1 Then
            ' Attaching the builder to da lets the later Update generate an INSERT from the SELECT
            ' * query.
            Dim cb As New OleDbCommandBuilder(da)
            Dim strPath As String = App_Path() & "\ReportInstaller.bat"
            Shell(strPath, AppWinStyle.MinimizedFocus)
            Dim newModoulUser As DataRow
            newModoulUser = ds.Tables("FirstEntry").NewRow()
            With newModoulUser
                .Item("RegNum") = "2.02"
                .Item("ModoulType") = "Demo"
                .Item("RegStartDate") = Today.Date
                ' Trial window: seeded on the 1st, RegEndDate is the 31st.
                .Item("RegEndDate") = Today.AddDays(30)
                .Item("PasValid") = "1234"
            End With
            ds.Tables("FirstEntry").Rows.Add(newModoulUser)
            da.Update(ds, "FirstEntry")
            UserType = "Demo"
            con.Close()

            Call frmMain.Show()
            Me.Close()
        Else
            ' Only the first row is read, and UserType is set before the password test, so it
            ' holds whichever way the form exits.
            UserType = ds.Tables("FirstEntry").Rows(0).Item("ModoulType")
            If ds.Tables("FirstEntry").Rows(0).Item("PasValid") = "1234" Then
                MsgBox("עדיין לא הוגדרה סיסמת כניסה לתוכנה. כדי להימנע מפריצה לתוכנה, אנא צרו סיסמא חדשה", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading, "לא הוגדרה סיסמא")
                con.Close()
                Call frmMain.Show()
                Me.Close()
            End If
        End If
        con.Close()
    End Sub

    Private Sub btnSaveNewSisma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNewSisma.Click
        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblUser WHERE PasValid = ?"
        da = New OleDbDataAdapter(sql, con)
        ' OleDb binds positional ? markers in order, so the parameter's name plays no part.
        da.SelectCommand.Parameters.AddWithValue("?", txtNewSisma.Text)
        da.Fill(ds, "Sisma")
        MaxRows = ds.Tables("Sisma").Rows.Count
        If MaxRows < 1 Then
            MsgBox("סיסמא שגויה. נסה שוב", MsgBoxStyle.Critical, "שגיאה")
            txtNewSisma.Text = ""
            txtNewSisma.Focus()
            con.Close()
            Exit Sub
        End If
        Call frmMain.Show()
        con.Close()
        Me.Close()
    End Sub

    Private Sub txtNewSisma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewSisma.KeyPress
        ' Enter reuses the button handler, passing the text box as sender.
        If (e.KeyChar = Chr(Keys.Enter)) Then
            Call btnSaveNewSisma_Click(sender, e)
        End If
    End Sub
End Class
