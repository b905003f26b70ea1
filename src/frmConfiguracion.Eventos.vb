' Handles user events on the configuration form: filtering keystrokes in numeric inputs, writing
' and reading the internal note on the beacon through frmMain, opening the console window, and
' placing an indicator beside the note button. Saving the note disables the buttons while it
' sends, then re-enables them and closes the COM connection on both the success and the exception
' path.
Option Explicit On

Imports Syncfusion.Windows.Forms.Tools
Imports System.Runtime.InteropServices

Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Discards both decimal symbols, so these inputs take whole numbers only. Keys pass unchanged
    ''' while fConfiguracion is Nothing.
    ''' </summary>
    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGpsHorarioVeranoMesIni.KeyPress, nudGpsHorarioVeranoMesFin.KeyPress, nudProTimeoutEfemerides.KeyPress, nudProMinutosSleepGps.KeyPress, nudProMinutosWakeUpGps.KeyPress, nudProMinSatelitesSincroGps.KeyPress, nudProAlPanelSolar.KeyPress, nudFotoOffsetSeguridad.KeyPress, nudGsmNumEstacion.KeyPress, txtComBluetoothPass.KeyPress
        Try
            If IsNothing(fConfiguracion) Then Exit Sub

            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the wrong decimal symbol for the accepted one, so these inputs can take decimals. For
    ''' example, if the wrong symbol were "." and the accepted one ",", typing "." would enter ",".
    ''' </summary>
    Private Sub Controles_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudProCalidadMinGps.KeyPress, nudProAlarmaBateriaOFF.KeyPress, nudProAlarmaBateriaON.KeyPress, nudProPanelSolarActivado.KeyPress, nudProPanelSolarDesactivado.KeyPress
        Try
            If IsNothing(fConfiguracion) Then Exit Sub

            If e.KeyChar = mvarSimboloDecimalMalo Then e.KeyChar = CChar(mvarSimboloDecimalBueno)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BtnConfGrabarNota_Click(sender As Object, e As EventArgs) Handles btnConfGrabarNota.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            HabilitarBotones(False)

            ' The confirmation and the indicator refresh happen only when the send returns True. A
            ' False return still resets the control colours and closes the port, with no message.
            If frmMain.EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.NOTA_PRO, "") Then
                MsgBoxOni(mvarCadenaTraduccion(422), vbInformation, vbOKCancel, "", Nothing)
                AvisoExistecia_NotaPro()
            End If

            Controles_ForeColor_Black()

            HabilitarBotones(True)

            DesconectarCom()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Restores the cursor and buttons and closes the port, so a failed send does not leave
            ' the form locked.
            Me.Cursor = Cursors.Default
            HabilitarBotones(True)
            MsgBoxOni(mvarCadenaTraduccion(423), vbCritical, vbOKCancel, "", Nothing)
            DesconectarCom()
        End Try
    End Sub

    Private Sub BtnConfNotaInfo_Click(sender As Object, e As EventArgs) Handles btnConfNotaInfo.Click
        Try
            ' Re-reads the note from the beacon only when one is known to exist. The panel opens
            ' either way.
            If mvarExisteNota Then
                frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.NOTA_PRO, 2000, 2)
            End If

            pnlConfNotaInterna.Visible = True
            txtConfNota.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnShowConsola_Click(sender As Object, e As EventArgs) Handles btnShowConsola.Click
        Try

            ' Returns early if a console is already open, so only one is shown.
            For Each f As Form In My.Application.OpenForms
                If f.Name = "frmConsola" Then
                    Exit Sub
                End If
            Next

            frmConsola.Show()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnCerrar2_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click
        pnlConfNotaInterna.Visible = False
    End Sub

    Public Sub AvisoExistecia_NotaPro()
        Try
            If mvarConfiguracionNotaLeida And mvarExisteNota Then
                picExisteNota.Visible = True
                ' Anchoring is cleared while the picture is positioned and then set back to right
                ' and bottom. For example, with a button Top of 100 and Height of 30 and a picture
                ' Height of 16, Top becomes 100 + 7 = 107, centred on the button and 10 px to its
                ' left.
                picExisteNota.Anchor = AnchorStyles.None
                picExisteNota.Left = btnConfNotaInfo.Left - picExisteNota.Width - 10
                picExisteNota.Top = CInt(btnConfNotaInfo.Top + (btnConfNotaInfo.Height - picExisteNota.Height) / 2)
                picExisteNota.Anchor = AnchorStyles.Right Or AnchorStyles.Bottom
            Else
                picExisteNota.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnConfLeerNota_Click_1(sender As Object, e As EventArgs) Handles btnConfLeerNota.Click
        frmMain.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.NOTA_PRO, 2000, 2)
    End Sub

    Private Sub txtGsmPass_TextChanged(sender As Object, e As EventArgs) Handles txtGsmPass.TextChanged
        Try
            ' Marks the form as modified after each change. Unlike the other handlers, errors here
            ' are shown to the user.
            ImpedirCaracteresRaros(txtGsmPass)
            mvarFormularioModificado = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, vbCritical, vbOKCancel, "", Nothing)
        End Try
    End Sub

End Class
