Public Class frmTelemandos

    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' Called once by frmMain after the form is docked in its container. The test fields are
    ''' filled later by the read code, so only the modified flag is reset here.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            mvarFormularioModificado = False
        Catch ex As Exception
            Console.WriteLine("Inicializar_Formulario (Telemandos): " & ex.Message)
        End Try
    End Sub

#Region "MODO PC"
    ''' <summary>
    ''' Asks the device to enter PC mode (command MODO_PC, subcommand MODO_ON). Returns True only
    ''' when the device acknowledged it, and that value is what the caller passes back to
    ''' Desactivar_Modo_PC. The callers go on with their frames either way, so no message is shown
    ''' here: a missing device is reported by the frames that follow.
    ''' </summary>
    Public Function Test_Activar_Modo_PC() As Boolean
        Return Enviar_Modo_PC(SUBCOMANDO_PC.MODO_ON)
    End Function

    ''' <summary>
    ''' Leaves PC mode (command MODO_PC, subcommand MODO_OFF). With False nothing is sent, since
    ''' PC mode was not entered; the callers' error paths pass True to leave it in any case.
    ''' </summary>
    Public Sub Desactivar_Modo_PC(ByVal ModoPcActivado As Boolean)
        If ModoPcActivado Then Enviar_Modo_PC(SUBCOMANDO_PC.MODO_OFF)
    End Sub

    ''' <summary>
    ''' Sends the PC mode frame with this subcommand; True when the device acknowledged it.
    ''' </summary>
    Private Function Enviar_Modo_PC(ByVal Subcomando As SUBCOMANDO_PC) As Boolean
        Try
            Dim respuestaAsociadaIn As String = ""
            Dim mTrama() As Byte = MontarTrama_SolicitudGeneral(COMANDO.MODO_PC, Subcomando, 0, 0)
            If IsNothing(mTrama) Then Return False

            EnviarTrama_EsperarRespuesta(mTrama, respuestaAsociadaIn, Tiempo_Espera_Modo_PC(), 5)

            Return (respuestaAsociadaIn = "Ok")
        Catch ex As Exception
            Console.WriteLine("Enviar_Modo_PC: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The same wait per try as the configuration write: 1500 ms, or 3500 ms over MQTT.
    ''' </summary>
    Private Function Tiempo_Espera_Modo_PC() As Integer
        If mvarConectadoxMQTT = True Then
            Return 3500
        End If
        Return 1500
    End Function
#End Region

End Class
