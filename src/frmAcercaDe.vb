Public Class frmAcercaDe

    ''' <summary>
    ''' The texts are set by ModToolTip on the default instance. Close only hides a form shown with
    ''' ShowDialog, so they stay in place for the next time it is opened.
    ''' </summary>
    Private Sub btnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        Close()
    End Sub

    ''' <summary>
    ''' Adds the program's version to its caption each time the box opens, as ModToolTip sets the
    ''' bare caption again when the language changes.
    ''' </summary>
    Private Sub frmAcercaDe_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then lblVersionSw.Text = mvarCadenaTraduccion(3) & " " & CTE_VERSION
    End Sub

End Class
