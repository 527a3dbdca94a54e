''' <summary>
''' The dialog that clicking the label בס"ד on the main window opens.
''' </summary>
Public Class frmAmi

End Class
