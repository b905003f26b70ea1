''' <summary>
''' Shows serial-port traffic in a borderless console window by polling the port that frmMain holds
''' every 200 ms and appending any waiting text to the display. The title label drags the window,
''' and custom buttons minimize, toggle maximize, clear the text and close it. Pause stops the timer
''' and calls DesconectarCom. Resume only restarts the timer, and each tick calls ConectarCom before
''' reading. A checkbox sets the shared SAVE_FILE_LOG flag and, when turned on, asks for a file path
''' stored in mvarRutaFileLog.
''' </summary>
Public Class frmConsola
    ''' <summary>
    ''' The timer tick exits while this is False, and only Load sets it to True.
    ''' </summary>
    Public mvarActivarLog As Boolean = False
    Private Declare Sub ReleaseCapture Lib "user32.DLL" Alias "ReleaseCapture" ()
    Private Declare Sub SendMessage Lib "user32.DLL" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitulo.MouseDown
        ReleaseCapture()
        ' After mouse capture is released, this sends WM_SYSCOMMAND with the caption-move code, so
        ' dragging the label moves the form as a title bar would.
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub frmConsola_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Refresh()
    End Sub
    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        ' The timer is stopped first so that no tick reads the port while the form closes.
        tmrCheckSerial.Enabled = False
        System.Windows.Forms.Application.DoEvents()
        Close()
    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar2.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar2.Click
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub tmrCheckSerial_Tick(sender As Object, e As EventArgs) Handles tmrCheckSerial.Tick
        Try
            If mvarActivarLog = False Then Exit Sub
            ' Reading happens only when bytes are waiting, because ReadExisting returns everything
            ' already buffered and an empty read would add nothing.
            If ConectarCom(38400, False) = True Then
                If frmMain.comActivo.BytesToRead > 0 Then
                    MostrarTextoConsola(frmMain.comActivo.ReadExisting, 0, False)
                End If
            End If
        Catch ex As Exception
            ' The error is only written out, so polling carries on at the next tick.
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub frmConsola_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tmrCheckSerial.Interval = 200
        tmrCheckSerial.Enabled = True
        mvarActivarLog = True
    End Sub

    Private Sub btnBorrarTexto_Click(sender As Object, e As EventArgs) Handles btnBorrarTexto.Click
        rtbConsola.Text = ""
    End Sub

    Private Sub btnpause_Click(sender As Object, e As EventArgs) Handles btnpause.Click
        Try
            tmrCheckSerial.Interval = 200
            ' Each click flips the timer between running and stopped.
            tmrCheckSerial.Enabled = Not tmrCheckSerial.Enabled
            If tmrCheckSerial.Enabled = False Then
                lblTitulo.Text = "Pause"
                DesconectarCom()
                System.Windows.Forms.Application.DoEvents()
            Else
                lblTitulo.Text = "Console"
                System.Windows.Forms.Application.DoEvents()
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub ChkGuardarLog_CheckedChanged(sender As Object, e As EventArgs) Handles chkGuardarLog.CheckedChanged
        Try
            ' Unchecking clears the flag but keeps the earlier path.
            SAVE_FILE_LOG = chkGuardarLog.Checked
            If SAVE_FILE_LOG = True Then
                Dim dlg As New Windows.Forms.SaveFileDialog
                dlg.Filter = "all Files (*.*)|*.*"
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    mvarRutaFileLog = dlg.FileName
                End If

                ' A cancelled dialog keeps any earlier path. With no path, unchecking the box
                ' raises this handler again with Checked False.
                If mvarRutaFileLog = "" Then
                    MsgBoxOni("Debe seleccionar una ruta válida", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    chkGuardarLog.Checked = False
                Else
                    MsgBoxOni("El Log se guardará en: " & mvarRutaFileLog, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(415) & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub
End Class
