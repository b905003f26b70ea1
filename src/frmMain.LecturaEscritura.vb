' Partial form code that checks the configuration inputs before a write, sends a configuration
' frame group to the device, and reads the configuration back from it. Both transfer functions
' follow the same path: EnviarTrama_WHO, build the frame list, then send each frame with
' EnviarTrama_EsperarRespuesta, check the reply with ProcesadoComun_RespuestaValorada, apply it
' with Procesar_Trama_Respuesta and advance progBarMain. They share the connection flags
' (mvarConectadoxBT, MQTT, GPRS, IP), which pick delays, timeouts and retries. Both toggle PC mode
' through frmTelemandos and call DesconectarCom on every exit path. BtnLeerBaliza_Click connects,
' confirms the link is up, locks the UI, runs the read and then restores the flags it changed.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
#End Region


#Region "FUNCIONES Y PROCEDIMIENTOS : WRITE"
    ''' <summary>
    ''' Returns False at the first failed check, after showing that check's translated message.
    ''' RevisionTab only gates the name and Bluetooth checks; the IOT, Radio and time-zone checks
    ''' run for every tab value. ParaFichero only skips the empty-name check. An unexpected
    ''' exception shows its message and also returns False.
    ''' </summary>
    Private Function RevisionPreviaDeDatos(Optional ParaFichero As Boolean = False, Optional RevisionTab As ModConstantes.CTE_TAB = ModConstantes.CTE_TAB.TODOS) As Boolean
        Try
            If RevisionTab = ModConstantes.CTE_TAB.TODOS Or RevisionTab = ModConstantes.CTE_TAB.INFO Then
                If fConfiguracion.txtInfoNombre.Text = "" And ParaFichero = False Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(424), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "")
                    Return False
                End If
            End If

            If RevisionTab = ModConstantes.CTE_TAB.TODOS Or RevisionTab = ModConstantes.CTE_TAB.COMUNICACION Then
                ' The Bluetooth password must be non-empty, numeric and at most four characters:
                ' "0123" passes, "12345" and "12a" are rejected.
                If fConfiguracion.txtComBluetoothPass.Text = "" Or Not IsNumeric(fConfiguracion.txtComBluetoothPass.Text) Or fConfiguracion.txtComBluetoothPass.Text.Length > 4 Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(426), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                    Return False
                End If
            End If

            If fConfiguracion.txtGsmPass.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(643) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If
            ' Index 0 of this combo counts as "nothing chosen". The message reuses a translated
            ' text with one word swapped for "IOT".
            If fIOT.cmbGsmHardwardPeriferico.SelectedIndex = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(591).Replace("Iridium", "IOT"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            If fIOT.txtGsmPIN.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(646) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            If fIOT.txtGsmPUK.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(647) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            If fIOT.txtGsmAPN.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(648) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            'BUG 6991

            If fIOT.txtGsmServ_Direccion.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(836) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If
            If fIOT.txtIdMQTT.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": ID MQTT (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If
            If fIOT.txtGsmServ_RutaMQTT.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(840) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            ' The three paging/DRX timer combos are only required when automatic IoT mode is
            ' checked; index 0 again means unselected.
            If fIOT.rbtnIoT_Auto.Checked And fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(842) & " eMTC (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If
            If fIOT.rbtnIoT_Auto.Checked And fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(842) & " IOT (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If
            If fIOT.rbtnIoT_Auto.Checked And fIOT.cmbIOTtiempoDRX.SelectedIndex = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(841) & " (IOT)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If


            If fRadio.txtRadioPIN.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(717) & " (Radio)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            ' The range check only applies to a numeric PIN, so a non-numeric PIN gets past this
            ' step. Example: "70000" is rejected, "65535" passes.
            If IsNumeric(fRadio.txtRadioPIN.Text) Then
                If CDbl(fRadio.txtRadioPIN.Text) > 65535 Then
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(710) & " 65535.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                    Return False
                End If
            End If

            ' Radio combos use -1 for "nothing selected", unlike the IOT combos above, which use
            ' index 0.
            If fRadio.cmbRadioPotencia.SelectedIndex = -1 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(714) & " (Radio)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            If fRadio.cmbRadioExt1_Funcionalidad.SelectedIndex = -1 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(598) & " " & mvarCadenaTraduccion(604) & "1 (Radio)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            If fRadio.cmbRadioExt1_Modo.SelectedIndex = -1 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(662) & ": " & mvarCadenaTraduccion(597) & " " & mvarCadenaTraduccion(604) & "1 (Radio)", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            ' Validation also writes to the UI: the Ext2 and Ext3 functionality and mode combos
            ' are forced to their first entry whenever the checks get this far.
            fRadio.cmbRadioExt2_Funcionalidad.SelectedIndex = 0
            fRadio.cmbRadioExt3_Funcionalidad.SelectedIndex = 0

            fRadio.cmbRadioExt2_Modo.SelectedIndex = 0
            fRadio.cmbRadioExt3_Modo.SelectedIndex = 0

            If fConfiguracion.cmbGpsZonasHorarias.Text = "" Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(435), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            Try
                Dim mList_ZHCD_GMT As New List(Of String)
                ' The typed zone text must be one of the combo's own list entries. If the
                ' DataSource is not a List(Of String), the exception is caught below and this
                ' membership check is skipped.
                mList_ZHCD_GMT = CType(fConfiguracion.cmbGpsZonasHorarias.DataSource, List(Of String))

                If mList_ZHCD_GMT.Contains(fConfiguracion.cmbGpsZonasHorarias.Text) = False Then 'ADCD 12
                    ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(435), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                    Return False
                End If
            Catch ex As Exception

            End Try

            ' With summer time on, both months must be non-zero (checked here) and must differ
            ' (checked next). For example, start 3 with end 0 fails here, and 3 with 3 fails next.
            If fConfiguracion.chkGpsConZonaVerano.Checked And (fConfiguracion.nudGpsHorarioVeranoMesIni.Value = 0 Or fConfiguracion.nudGpsHorarioVeranoMesFin.Value = 0) Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(436), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            If fConfiguracion.chkGpsConZonaVerano.Checked And fConfiguracion.nudGpsHorarioVeranoMesIni.Value = fConfiguracion.nudGpsHorarioVeranoMesFin.Value Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(437), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            Return True

        Catch ex As Exception
            ModMsgBox.MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "")
            Return False
        End Try
    End Function
