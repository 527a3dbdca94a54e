' Stand-in for System.Data.OleDb's OleDbCommand and its parameters: the command that an
' OleDbDataAdapter runs. Its Access SQL is translated by AccessSql and run on SQLite; "?" placeholders
' take the parameters by position, and dates go in and out as Access keeps them (days since 30 Dec 1899).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Friend Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Friend Class OleDbCommand

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Friend ReadOnly Property IsQuery As Boolean
            Get
                Return CommandText.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Private Function Prepare() As SqliteCommand
            Dim cmd As New SqliteCommand(AccessSql.Translate(CommandText), Connection.Sqlite)
            For i As Integer = 0 To Parameters.Count - 1
                cmd.Parameters.AddWithValue("@p" & (i + 1), ToSqlite(Parameters(i).Value))
            Next
            Return cmd
        End Function

        Friend Shared Function ToSqlite(value As Object) As Object
            If TypeOf value Is Date Then Return CDate(value).ToOADate()
            Return value
        End Function

        Friend Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' Reads the whole result. Columns declared as dates come back as Date; a computed column's
        ' numbers are Double, whatever values one result holds, as Access types it by its expression:
        ' a later Fill into the same table then keeps 7.5 where an earlier one held only 8.
        Friend Function ExecuteTable() As DataTable
            Dim table As New DataTable()
            Using cmd As SqliteCommand = Prepare()
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Dim isDate(r.FieldCount - 1) As Boolean
                    Dim computed(r.FieldCount - 1) As Boolean
                    Dim types(r.FieldCount - 1) As Type
                    For i As Integer = 0 To r.FieldCount - 1
                        Dim decl As String = r.GetDataTypeName(i).ToUpperInvariant()
                        computed(i) = decl = ""
                        isDate(i) = decl.Contains("DATE") OrElse decl.Contains("TIME")
                        types(i) = If(isDate(i), GetType(Date), r.GetFieldType(i))
                    Next
                    Dim rows As New Collections.Generic.List(Of Object())
                    While r.Read()
                        Dim values(r.FieldCount - 1) As Object
                        For i As Integer = 0 To r.FieldCount - 1
                            If r.IsDBNull(i) Then
                                values(i) = DBNull.Value
                            ElseIf isDate(i) Then
                                values(i) = Date.FromOADate(r.GetDouble(i))
                            Else
                                values(i) = r.GetValue(i)
                                If computed(i) AndAlso TypeOf values(i) Is Long Then values(i) = CDbl(values(i))
                                If types(i) Is GetType(Object) OrElse TypeOf values(i) Is Double Then types(i) = values(i).GetType()
                            End If
                        Next
                        rows.Add(values)
                    End While
                    For i As Integer = 0 To r.FieldCount - 1
                        table.Columns.Add(r.GetName(i), types(i))
                    Next
                    For Each values As Object() In rows
                        table.Rows.Add(values)
                    Next
                End Using
            End Using
            Return table
        End Function

    End Class

End Namespace
