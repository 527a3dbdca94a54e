' Part of the OleDb stand-in: turns the Access SQL that the forms write into SQLite's, and gives SQLite
' Access's DateDiff and DatePart, which hand the work to the Visual Basic runtime's functions.
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module AccessSql

        Private registered As Boolean

        Friend Sub RegisterFunctions()
            If registered Then Return
            SqliteFunction.RegisterFunction(GetType(AccessDateDiff))
            SqliteFunction.RegisterFunction(GetType(AccessDatePart))
            registered = True
        End Sub

        ' #MM/dd/yyyy# becomes its day number, & joins text, / divides as a real number, ? becomes the
        ' numbered parameter @pN and DISTINCTROW goes; quoted text and [names] are kept as they are.
        Friend Function Translate(sql As String) As String
            Dim out As New StringBuilder()
            Dim parameter As Integer = 0
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Select Case c
                    Case "'"c, "["c, "#"c
                        Dim closing As Char = If(c = "["c, "]"c, c)
                        Dim j As Integer = sql.IndexOf(closing, i + 1)
                        While c = "'"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = "'"c
                            j = sql.IndexOf(closing, j + 2)
                        End While
                        Dim token As String = sql.Substring(i, j - i + 1)
                        If c = "#"c Then
                            token = Date.Parse(token.Trim("#"c), Globalization.CultureInfo.InvariantCulture).ToOADate().ToString("R", Globalization.CultureInfo.InvariantCulture)
                        End If
                        out.Append(token)
                        i = j
                    Case "&"c
                        out.Append(" || ")
                    Case "/"c
                        out.Append(" * 1.0 / ")
                    Case "?"c
                        parameter += 1
                        out.Append("@p" & parameter)
                    Case Else
                        out.Append(c)
                End Select
                i += 1
            End While
            Return SelectList(Regex.Replace(out.ToString(), "\bDISTINCTROW\b", "", RegexOptions.IgnoreCase))
        End Function

        ' In the SELECT list, [alias] names an expression given earlier in the list, as Access allows, and
        ' a table.column whose column name comes twice is named table.column, as Access names it.
        Private Function SelectList(sql As String) As String
            Dim m As Match = Regex.Match(sql, "^\s*SELECT\s", RegexOptions.IgnoreCase)
            If Not m.Success Then Return sql
            Dim items As New Collections.Generic.List(Of String)
            Dim depth As Integer = 0, start As Integer = m.Length, i As Integer = m.Length
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c Then
                    i = sql.IndexOf("'"c, i + 1)
                ElseIf c = "["c Then
                    i = sql.IndexOf("]"c, i + 1)
                ElseIf c = "("c Then
                    depth += 1
                ElseIf c = ")"c Then
                    depth -= 1
                ElseIf depth = 0 AndAlso c = ","c Then
                    items.Add(sql.Substring(start, i - start))
                    start = i + 1
                ElseIf depth = 0 AndAlso Regex.IsMatch(sql.Substring(i), "^\sFROM\s", RegexOptions.IgnoreCase) Then
                    Exit While
                End If
                i += 1
            End While
            items.Add(sql.Substring(start, i - start))

            Dim aliases As New Collections.Generic.Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim names As New Collections.Generic.List(Of String)
            For n As Integer = 0 To items.Count - 1
                For Each known As Collections.Generic.KeyValuePair(Of String, String) In aliases
                    Dim expression As String = known.Value
                    items(n) = Regex.Replace(items(n), "\[" & Regex.Escape(known.Key) & "\]", Function(x) "(" & expression & ")", RegexOptions.IgnoreCase)
                Next
                Dim named As Match = Regex.Match(items(n), "^(.*)\sAS\s+\[?(\w+)\]?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If named.Success Then aliases(named.Groups(2).Value) = named.Groups(1).Value
                names.Add(If(named.Success, named.Groups(2).Value, Regex.Replace(items(n), "^.*\.", "").Trim()))
            Next
            For n As Integer = 0 To items.Count - 1
                Dim column As Match = Regex.Match(items(n), "^\s*(\w+)\.(\w+)\s*$")
                Dim name As String = names(n)
                If column.Success AndAlso names.FindAll(Function(x) x.Equals(name, StringComparison.OrdinalIgnoreCase)).Count > 1 Then
                    items(n) = items(n) & " AS [" & column.Groups(1).Value & "." & column.Groups(2).Value & "]"
                End If
            Next
            Return sql.Substring(0, m.Length) & String.Join(",", items) & sql.Substring(i)
        End Function

    End Module

    ''' <summary>
    ''' Registered for exactly three arguments: Access's DateDiff also takes optional
    ''' first-day-of-week and first-week-of-year arguments, which a query run here cannot pass.
    ''' </summary>
    <SqliteFunction(Name:="DateDiff", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccessDateDiff
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(1)) OrElse IsDBNull(args(2)) Then Return DBNull.Value
            Return DateDiff(CStr(args(0)), Date.FromOADate(CDbl(args(1))), Date.FromOADate(CDbl(args(2))))
        End Function
    End Class

    ''' <summary>
    ''' Registered for exactly two arguments: Access's DatePart also takes optional
    ''' first-day-of-week and first-week-of-year arguments, which a query run here cannot pass.
    ''' </summary>
    <SqliteFunction(Name:="DatePart", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class AccessDatePart
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(1)) Then Return DBNull.Value
            Return DatePart(CStr(args(0)), Date.FromOADate(CDbl(args(1))))
        End Function
    End Class

End Namespace
