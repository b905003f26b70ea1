Public Class frmDownload

    ''' <summary>
    ''' Set before the form is shown: the newer version found in the changelog (by
    ''' BuscarActualizaciones), and the address of its file (by Comprobar_Actualizaciones: the
    ''' changelog's folder plus the file name that BuscarActualizaciones returns).
    ''' </summary>
    Public VERSION_NUEVA As String = ""
    Public URL_DESCARGA As String = ""

    Private Sub frmDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblVersionNueva.Text = mvarCadenaTraduccion(585) & ": " & VERSION_NUEVA
        Catch ex As Exception
            Console.WriteLine("frmDownload_Load: " & ex.Message)
        End Try
    End Sub

    Private Sub btnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        Close()
    End Sub

    ''' <summary>
    ''' Asks where to save the file, named as in the changelog, and downloads it there.
    ''' DescargarFicheroWeb shows its own message when the download fails.
    ''' </summary>
    Private Sub btnDescargar_Click(sender As Object, e As EventArgs) Handles btnDescargar.Click
        Try
            If URL_DESCARGA = "" Then Exit Sub

            Dim dlg As New Windows.Forms.SaveFileDialog
            dlg.Filter = "all Files (*.*)|*.*"
            dlg.FileName = System.IO.Path.GetFileName(URL_DESCARGA)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Cursor = Cursors.WaitCursor
                Dim descargado As Boolean = DescargarFicheroWeb(URL_DESCARGA, dlg.FileName, True)
                Cursor = Cursors.Default
                If descargado = True Then
                    Close()
                End If
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
