Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports Mono.Data.Sqlite

''' <summary>
''' Closes the message boxes and dialogs that the forms open while an action runs, and keeps what the
''' boxes said. A WinForms timer ticks inside their modal loops; each tick answers the newest one: a
''' message box through onBox and then with the given answer, another dialog through onForm and then
''' Close, once it has been open for half a second (Mono's file dialog deadlocks when closed while it still reads its folder).
''' </summary>
Public Class Dialogs
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answer As DialogResult
    Private ReadOnly onForm As Action(Of Form)
    Private ReadOnly onBox As Action(Of Form)
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly opened As New Dictionary(Of Form, Date)

    Private Sub New(answer As DialogResult, onForm As Action(Of Form), onBox As Action(Of Form))
        Me.answer = answer
        Me.onForm = onForm
        Me.onBox = onBox
    End Sub

    Public Shared Function Run(action As Action, Optional answer As DialogResult = DialogResult.Yes,
                               Optional onForm As Action(Of Form) = Nothing, Optional onBox As Action(Of Form) = Nothing) As Dialogs
        Dim d As New Dialogs(answer, onForm, onBox)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, AddressOf d.Tick
            timer.Start()
            action()
        End Using
        Return d
    End Function

    Public ReadOnly Property All As String
        Get
            Return String.Join(vbLf, Texts)
        End Get
    End Property

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f))
        If modal Is Nothing Then Return
        Dim text As FieldInfo = modal.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text IsNot Nothing Then
            handled.Add(modal)
            Texts.Add(modal.Text & ": " & CStr(text.GetValue(modal)))
            If onBox IsNot Nothing Then onBox(modal)
            modal.DialogResult = answer
        Else
            If Not opened.ContainsKey(modal) Then opened(modal) = Now
            If Now < opened(modal).AddSeconds(0.5) Then Return
            handled.Add(modal)
            If onForm IsNot Nothing Then onForm(modal)
            modal.Close()
        End If
    End Sub
End Class

''' <summary>
''' Runs a test on a thread of its own, as a program's main thread: the forms' default instances
''' (My.Forms) belong to their thread, so each test starts with new ones. Calls the forms' own
''' private handlers by name.
''' </summary>
Public Module Ui
    Public Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Try
            Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Public Sub PressEnter(form As Object, handler As String, box As TextBox, text As String)
        box.Text = text
        CallPrivate(form, handler, box, New KeyPressEventArgs(ChrW(13)))
    End Sub
End Module

''' <summary>
''' A new database for each test, made by the programs' own OleDb stand-in from the shipped schema,
''' and SQL on it for a test's rows and checks. Dates go in as Access keeps them.
''' </summary>
Public Class Db
    Public Shared Path As String

    Public Shared Sub Create()
        Path = IO.Path.Combine(IO.Path.GetTempPath(), "shaot-test-" & Guid.NewGuid().ToString("N") & ".sqlite")
        ShaotAvoda.modGlobals.DbSource = Path
        Nochechut.modGlobals.DbSource = Path
        ShaotAvoda.modGlobals.DemoActive = False
        Nochechut.modGlobals.DemoActive = False
        Dim con As Object = Activator.CreateInstance(GetType(ShaotAvoda.frmMain).Assembly.GetType("System.Data.OleDb.OleDbConnection"))
        con.ConnectionString = ShaotAvoda.modGlobals.DbProvider & Path
        con.Open()
        con.Close()
    End Sub

    Private Shared Function Command(sql As String, values() As Object) As SqliteCommand
        Dim con As New SqliteConnection("Data Source=" & Path)
        con.Open()
        Dim cmd As New SqliteCommand(sql, con)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(TypeOf values(i) Is Date, CDate(values(i)).ToOADate(), values(i)))
        Next
        Return cmd
    End Function

    Public Shared Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using cmd As SqliteCommand = Command(sql, values)
            Dim result As Object = cmd.ExecuteScalar()
            cmd.Connection.Close()
            Return result
        End Using
    End Function

    Public Shared Function Exec(sql As String, ParamArray values() As Object) As Long
        Using cmd As SqliteCommand = Command(sql, values)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "SELECT last_insert_rowid()"
            Dim id As Long = CLng(cmd.ExecuteScalar())
            cmd.Connection.Close()
            Return id
        End Using
    End Function

    Public Shared Sub AddUser(modoulType As String, startDate As Date, endDate As Date, pasValid As String)
        Exec("INSERT INTO tblUser (RegNum, ModoulType, RegStartDate, RegEndDate, PasValid) VALUES ('2.02', @p0, @p1, @p2, @p3)",
             modoulType, startDate, endDate, pasValid)
    End Sub

    Public Shared Function AddEmployee(fname As String, lname As String, sisma As String, Optional sacharShaa As Double = 40,
                                       Optional basisYomi As Double = 8, Optional paeil As String = "כן") As Long
        Return Exec("INSERT INTO tblOvdim (Fname, Lname, Address, City, Zip, Matzav, Paeil, Zachar, Bdate, Zehut, Yeladim, Tel, Pel, " &
                    "HebrewBdate, BankName, BankNum, SnifNum, CheshbonNum, SacharShaa, BasisYomi, Sisma, Email, Remark, OvedPic) " &
                    "VALUES (@p0, @p1, 'רחוב', 'עיר', '00000', 'רווק', @p2, 'זכר', @p3, '0', '0', '0', '0', '', '', '0', '0', '0', @p4, @p5, @p6, " &
                    "@p7, '', 'NoPic.jpg')", fname, lname, paeil, New Date(1990, 1, 1), sacharShaa, basisYomi, sisma, fname & "@mail.example")
    End Function

    Public Shared Sub AddShift(ovedId As Long, day As Date, timeIn As String, timeOut As String, Optional remark As String = "")
        Exec("INSERT INTO tblShaot (OvedId, Sisma, Wdate, TimeIn, TimeOut, Remark) " &
             "VALUES (@p0, (SELECT Sisma FROM tblOvdim WHERE OvedId = @p0), @p1, @p2, @p3, @p4)",
             ovedId, day, CDate(timeIn), CDate(timeOut), remark)
    End Sub
End Class
