<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShonot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShonot))
        Me.btnShadregNow = New System.Windows.Forms.Button()
        Me.btnEzra = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnShadregNow
        '
        Me.btnShadregNow.Location = New System.Drawing.Point(20, 20)
        Me.btnShadregNow.Name = "btnShadregNow"
        Me.btnShadregNow.Size = New System.Drawing.Size(160, 30)
        Me.btnShadregNow.TabIndex = 0
        Me.btnShadregNow.Text = "שדרג תוכנה כעת"
        Me.btnShadregNow.UseVisualStyleBackColor = True
        '
        'btnEzra
        '
        Me.btnEzra.Location = New System.Drawing.Point(20, 60)
        Me.btnEzra.Name = "btnEzra"
        Me.btnEzra.Size = New System.Drawing.Size(160, 30)
        Me.btnEzra.TabIndex = 1
        Me.btnEzra.Text = "בקשת עזרה באי-מייל"
        Me.btnEzra.UseVisualStyleBackColor = True
        '
        'frmShonot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.frmBackRnd1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(200, 110)
        Me.Controls.Add(Me.btnShadregNow)
        Me.Controls.Add(Me.btnEzra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShonot"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שונות"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnShadregNow As System.Windows.Forms.Button
    Friend WithEvents btnEzra As System.Windows.Forms.Button
End Class
