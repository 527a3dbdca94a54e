<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblEmail = New System.Windows.Forms.LinkLabel()
        Me.lblTelFax = New System.Windows.Forms.Label()
        Me.lblKtovetEirMikud = New System.Windows.Forms.Label()
        Me.lblShem = New System.Windows.Forms.Label()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.lblBasad = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblHakled = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.grpOved = New System.Windows.Forms.GroupBox()
        Me.lblShemOved = New System.Windows.Forms.Label()
        Me.imgOvedPic = New System.Windows.Forms.PictureBox()
        Me.lblBaruchHaba = New System.Windows.Forms.Label()
        Me.wbrInternet = New System.Windows.Forms.WebBrowser()
        Me.tmrNow = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtgOvdimNow = New System.Windows.Forms.DataGridView()
        Me.tmrSgorFrameShow = New System.Windows.Forms.Timer(Me.components)
        Me.picClock = New System.Windows.Forms.PictureBox()
        Me.lblTime = New System.Windows.Forms.Label()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOved.SuspendLayout()
        CType(Me.imgOvedPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgOvdimNow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Location = New System.Drawing.Point(316, 73)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(96, 13)
        Me.lblEmail.TabIndex = 207
        Me.lblEmail.TabStop = True
        Me.lblEmail.Text = "office@business.example"
        '
        'lblTelFax
        '
        Me.lblTelFax.AutoSize = True
        Me.lblTelFax.BackColor = System.Drawing.Color.Transparent
        Me.lblTelFax.Font = New System.Drawing.Font("Narkisim", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTelFax.Location = New System.Drawing.Point(259, 59)
        Me.lblTelFax.Name = "lblTelFax"
        Me.lblTelFax.Size = New System.Drawing.Size(211, 14)
        Me.lblTelFax.TabIndex = 206
        Me.lblTelFax.Text = "טלפון: 00-0000000  /  פקס: 00-0000000"
        Me.lblTelFax.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKtovetEirMikud
        '
        Me.lblKtovetEirMikud.AutoSize = True
        Me.lblKtovetEirMikud.BackColor = System.Drawing.Color.Transparent
        Me.lblKtovetEirMikud.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKtovetEirMikud.Location = New System.Drawing.Point(290, 43)
        Me.lblKtovetEirMikud.Name = "lblKtovetEirMikud"
        Me.lblKtovetEirMikud.Size = New System.Drawing.Size(148, 16)
        Me.lblKtovetEirMikud.TabIndex = 205
        Me.lblKtovetEirMikud.Text = "רחוב העסק, עיר   00000"
        Me.lblKtovetEirMikud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShem
        '
        Me.lblShem.AutoSize = True
        Me.lblShem.BackColor = System.Drawing.Color.Transparent
        Me.lblShem.Font = New System.Drawing.Font("Narkisim", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShem.ForeColor = System.Drawing.Color.Green
        Me.lblShem.Location = New System.Drawing.Point(310, 16)
        Me.lblShem.Name = "lblShem"
        Me.lblShem.Size = New System.Drawing.Size(108, 27)
        Me.lblShem.TabIndex = 204
        Me.lblShem.Text = "שם העסק"
        Me.lblShem.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(21, 9)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(109, 91)
        Me.imgLogo.TabIndex = 203
        Me.imgLogo.TabStop = False
        '
        'lblBasad
        '
        Me.lblBasad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBasad.AutoSize = True
        Me.lblBasad.BackColor = System.Drawing.Color.Transparent
        Me.lblBasad.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBasad.Location = New System.Drawing.Point(635, 9)
        Me.lblBasad.Name = "lblBasad"
        Me.lblBasad.Size = New System.Drawing.Size(18, 7)
        Me.lblBasad.TabIndex = 208
        Me.lblBasad.Text = "בס""ד"
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Green
        Me.lblDate.Location = New System.Drawing.Point(532, 343)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(75, 13)
        Me.lblDate.TabIndex = 278
        Me.lblDate.Text = "00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay
        '
        Me.lblDay.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblDay.AutoSize = True
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblDay.Location = New System.Drawing.Point(538, 168)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(69, 13)
        Me.lblDay.TabIndex = 276
        Me.lblDay.Text = "יום ראשון"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Narkisim", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label2.Location = New System.Drawing.Point(486, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 34)
        Me.Label2.TabIndex = 275
        Me.Label2.Text = "שעון נוכחות"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHakled
        '
        Me.lblHakled.AutoSize = True
        Me.lblHakled.BackColor = System.Drawing.Color.Transparent
        Me.lblHakled.Font = New System.Drawing.Font("Narkisim", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHakled.Location = New System.Drawing.Point(295, 192)
        Me.lblHakled.Name = "lblHakled"
        Me.lblHakled.Size = New System.Drawing.Size(138, 27)
        Me.lblHakled.TabIndex = 281
        Me.lblHakled.Text = "הקלד סיסמא"
        Me.lblHakled.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.PaleGreen
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Green
        Me.txtPassword.Location = New System.Drawing.Point(298, 225)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(133, 30)
        Me.txtPassword.TabIndex = 282
        Me.txtPassword.Text = "1234"
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpOved
        '
        Me.grpOved.BackColor = System.Drawing.Color.PaleTurquoise
        Me.grpOved.Controls.Add(Me.lblShemOved)
        Me.grpOved.Controls.Add(Me.imgOvedPic)
        Me.grpOved.Controls.Add(Me.lblBaruchHaba)
        Me.grpOved.Location = New System.Drawing.Point(258, 120)
        Me.grpOved.Name = "grpOved"
        Me.grpOved.Size = New System.Drawing.Size(222, 249)
        Me.grpOved.TabIndex = 283
        Me.grpOved.TabStop = False
        Me.grpOved.Visible = False
        '
        'lblShemOved
        '
        Me.lblShemOved.BackColor = System.Drawing.Color.Transparent
        Me.lblShemOved.Font = New System.Drawing.Font("Times New Roman", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShemOved.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblShemOved.Location = New System.Drawing.Point(16, 14)
        Me.lblShemOved.Name = "lblShemOved"
        Me.lblShemOved.Size = New System.Drawing.Size(187, 47)
        Me.lblShemOved.TabIndex = 285
        Me.lblShemOved.Text = "אלמוני פלוני"
        Me.lblShemOved.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgOvedPic
        '
        Me.imgOvedPic.BackColor = System.Drawing.Color.Transparent
        Me.imgOvedPic.Location = New System.Drawing.Point(24, 93)
        Me.imgOvedPic.Name = "imgOvedPic"
        Me.imgOvedPic.Size = New System.Drawing.Size(170, 143)
        Me.imgOvedPic.TabIndex = 283
        Me.imgOvedPic.TabStop = False
        '
        'lblBaruchHaba
        '
        Me.lblBaruchHaba.BackColor = System.Drawing.Color.Transparent
        Me.lblBaruchHaba.Font = New System.Drawing.Font("Narkisim", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBaruchHaba.Location = New System.Drawing.Point(16, 64)
        Me.lblBaruchHaba.Name = "lblBaruchHaba"
        Me.lblBaruchHaba.Size = New System.Drawing.Size(187, 27)
        Me.lblBaruchHaba.TabIndex = 282
        Me.lblBaruchHaba.Text = "ברוך הבא"
        Me.lblBaruchHaba.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wbrInternet
        '
        Me.wbrInternet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbrInternet.Location = New System.Drawing.Point(1, 377)
        Me.wbrInternet.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrInternet.Name = "wbrInternet"
        Me.wbrInternet.ScriptErrorsSuppressed = True
        Me.wbrInternet.Size = New System.Drawing.Size(666, 98)
        Me.wbrInternet.TabIndex = 284
        '
        'tmrNow
        '
        Me.tmrNow.Enabled = True
        Me.tmrNow.Interval = 1000
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 7)
        Me.Label1.TabIndex = 287
        Me.Label1.Text = "עדכון מתבצע כל חצי דקה"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(95, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 286
        Me.Label3.Text = "רשימת עובדים נוכחיים"
        '
        'dtgOvdimNow
        '
        Me.dtgOvdimNow.AllowUserToAddRows = False
        Me.dtgOvdimNow.AllowUserToDeleteRows = False
        Me.dtgOvdimNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgOvdimNow.BackgroundColor = System.Drawing.Color.DarkSeaGreen
        Me.dtgOvdimNow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgOvdimNow.Enabled = False
        Me.dtgOvdimNow.Location = New System.Drawing.Point(12, 130)
        Me.dtgOvdimNow.Name = "dtgOvdimNow"
        Me.dtgOvdimNow.Size = New System.Drawing.Size(229, 241)
        Me.dtgOvdimNow.TabIndex = 285
        Me.dtgOvdimNow.TabStop = False
        '
        'tmrSgorFrameShow
        '
        Me.tmrSgorFrameShow.Interval = 1000
        '
        'picClock
        '
        Me.picClock.BackColor = System.Drawing.Color.Transparent
        Me.picClock.Image = My.Resources.Resources.Clock_Alarm_128_2
        Me.picClock.Location = New System.Drawing.Point(486, 192)
        Me.picClock.Name = "picClock"
        Me.picClock.Size = New System.Drawing.Size(167, 135)
        Me.picClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picClock.TabIndex = 288
        Me.picClock.TabStop = False
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Black
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Crimson
        Me.lblTime.Location = New System.Drawing.Point(526, 242)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(88, 22)
        Me.lblTime.TabIndex = 289
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(665, 474)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.picClock)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtgOvdimNow)
        Me.Controls.Add(Me.wbrInternet)
        Me.Controls.Add(Me.grpOved)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblHakled)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblDay)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblBasad)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblTelFax)
        Me.Controls.Add(Me.lblKtovetEirMikud)
        Me.Controls.Add(Me.lblShem)
        Me.Controls.Add(Me.imgLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שעון נוכחות"
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOved.ResumeLayout(False)
        CType(Me.imgOvedPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgOvdimNow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTelFax As System.Windows.Forms.Label
    Friend WithEvents lblKtovetEirMikud As System.Windows.Forms.Label
    Friend WithEvents lblShem As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblBasad As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblHakled As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents grpOved As System.Windows.Forms.GroupBox
    Friend WithEvents imgOvedPic As System.Windows.Forms.PictureBox
    Friend WithEvents lblBaruchHaba As System.Windows.Forms.Label
    Friend WithEvents lblShemOved As System.Windows.Forms.Label
    Friend WithEvents wbrInternet As System.Windows.Forms.WebBrowser
    Friend WithEvents tmrNow As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtgOvdimNow As System.Windows.Forms.DataGridView
    Friend WithEvents tmrSgorFrameShow As System.Windows.Forms.Timer
    Friend WithEvents picClock As System.Windows.Forms.PictureBox
    Friend WithEvents lblTime As System.Windows.Forms.Label

End Class
