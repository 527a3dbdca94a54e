Imports System.Data.OleDb

''' <summary>
''' The business details: the first row of tblBus, which both main windows show.
''' </summary>
Public Class frmBus
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String

    ''' <summary>
    ''' Reads the first row of tblBus into the text boxes and closes the connection again; btnSave
    ''' reopens this same con, which da keeps as its select connection.
    ''' </summary>
    Private Sub frmBus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        con.Open()
        ' Fill appends rows to a table that already exists in ds, so clearing first keeps Rows(0)
        ' the row just read if this form loads again.
        ds.Clear()
        sql = "SELECT * FROM tblBus"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "PirteyEsek")

        ' An empty tblBus makes Rows(0) throw, and a null field throws when it is assigned to
        ' Text, so the form needs one row with every one of these fields filled.
        With ds.Tables("PirteyEsek").Rows(0)
            txtShem.Text = .Item("Shem")
            txtKtovet.Text = .Item("Ktovet")
            txtEir.Text = .Item("Eir")
            txtMikud.Text = .Item("Mikud")
            txtTel.Text = .Item("Tel")
            txtFax.Text = .Item("Fax")
            txtEmail.Text = .Item("Email")
            txtLogo.Text = .Item("Logo")
        End With
        con.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        con.Open()
        ' The command builder generates the UPDATE from the SELECT * of Load, and da.Update uses it.
        Dim cb As New OleDbCommandBuilder(da)
        ' Writing the boxes back marks Rows(0) as changed, and that changed row is what da.Update
        ' sends to the database through the command builder made above.
        With ds.Tables("PirteyEsek").Rows(0)
            .Item("Shem") = txtShem.Text
            .Item("Ktovet") = txtKtovet.Text
            .Item("Eir") = txtEir.Text
            .Item("Mikud") = txtMikud.Text
            .Item("Tel") = txtTel.Text
            .Item("Fax") = txtFax.Text
            .Item("Email") = txtEmail.Text
            .Item("Logo") = txtLogo.Text
        End With
        da.Update(ds, "PirteyEsek")
        con.Close()

        MsgBox("פרטי העסק עודכנו בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "פרטי העסק")
        Close()
    End Sub

    Private Sub btnBitul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        Close()
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        ' btnBlue and btnGreen stay hidden and only hold the images swapped in on hover.
        btnSave.BackgroundImage = btnBlue.BackgroundImage
        btnSave.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' MouseMove runs on every move over the button, so the green image and hand cursor are set
    ''' again each time; MouseLeave puts back the blue image and default cursor.
    ''' </summary>
    Private Sub btnSave_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSave.MouseMove
        btnSave.BackgroundImage = btnGreen.BackgroundImage
        btnSave.Cursor = Cursors.Hand
    End Sub

    Private Sub btnBitul_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBitul.MouseLeave
        btnBitul.BackgroundImage = btnBlue.BackgroundImage
        btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBitul.MouseMove
        btnBitul.BackgroundImage = btnGreen.BackgroundImage
        btnBitul.Cursor = Cursors.Hand
    End Sub
End Class
