' Stand-in for Microsoft's ReportViewer (Microsoft.Reporting.WinForms), which no registry serves here,
' compiled into ShaotAvoda. Only what frmDochShaot and frmDochPrint call. It shows plainly what the
' report was given: the business and employee header with the logo (when external images are allowed),
' the table's rows under the captions that the parameters give (a column whose caption is empty is
' left out), and the totals.
Namespace Global.Microsoft.Reporting.WinForms

    Friend Class ReportParameter
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As String
        Public ReadOnly Property Visible As Boolean

        Public Sub New(name As String, value As String, isVisible As Boolean)
            Me.Name = name
            Me.Value = value
            Visible = isVisible
        End Sub
    End Class

    Friend Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Friend Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property EnableExternalImages As Boolean
        Friend ReadOnly Parameters As New Dictionary(Of String, String)
        Friend Event ParametersSet()

        ''' <summary>
        ''' Any parameter name is taken, where the real LocalReport throws for a parameter its
        ''' report does not define; the Visible flag is stored but never read.
        ''' </summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p As ReportParameter In parameters
                Me.Parameters(p.Name) = p.Value
            Next
            RaiseEvent ParametersSet()
        End Sub
    End Class

    Friend Class ReportViewer
        Inherits Panel

        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly logo As New PictureBox With {.Dock = DockStyle.Top, .Height = 80, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(8)}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                        .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private ReadOnly totals As New Label With {.Dock = DockStyle.Bottom, .AutoSize = True, .Padding = New Padding(8)}

        Public Sub New()
            BackColor = Color.White
            RightToLeft = RightToLeft.Yes
            Controls.AddRange(New Control() {grid, totals, header, logo})
            AddHandler LocalReport.ParametersSet, AddressOf ShowReport
        End Sub

        Private Function Parameter(name As String) As String
            Dim value As String = Nothing
            LocalReport.Parameters.TryGetValue(name, value)
            Return If(value, "")
        End Function

        ''' <summary>
        ''' The view is redrawn each time SetParameters is called, from the fixed layout below
        ''' rather than a report definition, and only the first data source is read.
        ''' </summary>
        Private Sub ShowReport()
            Dim logoFile As String = Parameter("Logo")
            logo.Visible = LocalReport.EnableExternalImages AndAlso logoFile.StartsWith("File:", StringComparison.OrdinalIgnoreCase)
            If logo.Visible Then logo.ImageLocation = logoFile.Substring(5).Replace("\", "/")

            header.Text = String.Join(vbCrLf, Parameter("ShemEsek"), Parameter("KtovetEirMikud"), Parameter("TelFax"), Parameter("Email"), "",
                                      Parameter("ShemOved"), "תאריך הדפסה: " & Parameter("PrintDate"))

            Dim captions As New Dictionary(Of String, String) From {
                {"Wdate", "תאריך"}, {"TimeIn", Parameter("Knisa")}, {"TimeOut", Parameter("Yetzia")}, {"Remark", Parameter("Heara")},
                {"SachShaot", "סך שעות"}, {"Regilot", "רגילות"}, {"Sach125", "125%"}, {"Sach150", "150%"}, {"SacharYomi", Parameter("Kesef")}}
            Dim table As DataTable = TryCast(LocalReport.DataSources(0).Value, DataTable)
            grid.Columns.Clear()
            Dim shown As New List(Of DataColumn)
            If table IsNot Nothing Then
                For Each column As DataColumn In table.Columns
                    If captions.ContainsKey(column.ColumnName) AndAlso captions(column.ColumnName) <> "" Then
                        grid.Columns.Add(column.ColumnName, captions(column.ColumnName))
                        shown.Add(column)
                    End If
                Next
                For Each row As DataRow In table.Rows
                    grid.Rows.Add(shown.ConvertAll(Function(c) row(c)).ToArray())
                Next
            End If

            totals.Text = "סך שעות: " & Parameter("AllSachShaot") & "   רגילות: " & Parameter("Regilot") &
                          "   125%: " & Parameter("Sach125") & "   150%: " & Parameter("Sach150")
            If Parameter("Kesef") <> "" Then totals.Text &= "   " & Parameter("Kesef") & ": " & Parameter("SacharYomi1")
        End Sub

    End Class

End Namespace
