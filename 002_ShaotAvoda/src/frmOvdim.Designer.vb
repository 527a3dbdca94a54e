<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOvdim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOvdim))
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.imgOvedPic = New System.Windows.Forms.PictureBox()
        Me.btnOvedPicLoad = New System.Windows.Forms.Button()
        Me.txtOvedPic = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtPel = New System.Windows.Forms.TextBox()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtFname = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSacharShaa = New System.Windows.Forms.TextBox()
        Me.txtBasisYomi = New System.Windows.Forms.TextBox()
        Me.txtSisma = New System.Windows.Forms.TextBox()
        Me.txtZehut = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBdate = New System.Windows.Forms.DateTimePicker()
        Me.dtgOvdimList = New System.Windows.Forms.DataGridView()
        Me.txtLname = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbMatzav = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbPaeil = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbZachar = New System.Windows.Forms.ComboBox()
        Me.txtHebrewBdate = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtYeladim = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBankName = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtBankNum = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSnifNum = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCheshbonNum = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnAddNewOved = New System.Windows.Forms.Button()
        Me.btnDeleteOved = New System.Windows.Forms.Button()
        Me.btnBitul = New System.Windows.Forms.Button()
        Me.btnSendEmailToOved = New System.Windows.Forms.Button()
        CType(Me.imgOvedPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgOvdimList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Blue
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdate.Location = New System.Drawing.Point(-1, 306)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 53)
        Me.btnUpdate.TabIndex = 23
        Me.btnUpdate.Text = "עדכן פרטים"
        Me.btnUpdate.UseVisualStyleBackColor = False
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
        Me.btnGreen.Location = New System.Drawing.Point(488, -5)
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
        Me.btnBlue.Location = New System.Drawing.Point(519, -5)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(27, 27)
        Me.btnBlue.TabIndex = 217
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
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
        Me.btnSave.Location = New System.Drawing.Point(199, 363)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 53)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "שמור"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'imgOvedPic
        '
        Me.imgOvedPic.BackColor = System.Drawing.Color.Transparent
        Me.imgOvedPic.Location = New System.Drawing.Point(12, 140)
        Me.imgOvedPic.Name = "imgOvedPic"
        Me.imgOvedPic.Size = New System.Drawing.Size(171, 160)
        Me.imgOvedPic.TabIndex = 215
        Me.imgOvedPic.TabStop = False
        '
        'btnOvedPicLoad
        '
        Me.btnOvedPicLoad.BackColor = System.Drawing.SystemColors.Control
        Me.btnOvedPicLoad.Location = New System.Drawing.Point(189, 140)
        Me.btnOvedPicLoad.Name = "btnOvedPicLoad"
        Me.btnOvedPicLoad.Size = New System.Drawing.Size(106, 20)
        Me.btnOvedPicLoad.TabIndex = 214
        Me.btnOvedPicLoad.Text = "העלה תמונת עובד"
        Me.btnOvedPicLoad.UseVisualStyleBackColor = False
        '
        'txtOvedPic
        '
        Me.txtOvedPic.Enabled = False
        Me.txtOvedPic.Location = New System.Drawing.Point(220, 166)
        Me.txtOvedPic.Name = "txtOvedPic"
        Me.txtOvedPic.Size = New System.Drawing.Size(18, 20)
        Me.txtOvedPic.TabIndex = 213
        Me.txtOvedPic.TabStop = False
        Me.txtOvedPic.Visible = False
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(158, 109)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(176, 20)
        Me.txtEmail.TabIndex = 21
        '
        'txtPel
        '
        Me.txtPel.Location = New System.Drawing.Point(158, 66)
        Me.txtPel.Name = "txtPel"
        Me.txtPel.Size = New System.Drawing.Size(92, 20)
        Me.txtPel.TabIndex = 13
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(256, 66)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(105, 20)
        Me.txtTel.TabIndex = 12
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(189, 25)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(74, 20)
        Me.txtZip.TabIndex = 4
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(269, 25)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(123, 20)
        Me.txtCity.TabIndex = 3
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(397, 25)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(237, 20)
        Me.txtAddress.TabIndex = 2
        '
        'txtFname
        '
        Me.txtFname.Location = New System.Drawing.Point(759, 25)
        Me.txtFname.Name = "txtFname"
        Me.txtFname.Size = New System.Drawing.Size(113, 20)
        Me.txtFname.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(287, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 204
        Me.Label8.Text = "אי-מייל:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(220, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 203
        Me.Label5.Text = "נייד:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(301, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 202
        Me.Label6.Text = "טלפון בית:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(225, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 201
        Me.Label3.Text = "מיקוד:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(367, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "עיר:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(594, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 199
        Me.Label2.Text = "כתובת:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(820, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 198
        Me.Label1.Text = "שם פרטי:"
        '
        'txtSacharShaa
        '
        Me.txtSacharShaa.Location = New System.Drawing.Point(493, 109)
        Me.txtSacharShaa.Name = "txtSacharShaa"
        Me.txtSacharShaa.Size = New System.Drawing.Size(68, 20)
        Me.txtSacharShaa.TabIndex = 18
        '
        'txtBasisYomi
        '
        Me.txtBasisYomi.Location = New System.Drawing.Point(419, 109)
        Me.txtBasisYomi.Name = "txtBasisYomi"
        Me.txtBasisYomi.Size = New System.Drawing.Size(68, 20)
        Me.txtBasisYomi.TabIndex = 19
        '
        'txtSisma
        '
        Me.txtSisma.Location = New System.Drawing.Point(340, 109)
        Me.txtSisma.Name = "txtSisma"
        Me.txtSisma.Size = New System.Drawing.Size(73, 20)
        Me.txtSisma.TabIndex = 20
        '
        'txtZehut
        '
        Me.txtZehut.Location = New System.Drawing.Point(438, 66)
        Me.txtZehut.Name = "txtZehut"
        Me.txtZehut.Size = New System.Drawing.Size(122, 20)
        Me.txtZehut.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(493, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 13)
        Me.Label9.TabIndex = 224
        Me.Label9.Text = "*שכר לשעה:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(419, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 223
        Me.Label10.Text = "*שעות בסיס:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(340, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "*סיסמת עובד:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(828, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 221
        Me.Label12.Text = "ת.לידה:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(519, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 220
        Me.Label13.Text = "ת.זהות:"
        '
        'txtBdate
        '
        Me.txtBdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtBdate.Location = New System.Drawing.Point(772, 65)
        Me.txtBdate.Name = "txtBdate"
        Me.txtBdate.RightToLeftLayout = True
        Me.txtBdate.Size = New System.Drawing.Size(99, 20)
        Me.txtBdate.TabIndex = 8
        '
        'dtgOvdimList
        '
        Me.dtgOvdimList.AllowUserToAddRows = False
        Me.dtgOvdimList.AllowUserToDeleteRows = False
        Me.dtgOvdimList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgOvdimList.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.dtgOvdimList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgOvdimList.Location = New System.Drawing.Point(301, 140)
        Me.dtgOvdimList.Name = "dtgOvdimList"
        Me.dtgOvdimList.Size = New System.Drawing.Size(570, 274)
        Me.dtgOvdimList.TabIndex = 233
        '
        'txtLname
        '
        Me.txtLname.Location = New System.Drawing.Point(640, 25)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.Size = New System.Drawing.Size(113, 20)
        Me.txtLname.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(686, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 13)
        Me.Label14.TabIndex = 234
        Me.Label14.Text = "*שם משפחה:"
        '
        'cmbMatzav
        '
        Me.cmbMatzav.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatzav.FormattingEnabled = True
        Me.cmbMatzav.Items.AddRange(New Object() {"רווק", "נשוי", "גרוש", "אלמן"})
        Me.cmbMatzav.Location = New System.Drawing.Point(117, 24)
        Me.cmbMatzav.Name = "cmbMatzav"
        Me.cmbMatzav.Size = New System.Drawing.Size(66, 21)
        Me.cmbMatzav.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(135, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 237
        Me.Label15.Text = "סטאטוס:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(78, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.TabIndex = 239
        Me.Label16.Text = "פעיל:"
        '
        'cmbPaeil
        '
        Me.cmbPaeil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaeil.FormattingEnabled = True
        Me.cmbPaeil.Items.AddRange(New Object() {"כן", "לא"})
        Me.cmbPaeil.Location = New System.Drawing.Point(70, 24)
        Me.cmbPaeil.Name = "cmbPaeil"
        Me.cmbPaeil.Size = New System.Drawing.Size(41, 21)
        Me.cmbPaeil.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(40, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 13)
        Me.Label17.TabIndex = 241
        Me.Label17.Text = "מין:"
        '
        'cmbZachar
        '
        Me.cmbZachar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZachar.FormattingEnabled = True
        Me.cmbZachar.Items.AddRange(New Object() {"זכר", "נקבה"})
        Me.cmbZachar.Location = New System.Drawing.Point(10, 24)
        Me.cmbZachar.Name = "cmbZachar"
        Me.cmbZachar.Size = New System.Drawing.Size(54, 21)
        Me.cmbZachar.TabIndex = 7
        '
        'txtHebrewBdate
        '
        Me.txtHebrewBdate.Enabled = False
        Me.txtHebrewBdate.Location = New System.Drawing.Point(566, 66)
        Me.txtHebrewBdate.Name = "txtHebrewBdate"
        Me.txtHebrewBdate.Size = New System.Drawing.Size(203, 20)
        Me.txtHebrewBdate.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(698, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 242
        Me.Label18.Text = "ת.לידה עברי:"
        '
        'txtYeladim
        '
        Me.txtYeladim.Location = New System.Drawing.Point(367, 66)
        Me.txtYeladim.Name = "txtYeladim"
        Me.txtYeladim.Size = New System.Drawing.Size(66, 20)
        Me.txtYeladim.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(376, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 244
        Me.Label19.Text = "מס' ילדים:"
        '
        'txtBankName
        '
        Me.txtBankName.Location = New System.Drawing.Point(765, 109)
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(106, 20)
        Me.txtBankName.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(826, 93)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 13)
        Me.Label20.TabIndex = 246
        Me.Label20.Text = "שם בנק:"
        '
        'txtBankNum
        '
        Me.txtBankNum.Location = New System.Drawing.Point(714, 109)
        Me.txtBankNum.Name = "txtBankNum"
        Me.txtBankNum.Size = New System.Drawing.Size(45, 20)
        Me.txtBankNum.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(714, 93)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 248
        Me.Label21.Text = "מס' בנק:"
        '
        'txtSnifNum
        '
        Me.txtSnifNum.Location = New System.Drawing.Point(658, 109)
        Me.txtSnifNum.Name = "txtSnifNum"
        Me.txtSnifNum.Size = New System.Drawing.Size(50, 20)
        Me.txtSnifNum.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(658, 93)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 13)
        Me.Label22.TabIndex = 250
        Me.Label22.Text = "מס' סניף:"
        '
        'txtCheshbonNum
        '
        Me.txtCheshbonNum.Location = New System.Drawing.Point(566, 109)
        Me.txtCheshbonNum.Name = "txtCheshbonNum"
        Me.txtCheshbonNum.Size = New System.Drawing.Size(86, 20)
        Me.txtCheshbonNum.TabIndex = 17
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(590, 93)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 13)
        Me.Label23.TabIndex = 252
        Me.Label23.Text = "מס' חשבון:"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(10, 66)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemark.Size = New System.Drawing.Size(143, 63)
        Me.txtRemark.TabIndex = 22
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(114, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 13)
        Me.Label24.TabIndex = 254
        Me.Label24.Text = "הערות:"
        '
        'btnAddNewOved
        '
        Me.btnAddNewOved.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddNewOved.BackColor = System.Drawing.Color.Transparent
        Me.btnAddNewOved.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnAddNewOved.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddNewOved.FlatAppearance.BorderSize = 0
        Me.btnAddNewOved.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAddNewOved.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddNewOved.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnAddNewOved.ForeColor = System.Drawing.Color.Blue
        Me.btnAddNewOved.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddNewOved.Location = New System.Drawing.Point(199, 304)
        Me.btnAddNewOved.Name = "btnAddNewOved"
        Me.btnAddNewOved.Size = New System.Drawing.Size(100, 53)
        Me.btnAddNewOved.TabIndex = 24
        Me.btnAddNewOved.Text = "עובד חדש"
        Me.btnAddNewOved.UseVisualStyleBackColor = False
        '
        'btnDeleteOved
        '
        Me.btnDeleteOved.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDeleteOved.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteOved.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnDeleteOved.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteOved.FlatAppearance.BorderSize = 0
        Me.btnDeleteOved.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDeleteOved.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteOved.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnDeleteOved.ForeColor = System.Drawing.Color.Blue
        Me.btnDeleteOved.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteOved.Location = New System.Drawing.Point(99, 306)
        Me.btnDeleteOved.Name = "btnDeleteOved"
        Me.btnDeleteOved.Size = New System.Drawing.Size(100, 53)
        Me.btnDeleteOved.TabIndex = 257
        Me.btnDeleteOved.Text = "מחק עובד"
        Me.btnDeleteOved.UseVisualStyleBackColor = False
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
        Me.btnBitul.Location = New System.Drawing.Point(-1, 363)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(100, 53)
        Me.btnBitul.TabIndex = 258
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = False
        '
        'btnSendEmailToOved
        '
        Me.btnSendEmailToOved.Location = New System.Drawing.Point(156, 88)
        Me.btnSendEmailToOved.Name = "btnSendEmailToOved"
        Me.btnSendEmailToOved.Size = New System.Drawing.Size(128, 23)
        Me.btnSendEmailToOved.TabIndex = 259
        Me.btnSendEmailToOved.Text = "שלח אי-מייל לעובד"
        Me.btnSendEmailToOved.UseVisualStyleBackColor = True
        '
        'frmOvdim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(884, 417)
        Me.Controls.Add(Me.btnSendEmailToOved)
        Me.Controls.Add(Me.btnBitul)
        Me.Controls.Add(Me.btnDeleteOved)
        Me.Controls.Add(Me.btnAddNewOved)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtCheshbonNum)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtSnifNum)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtBankNum)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtBankName)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtYeladim)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtHebrewBdate)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbZachar)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmbPaeil)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmbMatzav)
        Me.Controls.Add(Me.txtLname)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.dtgOvdimList)
        Me.Controls.Add(Me.txtBdate)
        Me.Controls.Add(Me.txtSacharShaa)
        Me.Controls.Add(Me.txtBasisYomi)
        Me.Controls.Add(Me.txtSisma)
        Me.Controls.Add(Me.txtZehut)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnGreen)
        Me.Controls.Add(Me.btnBlue)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.imgOvedPic)
        Me.Controls.Add(Me.btnOvedPicLoad)
        Me.Controls.Add(Me.txtOvedPic)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtPel)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtFname)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOvdim"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "פרטי עובדים"
        CType(Me.imgOvedPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgOvdimList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents imgOvedPic As System.Windows.Forms.PictureBox
    Friend WithEvents btnOvedPicLoad As System.Windows.Forms.Button
    Friend WithEvents txtOvedPic As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtPel As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFname As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSacharShaa As System.Windows.Forms.TextBox
    Friend WithEvents txtBasisYomi As System.Windows.Forms.TextBox
    Friend WithEvents txtSisma As System.Windows.Forms.TextBox
    Friend WithEvents txtZehut As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtgOvdimList As System.Windows.Forms.DataGridView
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbMatzav As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbPaeil As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbZachar As System.Windows.Forms.ComboBox
    Friend WithEvents txtHebrewBdate As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtYeladim As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtBankName As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtBankNum As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSnifNum As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCheshbonNum As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnAddNewOved As System.Windows.Forms.Button
    Friend WithEvents btnDeleteOved As System.Windows.Forms.Button
    Friend WithEvents btnBitul As System.Windows.Forms.Button
    Friend WithEvents btnSendEmailToOved As System.Windows.Forms.Button
End Class
