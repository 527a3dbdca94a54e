<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShaotAvoda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShaotAvoda))
        Me.lstChodesh = New System.Windows.Forms.ListBox()
        Me.lstYear = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtgOvdimList = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTdate = New System.Windows.Forms.MonthCalendar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.btnUpdateWorkDayHours = New System.Windows.Forms.Button()
        Me.btnAddNewDay = New System.Windows.Forms.Button()
        Me.btnDeleteWorkDay = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.txtIn = New System.Windows.Forms.MaskedTextBox()
        Me.txtOut = New System.Windows.Forms.MaskedTextBox()
        Me.lblDateChosen = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtgShaotChodshi = New System.Windows.Forms.DataGridView()
        Me.lblSikumShaot = New System.Windows.Forms.Label()
        Me.chkLoPaeil = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblYomName = New System.Windows.Forms.Label()
        Me.btnChofesh = New System.Windows.Forms.Button()
        Me.btnMachala = New System.Windows.Forms.Button()
        CType(Me.dtgOvdimList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgShaotChodshi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstChodesh
        '
        Me.lstChodesh.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lstChodesh.FormattingEnabled = True
        Me.lstChodesh.Location = New System.Drawing.Point(820, 41)
        Me.lstChodesh.Name = "lstChodesh"
        Me.lstChodesh.Size = New System.Drawing.Size(73, 95)
        Me.lstChodesh.TabIndex = 0
        '
        'lstYear
        '
        Me.lstYear.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lstYear.FormattingEnabled = True
        Me.lstYear.Location = New System.Drawing.Point(691, 41)
        Me.lstYear.Name = "lstYear"
        Me.lstYear.Size = New System.Drawing.Size(73, 95)
        Me.lstYear.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(713, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "בחר שנה:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(835, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "בחר חודש:"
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
        Me.dtgOvdimList.Location = New System.Drawing.Point(691, 162)
        Me.dtgOvdimList.Name = "dtgOvdimList"
        Me.dtgOvdimList.Size = New System.Drawing.Size(202, 274)
        Me.dtgOvdimList.TabIndex = 234
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(818, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 235
        Me.Label3.Text = "בחר שם עובד:"
        '
        'txtTdate
        '
        Me.txtTdate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtTdate.BackColor = System.Drawing.Color.White
        Me.txtTdate.ForeColor = System.Drawing.Color.Blue
        Me.txtTdate.Location = New System.Drawing.Point(408, 42)
        Me.txtTdate.Name = "txtTdate"
        Me.txtTdate.TabIndex = 236
        Me.txtTdate.TitleBackColor = System.Drawing.Color.White
        Me.txtTdate.TitleForeColor = System.Drawing.Color.SteelBlue
        Me.txtTdate.TrailingForeColor = System.Drawing.Color.DarkRed
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(453, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 237
        Me.Label4.Text = "כניסה:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(407, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 238
        Me.Label5.Text = "יציאה:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(586, 283)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 239
        Me.Label6.Text = "הערה ליום זה:"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(407, 299)
        Me.txtRemark.MaxLength = 19
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(255, 20)
        Me.txtRemark.TabIndex = 266
        '
        'btnUpdateWorkDayHours
        '
        Me.btnUpdateWorkDayHours.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnUpdateWorkDayHours.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdateWorkDayHours.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnUpdateWorkDayHours.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdateWorkDayHours.FlatAppearance.BorderSize = 0
        Me.btnUpdateWorkDayHours.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnUpdateWorkDayHours.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateWorkDayHours.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnUpdateWorkDayHours.ForeColor = System.Drawing.Color.Blue
        Me.btnUpdateWorkDayHours.Image = My.Resources.Resources.PCLIP2
        Me.btnUpdateWorkDayHours.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdateWorkDayHours.Location = New System.Drawing.Point(502, 325)
        Me.btnUpdateWorkDayHours.Name = "btnUpdateWorkDayHours"
        Me.btnUpdateWorkDayHours.Size = New System.Drawing.Size(74, 111)
        Me.btnUpdateWorkDayHours.TabIndex = 260
        Me.btnUpdateWorkDayHours.Text = "עדכן"
        Me.btnUpdateWorkDayHours.UseVisualStyleBackColor = False
        '
        'btnAddNewDay
        '
        Me.btnAddNewDay.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddNewDay.BackColor = System.Drawing.Color.Transparent
        Me.btnAddNewDay.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnAddNewDay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddNewDay.FlatAppearance.BorderSize = 0
        Me.btnAddNewDay.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnAddNewDay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddNewDay.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnAddNewDay.ForeColor = System.Drawing.Color.Blue
        Me.btnAddNewDay.Image = My.Resources.Resources.WRITE3
        Me.btnAddNewDay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddNewDay.Location = New System.Drawing.Point(589, 325)
        Me.btnAddNewDay.Name = "btnAddNewDay"
        Me.btnAddNewDay.Size = New System.Drawing.Size(74, 111)
        Me.btnAddNewDay.TabIndex = 267
        Me.btnAddNewDay.Text = "הוסף"
        Me.btnAddNewDay.UseVisualStyleBackColor = False
        '
        'btnDeleteWorkDay
        '
        Me.btnDeleteWorkDay.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDeleteWorkDay.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteWorkDay.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnDeleteWorkDay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteWorkDay.FlatAppearance.BorderSize = 0
        Me.btnDeleteWorkDay.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnDeleteWorkDay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteWorkDay.Font = New System.Drawing.Font("Aharoni", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnDeleteWorkDay.ForeColor = System.Drawing.Color.Blue
        Me.btnDeleteWorkDay.Image = My.Resources.Resources.DELETE
        Me.btnDeleteWorkDay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDeleteWorkDay.Location = New System.Drawing.Point(408, 325)
        Me.btnDeleteWorkDay.Name = "btnDeleteWorkDay"
        Me.btnDeleteWorkDay.Size = New System.Drawing.Size(74, 111)
        Me.btnDeleteWorkDay.TabIndex = 258
        Me.btnDeleteWorkDay.Text = "מחק"
        Me.btnDeleteWorkDay.UseVisualStyleBackColor = False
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
        Me.btnGreen.Location = New System.Drawing.Point(761, 2)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(25, 28)
        Me.btnGreen.TabIndex = 262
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
        Me.btnBlue.Location = New System.Drawing.Point(792, 2)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(27, 27)
        Me.btnBlue.TabIndex = 261
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
        '
        'txtIn
        '
        Me.txtIn.Location = New System.Drawing.Point(453, 232)
        Me.txtIn.Mask = "00:00"
        Me.txtIn.Name = "txtIn"
        Me.txtIn.Size = New System.Drawing.Size(38, 20)
        Me.txtIn.TabIndex = 264
        Me.txtIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIn.ValidatingType = GetType(Date)
        '
        'txtOut
        '
        Me.txtOut.Location = New System.Drawing.Point(408, 232)
        Me.txtOut.Mask = "00:00"
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(38, 20)
        Me.txtOut.TabIndex = 265
        Me.txtOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtOut.ValidatingType = GetType(Date)
        '
        'lblDateChosen
        '
        Me.lblDateChosen.AutoSize = True
        Me.lblDateChosen.BackColor = System.Drawing.Color.Transparent
        Me.lblDateChosen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDateChosen.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblDateChosen.Location = New System.Drawing.Point(576, 232)
        Me.lblDateChosen.Name = "lblDateChosen"
        Me.lblDateChosen.Size = New System.Drawing.Size(90, 17)
        Me.lblDateChosen.TabIndex = 266
        Me.lblDateChosen.Text = "00/00/0000"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(587, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 268
        Me.Label7.Text = "תאריך עבודה:"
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
        Me.dtgShaotChodshi.Location = New System.Drawing.Point(12, 42)
        Me.dtgShaotChodshi.Name = "dtgShaotChodshi"
        Me.dtgShaotChodshi.Size = New System.Drawing.Size(364, 394)
        Me.dtgShaotChodshi.TabIndex = 269
        '
        'lblSikumShaot
        '
        Me.lblSikumShaot.AutoSize = True
        Me.lblSikumShaot.BackColor = System.Drawing.Color.Transparent
        Me.lblSikumShaot.Font = New System.Drawing.Font("Aharoni", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSikumShaot.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblSikumShaot.Location = New System.Drawing.Point(33, 26)
        Me.lblSikumShaot.Name = "lblSikumShaot"
        Me.lblSikumShaot.Size = New System.Drawing.Size(100, 14)
        Me.lblSikumShaot.TabIndex = 270
        Me.lblSikumShaot.Text = "סיכום שעות עבודה:"
        '
        'chkLoPaeil
        '
        Me.chkLoPaeil.AutoSize = True
        Me.chkLoPaeil.BackColor = System.Drawing.Color.Transparent
        Me.chkLoPaeil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkLoPaeil.Location = New System.Drawing.Point(691, 145)
        Me.chkLoPaeil.Name = "chkLoPaeil"
        Me.chkLoPaeil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLoPaeil.Size = New System.Drawing.Size(111, 17)
        Me.chkLoPaeil.TabIndex = 280
        Me.chkLoPaeil.Text = "כולל לא פעילים"
        Me.chkLoPaeil.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label8.Location = New System.Drawing.Point(500, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 282
        Me.Label8.Text = "יום בשבוע:"
        '
        'lblYomName
        '
        Me.lblYomName.AutoSize = True
        Me.lblYomName.BackColor = System.Drawing.Color.Transparent
        Me.lblYomName.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblYomName.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblYomName.Location = New System.Drawing.Point(510, 232)
        Me.lblYomName.Name = "lblYomName"
        Me.lblYomName.Size = New System.Drawing.Size(32, 13)
        Me.lblYomName.TabIndex = 281
        Me.lblYomName.Text = "ראשון"
        '
        'btnChofesh
        '
        Me.btnChofesh.Location = New System.Drawing.Point(535, 254)
        Me.btnChofesh.Name = "btnChofesh"
        Me.btnChofesh.Size = New System.Drawing.Size(133, 22)
        Me.btnChofesh.TabIndex = 283
        Me.btnChofesh.Text = "צור יום זה כיום חופש"
        Me.btnChofesh.UseVisualStyleBackColor = True
        '
        'btnMachala
        '
        Me.btnMachala.Location = New System.Drawing.Point(403, 254)
        Me.btnMachala.Name = "btnMachala"
        Me.btnMachala.Size = New System.Drawing.Size(126, 22)
        Me.btnMachala.TabIndex = 284
        Me.btnMachala.Text = "צור יום זה כיום מחלה"
        Me.btnMachala.UseVisualStyleBackColor = True
        '
        'frmShaotAvoda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(905, 461)
        Me.Controls.Add(Me.btnMachala)
        Me.Controls.Add(Me.btnChofesh)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblYomName)
        Me.Controls.Add(Me.chkLoPaeil)
        Me.Controls.Add(Me.lblSikumShaot)
        Me.Controls.Add(Me.dtgShaotChodshi)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblDateChosen)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.txtIn)
        Me.Controls.Add(Me.btnGreen)
        Me.Controls.Add(Me.btnBlue)
        Me.Controls.Add(Me.btnUpdateWorkDayHours)
        Me.Controls.Add(Me.btnAddNewDay)
        Me.Controls.Add(Me.btnDeleteWorkDay)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTdate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtgOvdimList)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstYear)
        Me.Controls.Add(Me.lstChodesh)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShaotAvoda"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ניהול שעות עבודה"
        CType(Me.dtgOvdimList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgShaotChodshi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstChodesh As System.Windows.Forms.ListBox
    Friend WithEvents lstYear As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtgOvdimList As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTdate As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdateWorkDayHours As System.Windows.Forms.Button
    Friend WithEvents btnAddNewDay As System.Windows.Forms.Button
    Friend WithEvents btnDeleteWorkDay As System.Windows.Forms.Button
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents txtIn As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtOut As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblDateChosen As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtgShaotChodshi As System.Windows.Forms.DataGridView
    Friend WithEvents lblSikumShaot As System.Windows.Forms.Label
    Friend WithEvents chkLoPaeil As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblYomName As System.Windows.Forms.Label
    Friend WithEvents btnChofesh As System.Windows.Forms.Button
    Friend WithEvents btnMachala As System.Windows.Forms.Button
End Class
