<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDochShaot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDochShaot))
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtgOvdimList = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstYear = New System.Windows.Forms.ListBox()
        Me.lstChodesh = New System.Windows.Forms.ListBox()
        Me.lblSikumShaot = New System.Windows.Forms.Label()
        Me.dtgShaotChodshi = New System.Windows.Forms.DataGridView()
        Me.grpOvedDetails = New System.Windows.Forms.GroupBox()
        Me.lblBasisYomi = New System.Windows.Forms.Label()
        Me.lblSacharYomi = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblBasic = New System.Windows.Forms.Label()
        Me.lblShemOved = New System.Windows.Forms.Label()
        Me.grpSikumShaot = New System.Windows.Forms.GroupBox()
        Me.lblSachSachar = New System.Windows.Forms.Label()
        Me.lblSach150 = New System.Windows.Forms.Label()
        Me.lblSach125 = New System.Windows.Forms.Label()
        Me.lblSachRegilot = New System.Windows.Forms.Label()
        Me.lblSachShaot = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.imgOvedPic = New System.Windows.Forms.PictureBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.chkLeloSachar = New System.Windows.Forms.CheckBox()
        Me.chkLoPaeil = New System.Windows.Forms.CheckBox()
        Me.rdbInOutOnly = New System.Windows.Forms.RadioButton()
        Me.rdbSikumShaotSachar = New System.Windows.Forms.RadioButton()
        Me.dtgSikumShaot = New System.Windows.Forms.DataGridView()
        Me.lblSachYamim = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.dtgOvdimList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgShaotChodshi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOvedDetails.SuspendLayout()
        Me.grpSikumShaot.SuspendLayout()
        CType(Me.imgOvedPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgSikumShaot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGreen
        '
        Me.btnGreen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnGreen.BackColor = System.Drawing.Color.Transparent
        Me.btnGreen.BackgroundImage = Global.ShaotAvoda.My.Resources.Resources.oie_170216uHCWk5cj
        Me.btnGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreen.FlatAppearance.BorderSize = 0
        Me.btnGreen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGreen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGreen.ForeColor = System.Drawing.Color.Blue
        Me.btnGreen.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGreen.Location = New System.Drawing.Point(751, 5)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(25, 28)
        Me.btnGreen.TabIndex = 270
        Me.btnGreen.UseVisualStyleBackColor = False
        Me.btnGreen.Visible = False
        '
        'btnBlue
        '
        Me.btnBlue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBlue.BackColor = System.Drawing.Color.Transparent
        Me.btnBlue.BackgroundImage = Global.ShaotAvoda.My.Resources.Resources.oie_170313Kl51roDd
        Me.btnBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlue.FlatAppearance.BorderSize = 0
        Me.btnBlue.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlue.ForeColor = System.Drawing.Color.Blue
        Me.btnBlue.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlue.Location = New System.Drawing.Point(782, 5)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(27, 27)
        Me.btnBlue.TabIndex = 269
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(808, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 268
        Me.Label3.Text = "בחר שם עובד:"
        '
        'dtgOvdimList
        '
        Me.dtgOvdimList.AllowUserToAddRows = False
        Me.dtgOvdimList.AllowUserToDeleteRows = False
        Me.dtgOvdimList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgOvdimList.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dtgOvdimList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgOvdimList.Location = New System.Drawing.Point(681, 165)
        Me.dtgOvdimList.Name = "dtgOvdimList"
        Me.dtgOvdimList.Size = New System.Drawing.Size(202, 165)
        Me.dtgOvdimList.TabIndex = 267
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(825, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 266
        Me.Label2.Text = "בחר חודש:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(703, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 265
        Me.Label1.Text = "בחר שנה:"
        '
        'lstYear
        '
        Me.lstYear.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lstYear.FormattingEnabled = True
        Me.lstYear.Location = New System.Drawing.Point(681, 44)
        Me.lstYear.Name = "lstYear"
        Me.lstYear.Size = New System.Drawing.Size(73, 95)
        Me.lstYear.TabIndex = 264
        '
        'lstChodesh
        '
        Me.lstChodesh.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lstChodesh.FormattingEnabled = True
        Me.lstChodesh.Location = New System.Drawing.Point(810, 44)
        Me.lstChodesh.Name = "lstChodesh"
        Me.lstChodesh.Size = New System.Drawing.Size(73, 95)
        Me.lstChodesh.TabIndex = 263
        '
        'lblSikumShaot
        '
        Me.lblSikumShaot.AutoSize = True
        Me.lblSikumShaot.BackColor = System.Drawing.Color.Transparent
        Me.lblSikumShaot.Font = New System.Drawing.Font("Aharoni", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSikumShaot.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.lblSikumShaot.Location = New System.Drawing.Point(199, 157)
        Me.lblSikumShaot.Name = "lblSikumShaot"
        Me.lblSikumShaot.Size = New System.Drawing.Size(100, 14)
        Me.lblSikumShaot.TabIndex = 272
        Me.lblSikumShaot.Text = "סיכום שעות עבודה:"
        '
        'dtgShaotChodshi
        '
        Me.dtgShaotChodshi.AllowUserToAddRows = False
        Me.dtgShaotChodshi.AllowUserToDeleteRows = False
        Me.dtgShaotChodshi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgShaotChodshi.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dtgShaotChodshi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgShaotChodshi.Location = New System.Drawing.Point(12, 186)
        Me.dtgShaotChodshi.Name = "dtgShaotChodshi"
        Me.dtgShaotChodshi.Size = New System.Drawing.Size(629, 256)
        Me.dtgShaotChodshi.TabIndex = 271
        '
        'grpOvedDetails
        '
        Me.grpOvedDetails.BackColor = System.Drawing.Color.Lavender
        Me.grpOvedDetails.Controls.Add(Me.lblBasisYomi)
        Me.grpOvedDetails.Controls.Add(Me.lblSacharYomi)
        Me.grpOvedDetails.Controls.Add(Me.Label5)
        Me.grpOvedDetails.Controls.Add(Me.Label4)
        Me.grpOvedDetails.Controls.Add(Me.lblBasic)
        Me.grpOvedDetails.Controls.Add(Me.lblShemOved)
        Me.grpOvedDetails.Location = New System.Drawing.Point(320, 12)
        Me.grpOvedDetails.Name = "grpOvedDetails"
        Me.grpOvedDetails.Size = New System.Drawing.Size(355, 132)
        Me.grpOvedDetails.TabIndex = 273
        Me.grpOvedDetails.TabStop = False
        Me.grpOvedDetails.Text = "פרטי עובד:"
        '
        'lblBasisYomi
        '
        Me.lblBasisYomi.AutoSize = True
        Me.lblBasisYomi.BackColor = System.Drawing.Color.Transparent
        Me.lblBasisYomi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBasisYomi.ForeColor = System.Drawing.Color.Blue
        Me.lblBasisYomi.Location = New System.Drawing.Point(68, 106)
        Me.lblBasisYomi.Name = "lblBasisYomi"
        Me.lblBasisYomi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblBasisYomi.Size = New System.Drawing.Size(32, 13)
        Me.lblBasisYomi.TabIndex = 272
        Me.lblBasisYomi.Text = "0.00"
        Me.lblBasisYomi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSacharYomi
        '
        Me.lblSacharYomi.AutoSize = True
        Me.lblSacharYomi.BackColor = System.Drawing.Color.Transparent
        Me.lblSacharYomi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSacharYomi.ForeColor = System.Drawing.Color.Blue
        Me.lblSacharYomi.Location = New System.Drawing.Point(195, 106)
        Me.lblSacharYomi.Name = "lblSacharYomi"
        Me.lblSacharYomi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSacharYomi.Size = New System.Drawing.Size(32, 13)
        Me.lblSacharYomi.TabIndex = 271
        Me.lblSacharYomi.Text = "0.00"
        Me.lblSacharYomi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(106, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 270
        Me.Label5.Text = "בסיס שעות יומי:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(259, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 269
        Me.Label4.Text = "שכר לשעה:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBasic
        '
        Me.lblBasic.AutoSize = True
        Me.lblBasic.BackColor = System.Drawing.Color.Transparent
        Me.lblBasic.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBasic.Location = New System.Drawing.Point(6, 29)
        Me.lblBasic.Name = "lblBasic"
        Me.lblBasic.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblBasic.Size = New System.Drawing.Size(136, 13)
        Me.lblBasic.TabIndex = 268
        Me.lblBasic.Text = "שם הרחוב 0, שם עיר,   00000"
        Me.lblBasic.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblShemOved
        '
        Me.lblShemOved.AutoSize = True
        Me.lblShemOved.BackColor = System.Drawing.Color.Transparent
        Me.lblShemOved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShemOved.ForeColor = System.Drawing.Color.Navy
        Me.lblShemOved.Location = New System.Drawing.Point(139, 13)
        Me.lblShemOved.Name = "lblShemOved"
        Me.lblShemOved.Size = New System.Drawing.Size(88, 13)
        Me.lblShemOved.TabIndex = 267
        Me.lblShemOved.Text = "אלמוני פלוני"
        '
        'grpSikumShaot
        '
        Me.grpSikumShaot.BackColor = System.Drawing.Color.SkyBlue
        Me.grpSikumShaot.Controls.Add(Me.lblSachYamim)
        Me.grpSikumShaot.Controls.Add(Me.Label12)
        Me.grpSikumShaot.Controls.Add(Me.lblSachSachar)
        Me.grpSikumShaot.Controls.Add(Me.lblSach150)
        Me.grpSikumShaot.Controls.Add(Me.lblSach125)
        Me.grpSikumShaot.Controls.Add(Me.lblSachRegilot)
        Me.grpSikumShaot.Controls.Add(Me.lblSachShaot)
        Me.grpSikumShaot.Controls.Add(Me.Label10)
        Me.grpSikumShaot.Controls.Add(Me.Label9)
        Me.grpSikumShaot.Controls.Add(Me.Label8)
        Me.grpSikumShaot.Controls.Add(Me.Label7)
        Me.grpSikumShaot.Controls.Add(Me.Label6)
        Me.grpSikumShaot.Location = New System.Drawing.Point(12, 12)
        Me.grpSikumShaot.Name = "grpSikumShaot"
        Me.grpSikumShaot.Size = New System.Drawing.Size(157, 132)
        Me.grpSikumShaot.TabIndex = 274
        Me.grpSikumShaot.TabStop = False
        Me.grpSikumShaot.Text = "סיכום שעות:"
        '
        'lblSachSachar
        '
        Me.lblSachSachar.AutoSize = True
        Me.lblSachSachar.BackColor = System.Drawing.Color.Transparent
        Me.lblSachSachar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSachSachar.ForeColor = System.Drawing.Color.Navy
        Me.lblSachSachar.Location = New System.Drawing.Point(6, 113)
        Me.lblSachSachar.Name = "lblSachSachar"
        Me.lblSachSachar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSachSachar.Size = New System.Drawing.Size(32, 13)
        Me.lblSachSachar.TabIndex = 278
        Me.lblSachSachar.Text = "0.00"
        Me.lblSachSachar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSach150
        '
        Me.lblSach150.AutoSize = True
        Me.lblSach150.BackColor = System.Drawing.Color.Transparent
        Me.lblSach150.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSach150.ForeColor = System.Drawing.Color.Blue
        Me.lblSach150.Location = New System.Drawing.Point(6, 93)
        Me.lblSach150.Name = "lblSach150"
        Me.lblSach150.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSach150.Size = New System.Drawing.Size(32, 13)
        Me.lblSach150.TabIndex = 277
        Me.lblSach150.Text = "0.00"
        Me.lblSach150.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSach125
        '
        Me.lblSach125.AutoSize = True
        Me.lblSach125.BackColor = System.Drawing.Color.Transparent
        Me.lblSach125.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSach125.ForeColor = System.Drawing.Color.Blue
        Me.lblSach125.Location = New System.Drawing.Point(6, 73)
        Me.lblSach125.Name = "lblSach125"
        Me.lblSach125.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSach125.Size = New System.Drawing.Size(32, 13)
        Me.lblSach125.TabIndex = 276
        Me.lblSach125.Text = "0.00"
        Me.lblSach125.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSachRegilot
        '
        Me.lblSachRegilot.AutoSize = True
        Me.lblSachRegilot.BackColor = System.Drawing.Color.Transparent
        Me.lblSachRegilot.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSachRegilot.ForeColor = System.Drawing.Color.Blue
        Me.lblSachRegilot.Location = New System.Drawing.Point(6, 54)
        Me.lblSachRegilot.Name = "lblSachRegilot"
        Me.lblSachRegilot.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSachRegilot.Size = New System.Drawing.Size(32, 13)
        Me.lblSachRegilot.TabIndex = 275
        Me.lblSachRegilot.Text = "0.00"
        Me.lblSachRegilot.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSachShaot
        '
        Me.lblSachShaot.AutoSize = True
        Me.lblSachShaot.BackColor = System.Drawing.Color.Transparent
        Me.lblSachShaot.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSachShaot.ForeColor = System.Drawing.Color.Blue
        Me.lblSachShaot.Location = New System.Drawing.Point(6, 33)
        Me.lblSachShaot.Name = "lblSachShaot"
        Me.lblSachShaot.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSachShaot.Size = New System.Drawing.Size(32, 13)
        Me.lblSachShaot.TabIndex = 274
        Me.lblSachShaot.Text = "0.00"
        Me.lblSachShaot.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label10.Location = New System.Drawing.Point(73, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 273
        Me.Label10.Text = "סך שכר עבודה :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label9.Location = New System.Drawing.Point(73, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 272
        Me.Label9.Text = "סך שעות 150% :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label8.Location = New System.Drawing.Point(73, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 271
        Me.Label8.Text = "סך שעות 125% :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(73, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 270
        Me.Label7.Text = "סך שעות רגילות :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(73, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 269
        Me.Label6.Text = "סך שעות :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgOvedPic
        '
        Me.imgOvedPic.BackColor = System.Drawing.Color.Transparent
        Me.imgOvedPic.Location = New System.Drawing.Point(175, 12)
        Me.imgOvedPic.Name = "imgOvedPic"
        Me.imgOvedPic.Size = New System.Drawing.Size(139, 132)
        Me.imgOvedPic.TabIndex = 275
        Me.imgOvedPic.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImage = Global.ShaotAvoda.My.Resources.Resources.oie_170313Kl51roDd
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Aharoni", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Blue
        Me.btnPrint.Image = Global.ShaotAvoda.My.Resources.Resources.PRINT7
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(703, 336)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(154, 80)
        Me.btnPrint.TabIndex = 277
        Me.btnPrint.Text = "הדפס"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'chkLeloSachar
        '
        Me.chkLeloSachar.AutoSize = True
        Me.chkLeloSachar.BackColor = System.Drawing.Color.Transparent
        Me.chkLeloSachar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkLeloSachar.Location = New System.Drawing.Point(710, 422)
        Me.chkLeloSachar.Name = "chkLeloSachar"
        Me.chkLeloSachar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLeloSachar.Size = New System.Drawing.Size(138, 17)
        Me.chkLeloSachar.TabIndex = 278
        Me.chkLeloSachar.Text = "אל תציג פרטי שכר"
        Me.chkLeloSachar.UseVisualStyleBackColor = False
        '
        'chkLoPaeil
        '
        Me.chkLoPaeil.AutoSize = True
        Me.chkLoPaeil.BackColor = System.Drawing.Color.Transparent
        Me.chkLoPaeil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkLoPaeil.Location = New System.Drawing.Point(681, 148)
        Me.chkLoPaeil.Name = "chkLoPaeil"
        Me.chkLoPaeil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLoPaeil.Size = New System.Drawing.Size(111, 17)
        Me.chkLoPaeil.TabIndex = 279
        Me.chkLoPaeil.Text = "כולל לא פעילים"
        Me.chkLoPaeil.UseVisualStyleBackColor = False
        '
        'rdbInOutOnly
        '
        Me.rdbInOutOnly.AutoSize = True
        Me.rdbInOutOnly.BackColor = System.Drawing.Color.Transparent
        Me.rdbInOutOnly.ForeColor = System.Drawing.Color.Navy
        Me.rdbInOutOnly.Location = New System.Drawing.Point(517, 163)
        Me.rdbInOutOnly.Name = "rdbInOutOnly"
        Me.rdbInOutOnly.Size = New System.Drawing.Size(158, 17)
        Me.rdbInOutOnly.TabIndex = 280
        Me.rdbInOutOnly.Text = "שעות כניסה ויציאה בלבד"
        Me.rdbInOutOnly.UseVisualStyleBackColor = False
        '
        'rdbSikumShaotSachar
        '
        Me.rdbSikumShaotSachar.AutoSize = True
        Me.rdbSikumShaotSachar.BackColor = System.Drawing.Color.Transparent
        Me.rdbSikumShaotSachar.ForeColor = System.Drawing.Color.Navy
        Me.rdbSikumShaotSachar.Location = New System.Drawing.Point(533, 147)
        Me.rdbSikumShaotSachar.Name = "rdbSikumShaotSachar"
        Me.rdbSikumShaotSachar.Size = New System.Drawing.Size(142, 17)
        Me.rdbSikumShaotSachar.TabIndex = 281
        Me.rdbSikumShaotSachar.Text = "סיכום שעות ושכר יומי"
        Me.rdbSikumShaotSachar.UseVisualStyleBackColor = False
        '
        'dtgSikumShaot
        '
        Me.dtgSikumShaot.AllowUserToAddRows = False
        Me.dtgSikumShaot.AllowUserToDeleteRows = False
        Me.dtgSikumShaot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgSikumShaot.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.dtgSikumShaot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgSikumShaot.Location = New System.Drawing.Point(232, 186)
        Me.dtgSikumShaot.Name = "dtgSikumShaot"
        Me.dtgSikumShaot.Size = New System.Drawing.Size(441, 256)
        Me.dtgSikumShaot.TabIndex = 282
        '
        'lblSachYamim
        '
        Me.lblSachYamim.AutoSize = True
        Me.lblSachYamim.BackColor = System.Drawing.Color.Transparent
        Me.lblSachYamim.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSachYamim.ForeColor = System.Drawing.Color.Blue
        Me.lblSachYamim.Location = New System.Drawing.Point(6, 14)
        Me.lblSachYamim.Name = "lblSachYamim"
        Me.lblSachYamim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSachYamim.Size = New System.Drawing.Size(14, 13)
        Me.lblSachYamim.TabIndex = 280
        Me.lblSachYamim.Text = "0"
        Me.lblSachYamim.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label12.Location = New System.Drawing.Point(73, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 279
        Me.Label12.Text = "סך ימי עבודה :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmDochShaot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ShaotAvoda.My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(895, 451)
        Me.Controls.Add(Me.dtgSikumShaot)
        Me.Controls.Add(Me.rdbSikumShaotSachar)
        Me.Controls.Add(Me.rdbInOutOnly)
        Me.Controls.Add(Me.chkLoPaeil)
        Me.Controls.Add(Me.chkLeloSachar)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.imgOvedPic)
        Me.Controls.Add(Me.grpSikumShaot)
        Me.Controls.Add(Me.grpOvedDetails)
        Me.Controls.Add(Me.lblSikumShaot)
        Me.Controls.Add(Me.dtgShaotChodshi)
        Me.Controls.Add(Me.btnGreen)
        Me.Controls.Add(Me.btnBlue)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtgOvdimList)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstYear)
        Me.Controls.Add(Me.lstChodesh)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDochShaot"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "דו""ח שעות"
        CType(Me.dtgOvdimList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgShaotChodshi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOvedDetails.ResumeLayout(False)
        Me.grpOvedDetails.PerformLayout()
        Me.grpSikumShaot.ResumeLayout(False)
        Me.grpSikumShaot.PerformLayout()
        CType(Me.imgOvedPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgSikumShaot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtgOvdimList As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstYear As System.Windows.Forms.ListBox
    Friend WithEvents lstChodesh As System.Windows.Forms.ListBox
    Friend WithEvents lblSikumShaot As System.Windows.Forms.Label
    Friend WithEvents dtgShaotChodshi As System.Windows.Forms.DataGridView
    Friend WithEvents grpOvedDetails As System.Windows.Forms.GroupBox
    Friend WithEvents grpSikumShaot As System.Windows.Forms.GroupBox
    Friend WithEvents lblShemOved As System.Windows.Forms.Label
    Friend WithEvents lblBasic As System.Windows.Forms.Label
    Friend WithEvents lblBasisYomi As System.Windows.Forms.Label
    Friend WithEvents lblSacharYomi As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSachSachar As System.Windows.Forms.Label
    Friend WithEvents lblSach150 As System.Windows.Forms.Label
    Friend WithEvents lblSach125 As System.Windows.Forms.Label
    Friend WithEvents lblSachRegilot As System.Windows.Forms.Label
    Friend WithEvents lblSachShaot As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents imgOvedPic As System.Windows.Forms.PictureBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents chkLeloSachar As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoPaeil As System.Windows.Forms.CheckBox
    Friend WithEvents rdbInOutOnly As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSikumShaotSachar As System.Windows.Forms.RadioButton
    Friend WithEvents dtgSikumShaot As System.Windows.Forms.DataGridView
    Friend WithEvents lblSachYamim As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