#End Region

#Region "FUNCIONES Y PROCEDIMIENTOS : MODO TEST"
    ''' <summary>
    ''' Envio de configuración a Baliza - MODO TEST
    ''' </summary>
    ''' <param name="Subcomando">Tipo de Configuración: 0 = Completa, 1 = Gps, 2 = General , 3 = Radio, 4 = Sensores</param>
    ''' <param name="RutaFichero">Ruta del Fichero</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EnviarConfiguracion_Baliza(ByVal Subcomando As Integer, Optional ByVal RutaFichero As String = "") As Boolean
        ' Writes one configuration group to the device. WHO must succeed first, and the frame list
        ' comes from MontarGrupoTramas_EscrituraDispositivo for the given subcommand and file
        ' path. PC mode is entered unconditionally and its result is passed back to
        ' Desactivar_Modo_PC on exit.
        Try
            If EnviarTrama_WHO() = False Then
                Return False
            End If

            'MONTAMOS TRAMA DE SOLICITUD DE CONFIGURACION DEL DISPOSITIVO
            Dim mListTramas As New List(Of Byte())
            mListTramas = MontarGrupoTramas_EscrituraDispositivo(Subcomando, RutaFichero)

            If IsNothing(mListTramas) OrElse mListTramas.Count = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(443), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            'ENVIAMOS LAS TRAMAS DE CONFIGURACION AL DISPOSITIVO Y PROCESAMOS LAS RESPUESTAS.
            Dim nReint As Integer = 0
            Dim ModoTest As Boolean = frmTelemandos.Test_Activar_Modo_PC()
            ' Defaults: 1500 ms wait and 5 retries per frame, with a 50 ms pause before each
            ' frame. Over MQTT the pause becomes 300 ms.
            Dim maxTiempoRetardoComunicaciones As Integer = 1500
            Dim maxNumReintentos As Integer = 5
            Dim contRetardoComunicaciones As Integer = 50

            If mvarConectadoxMQTT = True Then
                contRetardoComunicaciones = 300
            End If

            For i As Integer = 0 To mListTramas.Count - 1
                ' Precedence puts the subtraction before the concatenation, so ten frames show "0
                ' / 9" up to "9 / 9".
                lblInfoModoTest.Text = i & " / " & mListTramas.Count - 1 'TEST

                '-------------------------
                Mi_Sleep(contRetardoComunicaciones)
                '-------------------------

                If mvarConectadoxBT AndAlso mListTramas.Count > 100 Then
                    maxNumReintentos = 10
                    maxTiempoRetardoComunicaciones = 3500
                ElseIf mvarConectadoxMQTT Then
                    maxTiempoRetardoComunicaciones = 3500
                End If

                Dim respuestaAsociadaIn As String = ""
                Dim mRespuesta() As Byte
                mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, maxTiempoRetardoComunicaciones, maxNumReintentos)

                ' A frame only counts if both the reply check and the processing succeed. Either
                ' failure leaves PC mode, disconnects and aborts the whole group.
                If ProcesadoComun_RespuestaValorada(respuestaAsociadaIn) = True Then
                    If Procesar_Trama_Respuesta(mRespuesta) = True Then
                        nReint = nReint + 1
                        ' The Double result is rounded into the Integer value. With 3 frames, i=0
                        ' gives 33, i=1 gives 67 and i=2 gives 100.
                        progBarMain.Value = (100 / mListTramas.Count) * (i + 1)
                        progBarMain.Refresh()
                    Else
                        'Desactivar el modo PC
                        frmTelemandos.Desactivar_Modo_PC(ModoTest)
                        DesconectarCom()
                        Return False
                    End If
                Else
                    'SINO HAY RESPUESTA DESCONECTAR Y SALIR.
                    frmTelemandos.Desactivar_Modo_PC(ModoTest)
                    DesconectarCom()
                    Return False
                End If
            Next

            Mi_Sleep(500)

            'Desactivar el modo PC
            frmTelemandos.Desactivar_Modo_PC(ModoTest)
            DesconectarCom()

            'Contar comandos recibidos
            If mListTramas.Count = nReint Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' The exception path always passes True, whatever Test_Activar_Modo_PC returned.
            frmTelemandos.Desactivar_Modo_PC(True)
            DesconectarCom()
            Return False
        End Try
    End Function
#End Region


    Private Sub BtnOn_Click(sender As Object, e As EventArgs)
        ' Opens the link at 38400 with False as the second argument, the same call the read button
        ' makes.
        ConectarCom(38400, False)
    End Sub

#Region "FUNCIONES Y PROCEDIMIENTOS : LECTURA DE BALIZA"
    ''' <summary>
    ''' Switches the read button image and the progress bar, and mirrors the choice in
    ''' mvarModoLecturaBaliza. If anything throws, the flag is forced to False.
    ''' </summary>
    Private Sub ActivarBaliza_Lectura(Opcion As Boolean)
        Try
            If Opcion = True Then
                btnLeerBaliza.BackgroundImage = My.Resources.Leer_Baliza_Azul_300
                progBarMain.Value = 0
                progBarMain.Visible = True
                mvarModoLecturaBaliza = True
            Else
                btnLeerBaliza.BackgroundImage = My.Resources.Leer_Baliza_Blanco_300
                progBarMain.Visible = False
                mvarModoLecturaBaliza = False
            End If
        Catch ex As Exception
            mvarModoLecturaBaliza = False
        End Try
    End Sub
    ''' <summary>
    ''' Same visual toggle as the read version, for the write button. It does not touch the
    ''' read-mode flag.
    ''' </summary>
    Private Sub ActivarBaliza_Escritura(Opcion As Boolean)
        Try
            If Opcion = True Then
                btnEscribirBaliza.BackgroundImage = My.Resources.Escribir_Baliza_Azul_300
                progBarMain.Value = 0
                progBarMain.Visible = True
            Else
                btnEscribirBaliza.BackgroundImage = My.Resources.Escribir_Baliza_Blanco_300
                progBarMain.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CLICK EN PICTUREBOX: LECTURA DE LA BALIZA SELECCIONADA
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnLeerBaliza_Click(sender As Object, e As EventArgs) Handles btnLeerBaliza.Click
        Try

            'CONFIGURANDO VARIABLES DE COMPORTAMIENTO
            ActivarBaliza_Lectura(True)

            'CONECTAR LA COMUNICACION CON LOS PARAMETROS SELECCIONADOS
            ConectarCom(38400, False)

            'ACTIVAR LECTURA DE BALIZA EN CASO DE QUE LA COMUNICACION CUMPLA LAS EXIGENCIAS DE CONFIGURACION DEL USUARIO
            If InStr(cmbPuertos.Text, "GPRS") <> 0 Then
                ' TimeSpan(hours, minutes, seconds), so the numeric box is read as minutes: 5
                ' becomes a 5-minute timeout.
                mvartmsTimeoutGPRS = New TimeSpan(0, Convert.ToInt32(nudTimeoutConexionGPRS.Value), 0)
                If mvarConectadoxGPRS = False Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            ElseIf InStr(cmbPuertos.Text, "IP") <> 0 Then
                If mvarConectadoxIP = False Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            ElseIf InStr(cmbPuertos.Text, "MQTT") <> 0 Then
                If mvarConectadoxMQTT = False Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            Else
                'PARA BLUETOOTH Y USB (SIN CONFIGURACION POR PARTE DE MI APP).
                If comActivo.IsOpen = False Then
                    ActivarBaliza_Lectura(False)
                    Exit Sub
                End If
            End If


            ' Cleared once the link is up, stays False for the whole read and is set back to True
            ' on both the normal and the exception path.
            mvarModificandoUsuario = False

            Me.Cursor = Cursors.WaitCursor

            'REALMENTE LO QUE ESTAMOS HACIENDO ES REVISAR QUE LA CONEXION FUNCIONE.
            ModComun.HabilitarBotones(False)

            progBarMain.ForeColor = COLOR_AZUL_TELSAREX

            'INICIALIZAR CONTROLES de Baliza antes de su lectura
            Call Inicializar_Controles(False)

            ' Drops leading zeros from the stored Bluetooth password, so "0042" becomes "42".
            fConfiguracion.txtComBluetoothPass.Text = fConfiguracion.txtComBluetoothPass.Text.TrimStart("0"c)

            Call Controles_ForeColor_Black()
            mvarPermitirCambioDeColorControles = False

            ' Requests the full read group (ESTADO_PARTE_1) with 2000 ms waits and 2 retries. The
            ' bar and the success message only follow a successful read.
            If SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_PARTE_1, 2000, 2) = True Then
                'BUG 8137
                Mi_Sleep(1000)

                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                progBarMain.Value = 100

                ' Returns the user to the last selected configuration form once the read has
                ' filled the controls.
                VolverAlUltimo_FormularioSeleccionado()

                progBarMain.Value = 0

                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(444), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Me)
            End If
            ' Runs whether or not the read succeeded.
            Call fConfiguracion.AvisoExistecia_NotaPro()

            progBarMain.ForeColor = COLOR_AZUL_TELSAREX
            Me.Cursor = Cursors.Default

            ' Restores the UI and flags in reverse. DesconectarCom is called again here even
            ' though SolicitarConfiguracion_Baliza already disconnects on all of its paths.
            mvarModoLecturaBaliza = False
            ActivarBaliza_Lectura(False)
            ModComun.HabilitarBotones(True)
            mvarModificandoUsuario = True
            DesconectarCom()
            Call Controles_ForeColor_Black()
            mvarPermitirCambioDeColorControles = True
        Catch ex As Exception
            mvarPermitirCambioDeColorControles = True
            progBarMain.ForeColor = COLOR_AZUL_TELSAREX
            Me.Cursor = Cursors.Default
            mvarModoLecturaBaliza = False
            ActivarBaliza_Lectura(False)
            ModComun.HabilitarBotones(True)
            mvarModificandoUsuario = True
            DesconectarCom()
        End Try
    End Sub
#End Region

#Region "FUNCIONES Y PROCEDIMIENTOS : LECTURA DISPOSITIVO COMUN"
    ''' <summary>
    ''' Solicitar Configuracion al Dispositivo
    ''' </summary>
    ''' <param name="SubComando"> 0=TODO, 1=GPS, 2=GENERAL, 3=RADIO.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SolicitarConfiguracion_Baliza(ByVal SubComando As Integer, Optional ByVal MaxTiempoRetardoComunicaciones As Integer = 2000, Optional ByVal MaxNumReintentos As Integer = 2) As Boolean
        ' Reads a configuration group. After WHO, MontarGrupoTramas_LecturaDispositivo builds the
        ' request frames, and each reply is processed in order. Wait times and retries depend on
        ' the active link, and the two parameters are only used for Bluetooth (small groups), MQTT
        ' and the fallback branch.
        Try

            '-----------------------------------
            ''ENVIO DE TRAMA WHO
            '-----------------------------------

            If EnviarTrama_WHO() = False Then
                Return False
            End If

            'MONTAMOS TRAMA DE SOLICITUD DE CONFIGURACION DEL DISPOSITIVO
            Dim mListTramas As New List(Of Byte())

            mListTramas = MontarGrupoTramas_LecturaDispositivo(SubComando)

            If IsNothing(mListTramas) OrElse mListTramas.Count = 0 Then
                ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(443), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
                Return False
            End If

            'CALCULAR EL VALOR POR CADA TRAMA RECIBIDA
            Dim valorCadaTrama As Integer = (100 / mListTramas.Count)
            progBarMain.Value = 0

            Dim modoTest As Boolean = False
            ' Only the two rhythm reads enter PC mode. For the others modoTest stays False, and
            ' that False is what the Desactivar_Modo_PC calls receive.
            If SubComando = SUBCOMANDO_LECTURA.RITMOS Or SubComando = SUBCOMANDO_LECTURA.RITMOS_PERSONALES Then
                'ACTIVAR EL MODO PC SIEMPRE YA QUE LA APP NECESITARA INFORMACION DEL DISPOSTIVO
                modoTest = frmTelemandos.Test_Activar_Modo_PC()
            End If

            'ENVIAMOS LAS TRAMAS DE CONFIGURACION AL DISPOSITIVO Y PROCESAMOS LAS RESPUESTAS.

            For i As Integer = 0 To mListTramas.Count - 1

                '-------------------------
                Mi_Sleep(150)
                '-------------------------

                Dim respuestaAsociadaIn As String = ""
                Dim mRespuesta() As Byte

                ' GPRS and IP always use an 8000 ms wait with a single attempt, whatever the
                ' caller passed.
                If mvarConectadoxGPRS Then
                    mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, 8000, 1)
                ElseIf mvarConectadoxIP Then
                    mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, 8000, 1)
                ElseIf mvarConectadoxBT Then
                    ' Bluetooth groups of more than 100 frames add a 50 ms pause and fix retries
                    ' at 5. Smaller groups pause 25 ms and keep the caller's retry count. Both
                    ' wait 3500 ms.
                    If mListTramas.Count > 100 Then
                        Mi_Sleep(50)
                        mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, 3500, 5)
                    Else
                        Mi_Sleep(25)
                        mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, 3500, MaxNumReintentos)
                    End If
                ElseIf mvarConectadoxMQTT Then
                    ' MQTT defaults to 3000 ms. A non-zero box value is minutes: 2 gives 2*60*1000
                    ' = 120000 ms. It also sets MaxNumReintentos to 1, which stays in force for
                    ' the remaining frames.
                    Dim segTimeOut As Integer = 3000
                    If nudConMQTT_TimeOut.Value > 0 Then
                        lblMQTT_TimeOut.Text = nudConMQTT_TimeOut.Value
                        segTimeOut = Convert.ToInt32(nudConMQTT_TimeOut.Value * 60 * 1000)
                        pnlMQTT_TimeOut.Visible = True
                        MaxNumReintentos = 1
                    End If
                    mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, segTimeOut, MaxNumReintentos)
                Else
                    mRespuesta = EnviarTrama_EsperarRespuesta(mListTramas(i), respuestaAsociadaIn, MaxTiempoRetardoComunicaciones, MaxNumReintentos)
                End If

                ' The timeout panel is visible only while the MQTT wait above is running.
                pnlMQTT_TimeOut.Visible = False

                If ProcesadoComun_RespuestaValorada(respuestaAsociadaIn) = True Then
                    System.Console.WriteLine("--- PROCESO TRAMA RESPUESTA ---")
                    If Procesar_Trama_Respuesta(mRespuesta) = True Then
                        ' Capped at 100 because rounding can overshoot: 6 frames give 17 each,
                        ' which would reach 102.
                        progBarMain.Value = Math.Min(progBarMain.Value + valorCadaTrama, 100)
                        progBarMain.Refresh()
                    Else
                        frmTelemandos.Desactivar_Modo_PC(modoTest)
                        DesconectarCom()
                        Return False
                    End If
                Else

                    'SINO HAY RESPUESTA DESCONECTAR Y SALIR.
                    frmTelemandos.Desactivar_Modo_PC(modoTest)
                    DesconectarCom()
                    Return False
                End If
            Next

            ' Normal exit leaves PC mode with the flag it was entered with, disconnects and shows
            ' the full bar.
            frmTelemandos.Desactivar_Modo_PC(modoTest)
            DesconectarCom()

            progBarMain.Value = 100

            Return True

        Catch ex As Exception
            ' The catch path passes True for the two rhythm reads whether or not PC mode was
            ' actually entered.
            If SubComando = SUBCOMANDO_LECTURA.RITMOS Or SubComando = SUBCOMANDO_LECTURA.RITMOS_PERSONALES Then
                frmTelemandos.Desactivar_Modo_PC(True)
            End If

            DesconectarCom()

            ModMsgBox.MsgBoxOni(mvarCadenaTraduccion(445), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "")
            Return False
        End Try
    End Function
#End Region

    Private Sub BtnStopComunicaciones_Click(sender As Object, e As EventArgs)
        ' Only sets the cancel flag; nothing in this file reads it. No Handles clause is attached
        ' here.
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub

#Region "FUNCIONES Y PROCEDIMIENTOS : POSICIONAR CURSOR"
    ''' <summary>
    ''' Moves the mouse pointer onto a control. It starts from the control's centre plus 10 pixels,
    ''' then adds each ancestor's Left/Top while walking up the Parent chain. Example: a button at
    ''' 100,50 sized 80x20 gives 150,70. Inside a panel at 10,10 on a form at 200,100, the pointer
    ''' goes to 360,180. Any exception is swallowed and the pointer stays put.
    ''' </summary>
    Public Sub PosicionarCursor(ByVal controlIn As Control)
        Try
            Dim mControl As Control
            Dim mLeft As Integer = CInt(controlIn.Left + controlIn.Width / 2 + 10)
            Dim mTop As Integer = CInt(controlIn.Top + controlIn.Height / 2 + 10)

            mControl = controlIn

            ' The top-level form has no Parent, so its Left/Top, which are screen coordinates, are
            ' the last values added.
            Do While IsNothing(mControl.Parent) = False
                mControl = mControl.Parent
                mLeft += mControl.Left
                mTop += mControl.Top
            Loop

            WinAPI.SetCursorPos(mLeft, mTop)
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btnAyuda_Click(sender As Object, e As EventArgs) Handles btnAyuda.Click
        Call frmAcercaDe.ShowDialog()
    End Sub

    Private Sub LnkVersionSoft_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkVersionSw.LinkClicked
        ' In this user mode the version link opens the text file in the startup folder with
        ' Notepad, but only if that file exists. Every other mode shows the About dialog, like the
        ' help button.
        If mvarModoUsuario = MODO_USUARIO.TELSAREX Then
            Dim mRuta As String = Application.StartupPath & "\" & "hiscam_coord.cl"
            If System.IO.File.Exists(mRuta) Then
                Process.Start("notepad.exe", mRuta)
            End If
        Else
            Call frmAcercaDe.ShowDialog()
        End If
    End Sub

End Class
