' Stand-in for System.Data.OleDb's OleDbConnection, compiled into both programs in place of Mono's
' (which throws NotImplementedException). It opens the SQLite file that the Data Source names, through
' Mono.Data.Sqlite, and creates it from the shipped Schema.sql when it does not exist yet.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection

        Public Property ConnectionString As String = ""
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim path As String = DataSource()
            Dim isNew As Boolean = Not IO.File.Exists(path)
            AccessSql.RegisterFunctions()
            Sqlite = New SqliteConnection("Data Source=" & path)
            Sqlite.Open()
            If isNew Then
                Using script As New IO.StreamReader(GetType(OleDbConnection).Assembly.GetManifestResourceStream("Schema.sql"))
                    Using cmd As New SqliteCommand(script.ReadToEnd(), Sqlite)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Close()
            Sqlite = Nothing
        End Sub

        ' The file named by "Data Source=" in the connection string; "\" separates folders, as on Windows.
        Private Function DataSource() As String
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return pair(1).Trim().Replace("\", "/")
                End If
            Next
            Throw New InvalidOperationException("The connection string names no Data Source.")
        End Function

    End Class

End Namespace
