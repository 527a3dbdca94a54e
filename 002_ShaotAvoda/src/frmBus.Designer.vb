<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBus))
        Me.txtShem = New System.Windows.Forms.TextBox()
        Me.lblShem = New System.Windows.Forms.Label()
        Me.txtKtovet = New System.Windows.Forms.TextBox()
        Me.lblKtovet = New System.Windows.Forms.Label()
        Me.txtEir = New System.Windows.Forms.TextBox()
        Me.lblEir = New System.Windows.Forms.Label()
        Me.txtMikud = New System.Windows.Forms.TextBox()
        Me.lblMikud = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtLogo = New System.Windows.Forms.TextBox()
        Me.lblLogo = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBitul = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblShem
        '
        Me.lblShem.AutoSize = True
        Me.lblShem.BackColor = System.Drawing.Color.Transparent
        Me.lblShem.Location = New System.Drawing.Point(300, 23)
        Me.lblShem.Name = "lblShem"
        Me.lblShem.Size = New System.Drawing.Size(60, 13)
        Me.lblShem.TabIndex = 100
        Me.lblShem.Text = "שם העסק:"
        '
        'txtShem
        '
        Me.txtShem.Location = New System.Drawing.Point(20, 20)
        Me.txtShem.Name = "txtShem"
        Me.txtShem.Size = New System.Drawing.Size(260, 20)
        Me.txtShem.TabIndex = 1
        '
        'lblKtovet
        '
        Me.lblKtovet.AutoSize = True
        Me.lblKtovet.BackColor = System.Drawing.Color.Transparent
        Me.lblKtovet.Location = New System.Drawing.Point(300, 53)
        Me.lblKtovet.Name = "lblKtovet"
        Me.lblKtovet.Size = New System.Drawing.Size(60, 13)
        Me.lblKtovet.TabIndex = 101
        Me.lblKtovet.Text = "כתובת:"
        '
        'txtKtovet
        '
        Me.txtKtovet.Location = New System.Drawing.Point(20, 50)
        Me.txtKtovet.Name = "txtKtovet"
        Me.txtKtovet.Size = New System.Drawing.Size(260, 20)
        Me.txtKtovet.TabIndex = 2
        '
        'lblEir
        '
        Me.lblEir.AutoSize = True
        Me.lblEir.BackColor = System.Drawing.Color.Transparent
        Me.lblEir.Location = New System.Drawing.Point(300, 83)
        Me.lblEir.Name = "lblEir"
        Me.lblEir.Size = New System.Drawing.Size(60, 13)
        Me.lblEir.TabIndex = 102
        Me.lblEir.Text = "עיר:"
        '
        'txtEir
        '
        Me.txtEir.Location = New System.Drawing.Point(20, 80)
        Me.txtEir.Name = "txtEir"
        Me.txtEir.Size = New System.Drawing.Size(260, 20)
        Me.txtEir.TabIndex = 3
        '
        'lblMikud
        '
        Me.lblMikud.AutoSize = True
        Me.lblMikud.BackColor = System.Drawing.Color.Transparent
        Me.lblMikud.Location = New System.Drawing.Point(300, 113)
        Me.lblMikud.Name = "lblMikud"
        Me.lblMikud.Size = New System.Drawing.Size(60, 13)
        Me.lblMikud.TabIndex = 103
        Me.lblMikud.Text = "מיקוד:"
        '
        'txtMikud
        '
        Me.txtMikud.Location = New System.Drawing.Point(20, 110)
        Me.txtMikud.Name = "txtMikud"
        Me.txtMikud.Size = New System.Drawing.Size(260, 20)
        Me.txtMikud.TabIndex = 4
        '
        'lblTel
        '
        Me.lblTel.AutoSize = True
        Me.lblTel.BackColor = System.Drawing.Color.Transparent
        Me.lblTel.Location = New System.Drawing.Point(300, 143)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(60, 13)
        Me.lblTel.TabIndex = 104
        Me.lblTel.Text = "טלפון:"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(20, 140)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(260, 20)
        Me.txtTel.TabIndex = 5
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.Location = New System.Drawing.Point(300, 173)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(60, 13)
        Me.lblFax.TabIndex = 105
        Me.lblFax.Text = "פקס:"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(20, 170)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(260, 20)
        Me.txtFax.TabIndex = 6
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Location = New System.Drawing.Point(300, 203)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(60, 13)
        Me.lblEmail.TabIndex = 106
        Me.lblEmail.Text = "אי-מייל:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(20, 200)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(260, 20)
        Me.txtEmail.TabIndex = 7
        '
        'lblLogo
        '
        Me.lblLogo.AutoSize = True
        Me.lblLogo.BackColor = System.Drawing.Color.Transparent
        Me.lblLogo.Location = New System.Drawing.Point(300, 233)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(60, 13)
        Me.lblLogo.TabIndex = 107
        Me.lblLogo.Text = "קובץ לוגו:"
        '
        'txtLogo
        '
        Me.txtLogo.Location = New System.Drawing.Point(20, 230)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Size = New System.Drawing.Size(260, 20)
        Me.txtLogo.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.Location = New System.Drawing.Point(180, 265)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 53)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "שמור"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnBitul
        '
        Me.btnBitul.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBitul.BackColor = System.Drawing.Color.Transparent
        Me.btnBitul.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnBitul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBitul.FlatAppearance.BorderSize = 0
        Me.btnBitul.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBitul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBitul.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBitul.ForeColor = System.Drawing.Color.Blue
        Me.btnBitul.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBitul.Location = New System.Drawing.Point(20, 265)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(100, 53)
        Me.btnBitul.TabIndex = 10
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = False
        '
        'btnGreen
        '
        Me.btnGreen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnGreen.BackColor = System.Drawing.Color.Transparent
        Me.btnGreen.BackgroundImage = My.Resources.Resources.oie_170216uHCWk5cj
        Me.btnGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreen.FlatAppearance.BorderSize = 0
        Me.btnGreen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGreen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGreen.ForeColor = System.Drawing.Color.Blue
        Me.btnGreen.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGreen.Location = New System.Drawing.Point(320, -5)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(25, 28)
        Me.btnGreen.TabIndex = 218
        Me.btnGreen.UseVisualStyleBackColor = False
        Me.btnGreen.Visible = False
        '
        'btnBlue
        '
        Me.btnBlue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBlue.BackColor = System.Drawing.Color.Transparent
        Me.btnBlue.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlue.FlatAppearance.BorderSize = 0
        Me.btnBlue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlue.ForeColor = System.Drawing.Color.Blue
        Me.btnBlue.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlue.Location = New System.Drawing.Point(350, -5)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(27, 27)
        Me.btnBlue.TabIndex = 217
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
        '
        'frmBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(384, 330)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBitul)
        Me.Controls.Add(Me.btnGreen)
        Me.Controls.Add(Me.btnBlue)
        Me.Controls.Add(Me.txtShem)
        Me.Controls.Add(Me.lblShem)
        Me.Controls.Add(Me.txtKtovet)
        Me.Controls.Add(Me.lblKtovet)
        Me.Controls.Add(Me.txtEir)
        Me.Controls.Add(Me.lblEir)
        Me.Controls.Add(Me.txtMikud)
        Me.Controls.Add(Me.lblMikud)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.lblTel)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtLogo)
        Me.Controls.Add(Me.lblLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBus"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "פרטי העסק"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtShem As System.Windows.Forms.TextBox
    Friend WithEvents lblShem As System.Windows.Forms.Label
    Friend WithEvents txtKtovet As System.Windows.Forms.TextBox
    Friend WithEvents lblKtovet As System.Windows.Forms.Label
    Friend WithEvents txtEir As System.Windows.Forms.TextBox
    Friend WithEvents lblEir As System.Windows.Forms.Label
    Friend WithEvents txtMikud As System.Windows.Forms.TextBox
    Friend WithEvents lblMikud As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtLogo As System.Windows.Forms.TextBox
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBitul As System.Windows.Forms.Button
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
End Class
