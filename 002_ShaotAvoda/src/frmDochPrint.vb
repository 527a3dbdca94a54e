''' <summary>
''' Shows the hours report that frmDochShaot.btnPrint hands to rpvShaot.
''' </summary>
Public Class frmDochPrint

End Class
