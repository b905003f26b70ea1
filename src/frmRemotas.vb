Public Class frmRemotas

    ''' <summary>
    ''' Called once by frmMain after the form is docked in its container. Nothing on this form
    ''' needs a starting value, so there is nothing to do here.
    ''' </summary>
    Public Sub Inicializar_Formulario()
    End Sub

End Class
