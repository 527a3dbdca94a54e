<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDochPrint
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
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDochPrint))
        Me.dtDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsReport = New ShaotAvoda.dsReport()
        Me.rpvShaot = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.dtDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtDataBindingSource
        '
        Me.dtDataBindingSource.DataMember = "dtData"
        Me.dtDataBindingSource.DataSource = Me.dsReport
        '
        'dsReport
        '
        Me.dsReport.DataSetName = "dsReport"
        Me.dsReport.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rpvShaot
        '
        Me.rpvShaot.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "dsReport_dtData"
        ReportDataSource1.Value = Me.dtDataBindingSource
        Me.rpvShaot.LocalReport.DataSources.Add(ReportDataSource1)
        Me.rpvShaot.Location = New System.Drawing.Point(0, 0)
        Me.rpvShaot.Name = "rpvShaot"
        Me.rpvShaot.Size = New System.Drawing.Size(784, 561)
        Me.rpvShaot.TabIndex = 0
        '
        'frmDochPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.rpvShaot)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDochPrint"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "הדפסת דוח שעות"
        CType(Me.dtDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rpvShaot As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents dtDataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dsReport As ShaotAvoda.dsReport
End Class
