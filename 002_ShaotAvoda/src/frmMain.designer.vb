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
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.lblBasad = New System.Windows.Forms.Label()
        Me.mnuTafrit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShonot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSisma = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnShonot = New System.Windows.Forms.Button()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBus = New System.Windows.Forms.Button()
        Me.btnOvdimDetails = New System.Windows.Forms.Button()
        Me.btnShaotNihul = New System.Windows.Forms.Button()
        Me.btnShaotDoch = New System.Windows.Forms.Button()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.lblShem = New System.Windows.Forms.Label()
        Me.lblKtovetEirMikud = New System.Windows.Forms.Label()
        Me.lblTelFax = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.LinkLabel()
        Me.dtgOvdimNow = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.tmrNow = New System.Windows.Forms.Timer(Me.components)
        Me.lblDate = New System.Windows.Forms.Label()
        Me.tlpLogo = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpAddress = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpTitle = New System.Windows.Forms.TableLayoutPanel()
        Me.btnShidrug = New System.Windows.Forms.Button()
        Me.tlpMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlClock = New System.Windows.Forms.Panel()
        Me.picClock = New System.Windows.Forms.PictureBox()
        Me.tlpEmplList = New System.Windows.Forms.TableLayoutPanel()
        Me.wbrRss = New System.Windows.Forms.WebBrowser()
        Me.tlpInternet = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPticha = New System.Windows.Forms.Label()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgOvdimNow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpLogo.SuspendLayout()
        Me.tlpAddress.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.tlpTitle.SuspendLayout()
        Me.tlpMenu.SuspendLayout()
        Me.pnlClock.SuspendLayout()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpEmplList.SuspendLayout()
        Me.tlpInternet.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCurrentVersion.Location = New System.Drawing.Point(3, 0)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(106, 7)
        Me.lblCurrentVersion.TabIndex = 183
        Me.lblCurrentVersion.Text = "14.03.23"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBasad
        '
        Me.lblBasad.AutoSize = True
        Me.lblBasad.BackColor = System.Drawing.Color.Transparent
        Me.lblBasad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBasad.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBasad.Location = New System.Drawing.Point(115, 0)
        Me.lblBasad.Name = "lblBasad"
        Me.lblBasad.Size = New System.Drawing.Size(171, 7)
        Me.lblBasad.TabIndex = 182
        Me.lblBasad.Text = "בס""ד"
        '
        'mnuTafrit
        '
        Me.mnuTafrit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuTafrit.Name = "mnuTafrit"
        Me.mnuTafrit.Size = New System.Drawing.Size(53, 20)
        Me.mnuTafrit.Text = "תפריט"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(103, 22)
        Me.mnuExit.Text = "יציאה"
        '
        'mnuShonot
        '
        Me.mnuShonot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSisma})
        Me.mnuShonot.Name = "mnuShonot"
        Me.mnuShonot.Size = New System.Drawing.Size(47, 20)
        Me.mnuShonot.Text = "שונות"
        '
        'mnuSisma
        '
        Me.mnuSisma.Name = "mnuSisma"
        Me.mnuSisma.Size = New System.Drawing.Size(183, 22)
        Me.mnuSisma.Text = "הגדר סיסמת תוכנה"
        '
        'btnShonot
        '
        Me.btnShonot.BackColor = System.Drawing.Color.Transparent
        Me.btnShonot.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnShonot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnShonot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShonot.FlatAppearance.BorderSize = 0
        Me.btnShonot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShonot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShonot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShonot.ForeColor = System.Drawing.Color.Blue
        Me.btnShonot.Image = My.Resources.Resources.Misc_Box_32
        Me.btnShonot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShonot.Location = New System.Drawing.Point(294, 3)
        Me.btnShonot.Name = "btnShonot"
        Me.btnShonot.Size = New System.Drawing.Size(90, 146)
        Me.btnShonot.TabIndex = 188
        Me.btnShonot.Text = "שונות"
        Me.btnShonot.UseVisualStyleBackColor = False
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.Color.Transparent
        Me.btnBlue.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlue.FlatAppearance.BorderSize = 0
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlue.Location = New System.Drawing.Point(46, 3)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(20, 8)
        Me.btnBlue.TabIndex = 191
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.Color.Transparent
        Me.btnGreen.BackgroundImage = My.Resources.Resources.RectangleGreen
        Me.btnGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreen.FlatAppearance.BorderSize = 0
        Me.btnGreen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreen.Location = New System.Drawing.Point(3, 3)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(29, 8)
        Me.btnGreen.TabIndex = 192
        Me.btnGreen.UseVisualStyleBackColor = False
        Me.btnGreen.Visible = False
        '
        'btnBus
        '
        Me.btnBus.BackColor = System.Drawing.Color.Transparent
        Me.btnBus.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnBus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBus.FlatAppearance.BorderSize = 0
        Me.btnBus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBus.ForeColor = System.Drawing.Color.Blue
        Me.btnBus.Image = My.Resources.Resources.FILESYS3
        Me.btnBus.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBus.Location = New System.Drawing.Point(3, 3)
        Me.btnBus.Name = "btnBus"
        Me.btnBus.Size = New System.Drawing.Size(92, 146)
        Me.btnBus.TabIndex = 193
        Me.btnBus.Text = "פרטי העסק"
        Me.btnBus.UseVisualStyleBackColor = False
        '
        'btnOvdimDetails
        '
        Me.btnOvdimDetails.BackColor = System.Drawing.Color.Transparent
        Me.btnOvdimDetails.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnOvdimDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOvdimDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOvdimDetails.FlatAppearance.BorderSize = 0
        Me.btnOvdimDetails.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOvdimDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOvdimDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnOvdimDetails.ForeColor = System.Drawing.Color.Blue
        Me.btnOvdimDetails.Image = My.Resources.Resources.bw
        Me.btnOvdimDetails.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOvdimDetails.Location = New System.Drawing.Point(294, 155)
        Me.btnOvdimDetails.Name = "btnOvdimDetails"
        Me.btnOvdimDetails.Size = New System.Drawing.Size(90, 147)
        Me.btnOvdimDetails.TabIndex = 194
        Me.btnOvdimDetails.Text = "פרטי עובדים"
        Me.btnOvdimDetails.UseVisualStyleBackColor = False
        '
        'btnShaotNihul
        '
        Me.btnShaotNihul.BackColor = System.Drawing.Color.Transparent
        Me.btnShaotNihul.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnShaotNihul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnShaotNihul.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShaotNihul.FlatAppearance.BorderSize = 0
        Me.btnShaotNihul.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShaotNihul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShaotNihul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShaotNihul.ForeColor = System.Drawing.Color.Blue
        Me.btnShaotNihul.Image = My.Resources.Resources.DIGITIME
        Me.btnShaotNihul.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShaotNihul.Location = New System.Drawing.Point(101, 155)
        Me.btnShaotNihul.Name = "btnShaotNihul"
        Me.btnShaotNihul.Size = New System.Drawing.Size(187, 147)
        Me.btnShaotNihul.TabIndex = 195
        Me.btnShaotNihul.Text = "שעות עבודה"
        Me.btnShaotNihul.UseVisualStyleBackColor = False
        '
        'btnShaotDoch
        '
        Me.btnShaotDoch.BackColor = System.Drawing.Color.Transparent
        Me.btnShaotDoch.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnShaotDoch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnShaotDoch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShaotDoch.FlatAppearance.BorderSize = 0
        Me.btnShaotDoch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShaotDoch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShaotDoch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShaotDoch.ForeColor = System.Drawing.Color.Blue
        Me.btnShaotDoch.Image = My.Resources.Resources.TIME1
        Me.btnShaotDoch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShaotDoch.Location = New System.Drawing.Point(3, 155)
        Me.btnShaotDoch.Name = "btnShaotDoch"
        Me.btnShaotDoch.Size = New System.Drawing.Size(92, 147)
        Me.btnShaotDoch.TabIndex = 196
        Me.btnShaotDoch.Text = "דו""ח שעות"
        Me.btnShaotDoch.UseVisualStyleBackColor = False
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgLogo.Location = New System.Drawing.Point(3, 27)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(284, 255)
        Me.imgLogo.TabIndex = 198
        Me.imgLogo.TabStop = False
        '
        'lblShem
        '
        Me.lblShem.AutoSize = True
        Me.lblShem.BackColor = System.Drawing.Color.Transparent
        Me.lblShem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShem.Font = New System.Drawing.Font("Narkisim", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShem.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblShem.Location = New System.Drawing.Point(3, 0)
        Me.lblShem.Name = "lblShem"
        Me.lblShem.Size = New System.Drawing.Size(284, 24)
        Me.lblShem.TabIndex = 199
        Me.lblShem.Text = "שם העסק"
        Me.lblShem.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKtovetEirMikud
        '
        Me.lblKtovetEirMikud.AutoSize = True
        Me.lblKtovetEirMikud.BackColor = System.Drawing.Color.Transparent
        Me.lblKtovetEirMikud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKtovetEirMikud.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKtovetEirMikud.Location = New System.Drawing.Point(3, 0)
        Me.lblKtovetEirMikud.Name = "lblKtovetEirMikud"
        Me.lblKtovetEirMikud.Size = New System.Drawing.Size(278, 29)
        Me.lblKtovetEirMikud.TabIndex = 200
        Me.lblKtovetEirMikud.Text = "רחוב העסק, עיר   00000"
        Me.lblKtovetEirMikud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTelFax
        '
        Me.lblTelFax.AutoSize = True
        Me.lblTelFax.BackColor = System.Drawing.Color.Transparent
        Me.lblTelFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelFax.Font = New System.Drawing.Font("Narkisim", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTelFax.Location = New System.Drawing.Point(3, 29)
        Me.lblTelFax.Name = "lblTelFax"
        Me.lblTelFax.Size = New System.Drawing.Size(278, 29)
        Me.lblTelFax.TabIndex = 201
        Me.lblTelFax.Text = "טלפון: 00-0000000  /  פקס: 00-0000000"
        Me.lblTelFax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.Location = New System.Drawing.Point(3, 58)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(278, 29)
        Me.lblEmail.TabIndex = 202
        Me.lblEmail.TabStop = True
        Me.lblEmail.Text = "info@vendor.example"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtgOvdimNow
        '
        Me.dtgOvdimNow.AllowUserToAddRows = False
        Me.dtgOvdimNow.AllowUserToDeleteRows = False
        Me.dtgOvdimNow.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dtgOvdimNow.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpEmplList.SetColumnSpan(Me.dtgOvdimNow, 2)
        Me.dtgOvdimNow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgOvdimNow.Enabled = False
        Me.dtgOvdimNow.Location = New System.Drawing.Point(3, 23)
        Me.dtgOvdimNow.Name = "dtgOvdimNow"
        Me.dtgOvdimNow.Size = New System.Drawing.Size(283, 372)
        Me.dtgOvdimNow.TabIndex = 268
        Me.dtgOvdimNow.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(115, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 13)
        Me.Label3.TabIndex = 269
        Me.Label3.Text = "רשימת עובדים נוכחיים"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 270
        Me.Label1.Text = "עדכון מתבצע כל חצי דקה"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.tlpTitle.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Narkisim", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(101, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(283, 34)
        Me.Label2.TabIndex = 271
        Me.Label2.Text = "שעות עבודה"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Navy
        Me.lblDay.Location = New System.Drawing.Point(294, 34)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(90, 53)
        Me.lblDay.TabIndex = 272
        Me.lblDay.Text = "יום ראשון"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Black
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Crimson
        Me.lblTime.Location = New System.Drawing.Point(61, 56)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(63, 15)
        Me.lblTime.TabIndex = 273
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrNow
        '
        Me.tmrNow.Enabled = True
        Me.tmrNow.Interval = 1000
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Navy
        Me.lblDate.Location = New System.Drawing.Point(3, 34)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(92, 53)
        Me.lblDate.TabIndex = 274
        Me.lblDate.Text = "00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpLogo
        '
        Me.tlpLogo.BackColor = System.Drawing.Color.Transparent
        Me.tlpLogo.ColumnCount = 1
        Me.tlpLogo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLogo.Controls.Add(Me.lblShem, 0, 0)
        Me.tlpLogo.Controls.Add(Me.imgLogo, 0, 1)
        Me.tlpLogo.Controls.Add(Me.tlpAddress, 0, 2)
        Me.tlpLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpLogo.Location = New System.Drawing.Point(3, 3)
        Me.tlpLogo.Name = "tlpLogo"
        Me.tlpLogo.RowCount = 3
        Me.tlpMain.SetRowSpan(Me.tlpLogo, 2)
        Me.tlpLogo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLogo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpLogo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpLogo.Size = New System.Drawing.Size(290, 398)
        Me.tlpLogo.TabIndex = 275
        '
        'tlpAddress
        '
        Me.tlpAddress.BackColor = System.Drawing.Color.Transparent
        Me.tlpAddress.ColumnCount = 1
        Me.tlpAddress.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAddress.Controls.Add(Me.tlpButtons, 0, 3)
        Me.tlpAddress.Controls.Add(Me.lblKtovetEirMikud, 0, 0)
        Me.tlpAddress.Controls.Add(Me.lblTelFax, 0, 1)
        Me.tlpAddress.Controls.Add(Me.lblEmail, 0, 2)
        Me.tlpAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAddress.Location = New System.Drawing.Point(3, 288)
        Me.tlpAddress.Name = "tlpAddress"
        Me.tlpAddress.RowCount = 4
        Me.tlpAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpAddress.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAddress.Size = New System.Drawing.Size(284, 107)
        Me.tlpAddress.TabIndex = 276
        '
        'tlpButtons
        '
        Me.tlpButtons.BackColor = System.Drawing.Color.Transparent
        Me.tlpButtons.ColumnCount = 2
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.Controls.Add(Me.btnGreen, 1, 0)
        Me.tlpButtons.Controls.Add(Me.btnBlue, 0, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(212, 90)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(69, 14)
        Me.tlpButtons.TabIndex = 285
        Me.tlpButtons.Visible = False
        '
        'tlpTitle
        '
        Me.tlpTitle.BackColor = System.Drawing.Color.Transparent
        Me.tlpTitle.ColumnCount = 3
        Me.tlpMain.SetColumnSpan(Me.tlpTitle, 3)
        Me.tlpTitle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTitle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTitle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpTitle.Controls.Add(Me.btnShidrug, 2, 0)
        Me.tlpTitle.Controls.Add(Me.Label2, 0, 0)
        Me.tlpTitle.Controls.Add(Me.lblDay, 0, 1)
        Me.tlpTitle.Controls.Add(Me.lblDate, 2, 1)
        Me.tlpTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTitle.Location = New System.Drawing.Point(299, 3)
        Me.tlpTitle.Name = "tlpTitle"
        Me.tlpTitle.RowCount = 2
        Me.tlpTitle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpTitle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpTitle.Size = New System.Drawing.Size(387, 87)
        Me.tlpTitle.TabIndex = 277
        '
        'btnShidrug
        '
        Me.btnShidrug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShidrug.ForeColor = System.Drawing.Color.DarkRed
        Me.btnShidrug.Location = New System.Drawing.Point(3, 3)
        Me.btnShidrug.Name = "btnShidrug"
        Me.btnShidrug.Size = New System.Drawing.Size(92, 28)
        Me.btnShidrug.TabIndex = 283
        Me.btnShidrug.Text = "14.03.23"
        Me.btnShidrug.UseVisualStyleBackColor = True
        '
        'tlpMenu
        '
        Me.tlpMenu.BackColor = System.Drawing.Color.Transparent
        Me.tlpMenu.ColumnCount = 3
        Me.tlpMain.SetColumnSpan(Me.tlpMenu, 3)
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMenu.Controls.Add(Me.pnlClock, 1, 0)
        Me.tlpMenu.Controls.Add(Me.btnShaotNihul, 1, 1)
        Me.tlpMenu.Controls.Add(Me.btnShonot, 0, 0)
        Me.tlpMenu.Controls.Add(Me.btnBus, 2, 0)
        Me.tlpMenu.Controls.Add(Me.btnOvdimDetails, 0, 1)
        Me.tlpMenu.Controls.Add(Me.btnShaotDoch, 2, 1)
        Me.tlpMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Location = New System.Drawing.Point(299, 96)
        Me.tlpMenu.Name = "tlpMenu"
        Me.tlpMenu.RowCount = 2
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMenu.Size = New System.Drawing.Size(387, 305)
        Me.tlpMenu.TabIndex = 278
        '
        'pnlClock
        '
        Me.pnlClock.BackColor = System.Drawing.Color.Transparent
        Me.pnlClock.Controls.Add(Me.lblTime)
        Me.pnlClock.Controls.Add(Me.picClock)
        Me.pnlClock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClock.Location = New System.Drawing.Point(101, 3)
        Me.pnlClock.Name = "pnlClock"
        Me.pnlClock.Size = New System.Drawing.Size(187, 146)
        Me.pnlClock.TabIndex = 285
        '
        'picClock
        '
        Me.picClock.BackColor = System.Drawing.Color.Transparent
        Me.picClock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picClock.Image = My.Resources.Resources.Clock_Alarm_128_2
        Me.picClock.Location = New System.Drawing.Point(0, 0)
        Me.picClock.Name = "picClock"
        Me.picClock.Size = New System.Drawing.Size(187, 146)
        Me.picClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picClock.TabIndex = 284
        Me.picClock.TabStop = False
        '
        'tlpEmplList
        '
        Me.tlpEmplList.BackColor = System.Drawing.Color.Transparent
        Me.tlpEmplList.ColumnCount = 2
        Me.tlpEmplList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.30435!))
        Me.tlpEmplList.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.69565!))
        Me.tlpEmplList.Controls.Add(Me.lblBasad, 0, 0)
        Me.tlpEmplList.Controls.Add(Me.lblCurrentVersion, 1, 0)
        Me.tlpEmplList.Controls.Add(Me.Label3, 0, 1)
        Me.tlpEmplList.Controls.Add(Me.Label1, 1, 1)
        Me.tlpEmplList.Controls.Add(Me.dtgOvdimNow, 0, 2)
        Me.tlpEmplList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEmplList.Location = New System.Drawing.Point(692, 3)
        Me.tlpEmplList.Name = "tlpEmplList"
        Me.tlpEmplList.RowCount = 3
        Me.tlpMain.SetRowSpan(Me.tlpEmplList, 2)
        Me.tlpEmplList.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmplList.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmplList.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEmplList.Size = New System.Drawing.Size(289, 398)
        Me.tlpEmplList.TabIndex = 279
        '
        'wbrRss
        '
        Me.tlpInternet.SetColumnSpan(Me.wbrRss, 2)
        Me.wbrRss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrRss.Location = New System.Drawing.Point(3, 3)
        Me.wbrRss.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrRss.Name = "wbrRss"
        Me.wbrRss.ScriptErrorsSuppressed = True
        Me.wbrRss.Size = New System.Drawing.Size(972, 205)
        Me.wbrRss.TabIndex = 284
        '
        'tlpInternet
        '
        Me.tlpInternet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tlpInternet.BackColor = System.Drawing.Color.Transparent
        Me.tlpInternet.ColumnCount = 2
        Me.tlpMain.SetColumnSpan(Me.tlpInternet, 5)
        Me.tlpInternet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInternet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInternet.Controls.Add(Me.wbrRss, 0, 0)
        Me.tlpInternet.Location = New System.Drawing.Point(3, 407)
        Me.tlpInternet.Name = "tlpInternet"
        Me.tlpInternet.RowCount = 1
        Me.tlpInternet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpInternet.Size = New System.Drawing.Size(978, 211)
        Me.tlpInternet.TabIndex = 283
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 5
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.003!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.33133!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.33133!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.33133!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.003!))
        Me.tlpMain.Controls.Add(Me.tlpEmplList, 0, 0)
        Me.tlpMain.Controls.Add(Me.tlpInternet, 0, 2)
        Me.tlpMain.Controls.Add(Me.tlpLogo, 4, 0)
        Me.tlpMain.Controls.Add(Me.tlpMenu, 1, 1)
        Me.tlpMain.Controls.Add(Me.tlpTitle, 1, 0)
        Me.tlpMain.Controls.Add(Me.lblPticha, 0, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpMain.Size = New System.Drawing.Size(984, 662)
        Me.tlpMain.TabIndex = 284
        '
        'lblPticha
        '
        Me.lblPticha.AutoSize = True
        Me.lblPticha.BackColor = System.Drawing.Color.SteelBlue
        Me.tlpMain.SetColumnSpan(Me.lblPticha, 5)
        Me.lblPticha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPticha.ForeColor = System.Drawing.Color.White
        Me.lblPticha.Location = New System.Drawing.Point(3, 621)
        Me.lblPticha.Name = "lblPticha"
        Me.lblPticha.Size = New System.Drawing.Size(978, 41)
        Me.lblPticha.TabIndex = 284
        Me.lblPticha.Text = "התוכנה בשימוש"
        Me.lblPticha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.tlpMain)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שעות עבודה"
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgOvdimNow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpLogo.ResumeLayout(False)
        Me.tlpLogo.PerformLayout()
        Me.tlpAddress.ResumeLayout(False)
        Me.tlpAddress.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpTitle.ResumeLayout(False)
        Me.tlpTitle.PerformLayout()
        Me.tlpMenu.ResumeLayout(False)
        Me.pnlClock.ResumeLayout(False)
        Me.pnlClock.PerformLayout()
        CType(Me.picClock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpEmplList.ResumeLayout(False)
        Me.tlpEmplList.PerformLayout()
        Me.tlpInternet.ResumeLayout(False)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents lblBasad As System.Windows.Forms.Label
    Friend WithEvents mnuShonot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSisma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTafrit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShonot As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBus As System.Windows.Forms.Button
    Friend WithEvents btnOvdimDetails As System.Windows.Forms.Button
    Friend WithEvents btnShaotNihul As System.Windows.Forms.Button
    Friend WithEvents btnShaotDoch As System.Windows.Forms.Button
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblShem As System.Windows.Forms.Label
    Friend WithEvents lblKtovetEirMikud As System.Windows.Forms.Label
    Friend WithEvents lblTelFax As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents dtgOvdimNow As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents tmrNow As System.Windows.Forms.Timer
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents tlpLogo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpAddress As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTitle As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMenu As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpEmplList As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnShidrug As System.Windows.Forms.Button
    Friend WithEvents wbrRss As System.Windows.Forms.WebBrowser
    Friend WithEvents tlpInternet As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picClock As System.Windows.Forms.PictureBox
    Friend WithEvents pnlClock As System.Windows.Forms.Panel
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPticha As System.Windows.Forms.Label

End Class
