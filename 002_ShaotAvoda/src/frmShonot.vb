''' <summary>
''' Miscellaneous actions, opened by "שונות" and by btnShidrug. frmMain.BdokNeedUpdate enables
''' btnShadregNow when a newer version is published.
''' </summary>
Public Class frmShonot

    Private Sub btnEzra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEzra.Click
        ' frmEmail fills the help request when it loads with this indicator.
        EmailIndicator = EmailFromOvdimEnum.Help
        frmEmail.ShowDialog()
    End Sub
End Class
