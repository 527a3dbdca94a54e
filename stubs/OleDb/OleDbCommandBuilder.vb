' Stand-in for System.Data.OleDb's OleDbCommandBuilder: made on an adapter whose SELECT reads one table,
' it gives that adapter's Update an INSERT for each new row and an UPDATE for each changed row. The
' UPDATE finds its row by the table's key; a new row leaves an empty AutoNumber key to the database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbCommandBuilder

        Private ReadOnly adapter As OleDbDataAdapter

        Public Sub New(adapter As OleDbDataAdapter)
            Me.adapter = adapter
            adapter.Builder = Me
        End Sub

        Friend Function CommandFor(row As DataRow) As OleDbCommand
            Dim query As OleDbCommand = adapter.SelectCommand
            Dim table As String = Text.RegularExpressions.Regex.Match(query.CommandText, "\bFROM\s+\[?(\w+)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
            Dim key As String = Nothing
            Dim columns As New Collections.Generic.List(Of String)
            Using info As New SqliteCommand("PRAGMA table_info(" & table & ")", query.Connection.Sqlite)
                Using r As SqliteDataReader = info.ExecuteReader()
                    While r.Read()
                        Dim name As String = r.GetString(1)
                        If r.GetInt64(5) > 0 Then key = name
                        If row.Table.Columns.Contains(name) AndAlso Not (name = key AndAlso IsDBNull(row(name))) Then columns.Add(name)
                    End While
                End Using
            End Using

            Dim cmd As New OleDbCommand("", query.Connection)
            If row.RowState = DataRowState.Added Then
                cmd.CommandText = "INSERT INTO [" & table & "] ([" & String.Join("], [", columns) & "]) VALUES (" &
                                  String.Join(", ", columns.ConvertAll(Function(c) "?")) & ")"
            Else
                columns.Remove(key)
                cmd.CommandText = "UPDATE [" & table & "] SET " & String.Join(", ", columns.ConvertAll(Function(c) "[" & c & "] = ?")) &
                                  " WHERE [" & key & "] = ?"
            End If
            For Each c As String In columns
                cmd.Parameters.AddWithValue(c, row(c))
            Next
            If row.RowState = DataRowState.Modified Then cmd.Parameters.AddWithValue(key, row(key, DataRowVersion.Original))
            Return cmd
        End Function

    End Class

End Namespace
