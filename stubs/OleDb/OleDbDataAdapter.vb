' Stand-in for System.Data.OleDb's OleDbDataAdapter: Fill reads a SELECT into the named table of a
' DataSet (and runs any other statement, such as a DELETE); Update writes the table's added and changed
' rows through the OleDbCommandBuilder made on it. Both open a closed connection and close it again.
Namespace Global.System.Data.OleDb

    Friend Class OleDbDataAdapter

        Public Property SelectCommand As OleDbCommand
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return WithConnection(
                Function()
                    If Not SelectCommand.IsQuery Then
                        SelectCommand.ExecuteNonQuery()
                        Return 0
                    End If
                    Dim result As DataTable = SelectCommand.ExecuteTable()
                    If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
                    Dim table As DataTable = dataSet.Tables(srcTable)
                    For Each column As DataColumn In result.Columns
                        If Not table.Columns.Contains(column.ColumnName) Then table.Columns.Add(column.ColumnName, column.DataType)
                    Next
                    For Each source As DataRow In result.Rows
                        Dim row As DataRow = table.NewRow()
                        For Each column As DataColumn In result.Columns
                            row(column.ColumnName) = source(column)
                        Next
                        table.Rows.Add(row)
                        row.AcceptChanges()
                    Next
                    Return result.Rows.Count
                End Function)
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return WithConnection(
                Function()
                    Dim count As Integer = 0
                    For Each row As DataRow In dataSet.Tables(srcTable).Rows
                        ' Only added and changed rows are written; a deleted row is passed over
                        ' here, where the real OleDbDataAdapter sends it a DELETE.
                        If row.RowState = DataRowState.Added OrElse row.RowState = DataRowState.Modified Then
                            If Builder Is Nothing Then Throw New InvalidOperationException("Update requires a command builder on the data adapter.")
                            count += Builder.CommandFor(row).ExecuteNonQuery()
                            row.AcceptChanges()
                        End If
                    Next
                    Return count
                End Function)
        End Function

        Private Function WithConnection(work As Func(Of Integer)) As Integer
            Dim con As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = con.State = ConnectionState.Closed
            If wasClosed Then con.Open()
            Try
                Return work()
            Finally
                If wasClosed Then con.Close()
            End Try
        End Function

    End Class

End Namespace
