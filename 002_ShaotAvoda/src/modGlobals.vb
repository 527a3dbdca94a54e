''' <summary>
''' The values that the forms of both programs share. Nochechut compiles this same file.
''' </summary>
Module modGlobals

    ' The connection string is DbProvider + DbSource; DbSource names the database file in the
    ' program folder, which both programs share.
    Public DbProvider As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source="
    Public DbSource As String = App_Path() & "\ShaotAvoda.sqlite"

    Public LogoEsek As String
    Public DemoActive As Boolean
    Public HodaatDemo As String
    Public HDNum As String
    Public UserType As String
    Public NihulModoulType As String
    Public NihulRegStartDate As Date
    Public NihulRegEndDate As Date
    Public NihulPasValid As String
    Public ShgiatZmanIndicator As Integer
    Public ShanaNumNow As Integer
    Public ChodeshNumNow As Integer
    Public OvedIdChosen As Long
    Public PasswordOvedTemp As String
    Public EmailIndicator As Integer

    Public Enum EmailFromOvdimEnum
        OvdimForm = 1
        Help = 2
    End Enum

    ''' <summary>
    ''' The program folder: the database, pics and ReportInstaller.bat lie there.
    ''' </summary>
    Public Function App_Path() As String
        Return System.IO.Path.GetDirectoryName(GetType(modGlobals).Assembly.Location)
    End Function

    ''' <summary>
    ''' Loads an employee's picture into box; a file that is missing or unreadable shows NoPic.jpg.
    ''' </summary>
    Public Sub LoadOvedPic(box As PictureBox, path As String)
        Try
            box.Load(path)
        Catch ex As Exception
            box.Load(App_Path() & "/pics/NoPic.jpg")
        End Try
    End Sub

End Module
