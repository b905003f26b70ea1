Public Class frmAcercaDe

    ''' <summary>
    ''' The texts are set by ModToolTip on the default instance. Close only hides a form shown with
    ''' ShowDialog, so they stay in place for the next time it is opened.
    ''' </summary>
    Private Sub btnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        Close()
    End Sub

End Class
