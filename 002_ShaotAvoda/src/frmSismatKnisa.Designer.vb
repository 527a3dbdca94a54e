<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSismatKnisa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSismatKnisa))
        Me.btnSaveNewSisma = New System.Windows.Forms.Button()
        Me.txtNewSisma = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSaveNewSisma
        '
        Me.btnSaveNewSisma.BackColor = System.Drawing.Color.DimGray
        Me.btnSaveNewSisma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSaveNewSisma.ForeColor = System.Drawing.Color.White
        Me.btnSaveNewSisma.Location = New System.Drawing.Point(50, 80)
        Me.btnSaveNewSisma.Name = "btnSaveNewSisma"
        Me.btnSaveNewSisma.Size = New System.Drawing.Size(138, 26)
        Me.btnSaveNewSisma.TabIndex = 8
        Me.btnSaveNewSisma.Text = "הפעל תוכנה"
        Me.btnSaveNewSisma.UseVisualStyleBackColor = False
        '
        'txtNewSisma
        '
        Me.txtNewSisma.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNewSisma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtNewSisma.Location = New System.Drawing.Point(50, 54)
        Me.txtNewSisma.Name = "txtNewSisma"
        Me.txtNewSisma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewSisma.Size = New System.Drawing.Size(138, 24)
        Me.txtNewSisma.TabIndex = 7
        Me.txtNewSisma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(48, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "נא הקלד סיסמת כניסה"
        '
        'frmSismatKnisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(240, 154)
        Me.Controls.Add(Me.btnSaveNewSisma)
        Me.Controls.Add(Me.txtNewSisma)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSismatKnisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ברוכים הבאים - סיסמת כניסה"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSaveNewSisma As System.Windows.Forms.Button
    Friend WithEvents txtNewSisma As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
