''' <summary>
''' Drives a Bluetooth module on frmMain's serial port with AT commands. ConexionBluetooth is the
''' entry point: part 1 configures the module and scans nearby devices into dgvDispBT, part 2 pairs
''' with the chosen row (or the saved name and MAC) and stores it in MySettings, and the disconnect
''' case resets the module. Every exchange goes through EnviarTrama_esperarRespuesta_Conexion_BT,
''' which writes a frame, then polls the shared mvarLastTramaRecibida field while pumping UI events
''' until the expected text arrives or time runs out. ConectarBT_ModoConfig must open the port
''' before an exchange, and most paths close it again with DesconectarCom. Failures fall back to
''' RealizarReset_ModuloBluetooth, which pulses the RTS line, while module-level flags carry
''' cancellation, configuration and connection state between calls and the form.
''' </summary>
Module ModBluetooth


    'APLICAR CONFIGURACION MODULO BTH
    'VERSION 1
    '   PARTE 1: Actualizar lista con los dispositivos bluetooth disponibles.
    '   PARTE 2: Conexion con la baliza seleccionada.
    '   PARTE 3: Desconexcion con llamada a RealizarReset_ModuloBluetooth()
    Public mvarEstableciendoConexionBT As Boolean = False
    ''' <summary>
    ''' Receive buffer shared with EnviarTrama_esperarRespuesta_Conexion_BT: it is cleared before
    ''' each write, and each non-empty value seen in the wait loop is appended to the reply and
    ''' cleared again, so every chunk is counted once.
    ''' </summary>
    Public mvarLastTramaRecibida As String = ""
    ''' <summary>
    ''' Stop request for a running scan or connect: the wait loop honours it only while the frame
    ''' holds INQ4 or CONA, then clears it; Descubrir_Dispositivos_BT clears it before scanning so a
    ''' stale request cannot end a new scan.
    ''' </summary>
    Public mvarDetenerBusquedaDispositivos As Boolean = False
    ''' <summary>
    ''' Set True only when ROLE1, BAUD6 and STARTEN1 all answer OK; while True,
    ''' EstablecerConfiguracionModuloBT skips the probe and those steps and only sends AT+RESET.
    ''' Nothing in this module sets it back to False.
    ''' </summary>
    Public mvarModuloBluetoothConfigurado As Boolean = False
    ''' <summary>
    ''' Set True each time RealizarReset_ModuloBluetooth pulses RTS; this module never clears it.
    ''' </summary>
    Public mvarResetRealizadoPorCodigo As Boolean = False
    Public mvarNombreBalizaBluetooth As String = ""
    Public mvarMacBalizaBluetooth As String = ""
    ''' <summary>
    ''' Part 1 lists devices (or, with ModoDirecto, reconnects to the saved beacon), part 2
    ''' connects, and the BluetoothStatus.DesconectarTodo value disconnects; any other value only
    ''' opens and closes the port. Normal paths end by closing the port at the bottom, and the Catch
    ''' restores the cursor and buttons so the form is not left locked.
    ''' </summary>
    Public Sub ConexionBluetooth(parteProceso As Integer, Optional ModoDirecto As Boolean = False)
        Try
            With frmMain
                .txtLogBTPanel.Text = ""

                Dim TimeOut As Integer = 200

                ' The port text only has to contain "COM" somewhere; nothing has been opened or
                ' changed when this check fails.
                If InStr(.cmbPuertos.Text, "COM") = 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(417), vbExclamation, vbOKCancel) ' 417="Debes seleccionar el puerto COM de la baliza."
                    Exit Sub
                End If

                ' Opens the port at 38400 baud, reopening it if baud or port name differ; if
                ' opening fails, the IsOpen test below ends the run.
                ConectarBT_ModoConfig()

                If Not .comActivo.IsOpen Then
                    frmMain.Inicializar_BotonBlueTooth()
                    DesconectarCom()
                    .dgvDispBT.Rows.Clear()
                    MsgBoxOni(mvarCadenaTraduccion(851), vbExclamation, vbOKCancel)
                    Exit Sub
                End If

                Dim RespuestaTrama As String = ""

                If parteProceso = 1 Then
                    'LISTADO DE DISPOSITIVOS BLUETOOTH
                    .btnBTConectarMain.Enabled = False
                    .Cursor = Cursors.WaitCursor
                    .btnBTConectar.Enabled = False
                    .btnBTRefrescar.Enabled = False
                    ' Set True here and in part 2; only a successful connection,
                    ' VerificarConexionBluetooth and the stop handler's Catch set it False again,
                    ' so after a plain scan it stays True.
                    mvarEstableciendoConexionBT = True

                    ' Direct mode does no scan: part 2 is called recursively with the saved name
                    ' and MAC up to twice, and the second try is skipped once mvarConectadoxBT is
                    ' True. Each nested call opens and closes the port itself and clears the log
                    ' panel again.
                    If ModoDirecto Then
                        If MySettings.NombreBalizaBT <> "" And MySettings.MacBalizaBT <> "" Then
                            For i As Integer = 1 To 2
                                If Not mvarConectadoxBT Then
                                    ConexionBluetooth(2, True)
                                End If
                            Next

                        End If
                    Else
                        ' The scan runs only when configuration, which ends with AT+RESET, reports
                        ' OK; TimeOut is still 200 here, so the AT probe in
                        ' Descubrir_Dispositivos_BT waits 200 ms per attempt.
                        If InStr(EstablecerConfiguracionModuloBT(), "OK") > 0 Then
                            Call Descubrir_Dispositivos_BT(TimeOut)
                        End If
                    End If


                    .Cursor = Cursors.Default
                    .btnBTConectar.Enabled = True
                    .btnBTRefrescar.Enabled = True
                    .btnBTConectarMain.Enabled = True

                    'CONEXCION-DESCONEXION CON LA BALIZA
                ElseIf parteProceso = 2 Then
                    .Cursor = Cursors.WaitCursor
                    .btnBTConectar.Enabled = False
                    .btnBTRefrescar.Enabled = False
                    ' Cleared first, so the direct-mode loop in part 1 sees False unless this
                    ' attempt succeeds.
                    mvarConectadoxBT = False
                    mvarEstableciendoConexionBT = True
                    Dim FilaLee As Integer
                    Dim NombreBalizaBT As String = ""
                    Dim MacBalizaBT As String = ""
                    Dim MACEscritura As String

                    If ModoDirecto Then
                        NombreBalizaBT = MySettings.NombreBalizaBT
                        MacBalizaBT = MySettings.MacBalizaBT
                    Else
                        ' With no row picked (an empty grid) there is no current row: -1.
                        FilaLee = If(.dgvDispBT.CurrentRow Is Nothing, -1, .dgvDispBT.CurrentRow.Index)
                        ' Without a chosen row, the port is closed and the controls restored
                        ' before leaving, since name and MAC come from that row.
                        If FilaLee = -1 Then
                            MsgBoxOni(mvarCadenaTraduccion(640), vbExclamation, vbOKCancel)
                            .Cursor = Cursors.Default
                            .btnBTConectar.Enabled = True
                            .btnBTRefrescar.Enabled = True
                            DesconectarCom()
                            Exit Sub
                        End If

                        ' Columns 0 and 1 are filled by IncluirDispositivosGridBluetooth from the
                        ' third and first comma fields of each scan line.
                        NombreBalizaBT = .dgvDispBT(0, FilaLee).Value
                        MacBalizaBT = .dgvDispBT(1, FilaLee).Value
                    End If

                    f_EscribirLog(mvarCadenaTraduccion(859) & " " & NombreBalizaBT) 'Estableciendo conexion con ...
                    ' The progress maximum becomes 5000 / 1000 = 5;
                    ' EnviarTrama_esperarRespuesta_Conexion_BT also restarts the bar for each CONA
                    ' attempt.
                    Call BarraProgreso(True, 5000)
                    TimeOut = 5000
                    MACEscritura = "AT+CONA" & MacBalizaBT
                    ' Two attempts of up to 5 s each; an attempt also ends early on "+DISCONNECT",
                    ' "TIME OUT" or "SLEEP" (after a 1.5 s pause), and both end when the stop flag
                    ' is raised.
                    RespuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT(MACEscritura, 2, TimeOut, "PIN")

                    Call BarraProgreso(False)

                    ' The PIN prompt counts only if the same reply carries no ERROR; otherwise the
                    ' module is reset by RTS and message 852 is shown.
                    If InStr(RespuestaTrama, "PIN") > 0 And InStr(RespuestaTrama, "ERROR") = 0 Then
                        'Ingresar el pin para establecer la conexion
                        TimeOut = 5000
                        ' The PIN control's value is sent as its decimal text, ending in a line
                        ' feed alone rather than the default CrLf, and the wait stops at the first
                        ' "OK".
                        RespuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT(.nudPINBT.Value, 2, TimeOut, "OK", vbLf)
                        'PIN:OK 05
                        If InStr(RespuestaTrama, "PIN:OK 05") > 0 Then
                            'Version del firmware
                            CambioDeSoftware_aPeticionCliente("DISPOSITIVO_MF07")
                        ElseIf InStr(RespuestaTrama, "PIN:OK 08") > 0 Then
                            'Version del firmware
                            CambioDeSoftware_aPeticionCliente("DISPOSITIVO_MF08")
                        End If

                        ' Any OK counts as connected, so a "PIN:OK" with a suffix other than 05 or
                        ' 08 connects without switching the device type.
                        If InStr(RespuestaTrama, "OK") > 0 Then
                            f_EscribirLog(mvarCadenaTraduccion(860) & " " & NombreBalizaBT) ' Conexion establecida con ...
                            mvarConectadoxBT = True
                            mvarEstableciendoConexionBT = False

                            .btnBTConectarMain.Enabled = True
                            .btnBTConectarMain.Tag = "STOP"
                            .btnBTConectarMain.Text = mvarCadenaTraduccion(708)
                            .lblBTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                            .pboxConBTEstadoConexion.BackgroundImage = My.Resources.Verde
                            .chkMainBluetooth.Enabled = False
                            .chkMainBluetooth.BackgroundImage = My.Resources.IcoBTGrisOn

                            'Guardamos el nombre-MAC de la baliza conectada
                            MySettings.PuertoCOM = .cmbPuertos.Text
                            ' Port, beacon type, name and MAC are saved together, so ModoDirecto
                            ' can later reconnect without a scan.
                            MySettings.frmSeleccion_Modelo = mvarTipoBaliza
                            MySettings.NombreBalizaBT = NombreBalizaBT
                            MySettings.MacBalizaBT = MacBalizaBT
                            MySettings.Save()

                            .pnlGridBluetooth.Visible = False

                            ' The radio option is unchecked and the port panel locked while the
                            ' link is up; the disconnect branch unlocks the panel again.
                            .chkMainRadio.Checked = False
                            .pnlPuerto.Enabled = False
                            DesconectarCom()
                        Else
                            ' Reached when the PIN prompt came but no OK followed the PIN.
                            RealizarReset_ModuloBluetooth()
                            MsgBoxOni(mvarCadenaTraduccion(852), vbExclamation, vbOKCancel)
                        End If
                    Else
                        RealizarReset_ModuloBluetooth()
                        MsgBoxOni(mvarCadenaTraduccion(852), vbExclamation, vbOKCancel)
                    End If
                    .Cursor = Cursors.Default
                    .btnBTConectar.Enabled = True
                    .btnBTRefrescar.Enabled = True

                    'DESCONEXION BALIZA BLUETOOTH
                ElseIf parteProceso = BluetoothStatus.DesconectarTodo Then
                    ' Disconnect order: reset by RTS, reset the form's Bluetooth button, close the
                    ' port, then re-enable the check box and port panel that a successful connect
                    ' disabled.
                    .btnBTConectarMain.Enabled = False
                    f_EscribirLog(UCase(mvarCadenaTraduccion(705) & "..."))

                    RealizarReset_ModuloBluetooth()
                    frmMain.Inicializar_BotonBlueTooth()
                    DesconectarCom()
                    .chkMainBluetooth.Enabled = True
                    .chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
                    .btnBTConectarMain.Enabled = True
                    .pnlPuerto.Enabled = True
                End If
            End With

            ' Runs on every normal path, even where the port was already closed above.
            DesconectarCom()
        Catch ex As Exception
            ' Restores the same controls that parts 1 and 2 disable, so an exception does not
            ' leave the wait cursor or disabled buttons behind.
            DesconectarCom()
            frmMain.Cursor = Cursors.Default
            frmMain.btnBTConectar.Enabled = True
            frmMain.btnBTRefrescar.Enabled = True
            frmMain.btnBTConectarMain.Enabled = True
            frmMain.Inicializar_BotonBlueTooth()
            DesconectarCom()
            MsgBoxOni("Error: " & ex.Message, vbCritical, vbOKCancel)
            frmMain.btnBTConectarMain.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shows the device grid, checks the module with AT, then runs one AT+INQ4 inquiry of up to 20
    ''' s; rows are added as chunks arrive inside EnviarTrama_esperarRespuesta_Conexion_BT, and the
    ''' last chunk is parsed here. Returns True even when the module failed, and False only on an
    ''' exception.
    ''' </summary>
    Private Function Descubrir_Dispositivos_BT(TimeOut As Integer)
        Try
            With frmMain
                Dim respuestaTrama As String = ""
                .pnlGridBluetooth.BringToFront()
                .pnlGridBluetooth.Visible = True
                f_EscribirLog(mvarCadenaTraduccion(861)) '"Inicializacion del modulo BT "
                ' Two attempts at the caller's TimeOut (200 ms from part 1), each waiting for OK.
                respuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 2, TimeOut, "OK")
                If InStr(respuestaTrama, "OK") > 0 Then

                    .dgvDispBT.Rows.Clear()
                    .pnlGridBluetooth.BringToFront()
                    .pnlGridBluetooth.Visible = True
                    ' The tag marks a scan in progress; BarraProgreso(False) clears it.
                    .btnBTCancelar.Tag = "DESCUBRIENDO_DISPOSITIVOS"
                    mvarDetenerBusquedaDispositivos = False

                    Call BarraProgreso(True)

                    TimeOut = 20000
                    ' A single attempt ending at "+INQE", a stop request or 20 s; once any device
                    ' chunk has been added, the streaming step rewrites the reply so that it
                    ' starts with "OK".
                    respuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT("AT+INQ4", 1, TimeOut, "+INQE")

                    Call BarraProgreso(False)

                    ' The reply holds OK when the streaming step inserted it or the module sent
                    ' it; the text after it, such as the final chunk with +INQE, is then parsed
                    ' for more rows.
                    If InStr(respuestaTrama, "OK") > 0 Then
                        f_EscribirLog(mvarCadenaTraduccion(862)) ' Descubrimiento realizado
                        IncluirDispositivosGridBluetooth(respuestaTrama)
                    Else
                        RealizarReset_ModuloBluetooth()
                    End If
                Else
                    RealizarReset_ModuloBluetooth()
                End If
            End With


            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends AT+STOP at most twice with a 200 ms wait, expecting +INQE; on success the Bluetooth
    ''' button and progress bar are reset, otherwise the module is reset by RTS. The port is closed
    ''' either way.
    ''' </summary>
    Public Sub DetenerDescubrimiento_DispositivosBluetooth()
        Try
            Dim TimeOut As Integer = 200
            ConectarBT_ModoConfig()
            '15. AT+STOP -> +INQE (60-80ms)
            Dim respuestaTrama As String = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STOP", 2, TimeOut, "+INQE")
            If InStr(respuestaTrama, "+INQE") > 0 Then
                Call frmMain.Inicializar_BotonBlueTooth()
                Call BarraProgreso(False)
            Else
                RealizarReset_ModuloBluetooth()
            End If
            DesconectarCom()
        Catch ex As Exception
            mvarEstableciendoConexionBT = False
            DesconectarCom()
        End Try
    End Sub
    ''' <summary>
    ''' Closes the port first only when its baud rate or name differ from the wanted ones, then
    ''' opens it through ConectarCom with RTS low. For example, after
    ''' EstablecerConfiguracionModuloBT retries at 9600, the next call with the default 38400 closes
    ''' and reopens the port. Returns False only on an exception.
    ''' </summary>
    Private Function ConectarBT_ModoConfig(Optional BaudRateIn As Integer = 38400) As Boolean
        Try
            If frmMain.comActivo.BaudRate <> BaudRateIn Or frmMain.comActivo.PortName <> frmMain.cmbPuertos.Text Then
                DesconectarCom()
            End If

            ConectarCom(BaudRateIn, True)
            ' RTS is held low here; RealizarReset_ModuloBluetooth pulses it high to reset the
            ' module.
            frmMain.comActivo.RtsEnable = False

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns "OK" or "ERROR" from the final AT+RESET alone. A failed ROLE1, BAUD6 or STARTEN1
    ''' step is only logged and does not change the result, but it leaves
    ''' mvarModuloBluetoothConfigurado False, so the steps run again on the next call.
    ''' </summary>
    Private Function EstablecerConfiguracionModuloBT() As String
        Dim articulo As String = ""
        Dim TextoInfo As String = ""
        Try
            Dim TimeOut As Integer = 200
            Dim RespuestaTrama As String = "ERROR"
            Dim Aux_RespuestaTrama1 As String = ""
            Dim Aux_RespuestaTrama2 As String = ""
            Dim Aux_RespuestaTrama3 As String = ""

            articulo = mvarCadenaTraduccion(315) ' "Modulo BT "
            TextoInfo = mvarCadenaTraduccion(146) & ": " ' "Configuracion "

            If mvarModuloBluetoothConfigurado = False Then
                ' First probe at the current speed (38400 from ConexionBluetooth); if silent, the
                ' port is reopened at 9600 and probed again, and only when both fail is the module
                ' reset and the steps skipped.
                RespuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 3, TimeOut, "OK")
                If InStr(RespuestaTrama, "OK") = 0 Then
                    ' Reopening at 9600 leaves the port at that speed for the following steps, so
                    ' BAUD6 is sent at 9600 too.
                    ConectarBT_ModoConfig(9600)
                    RespuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT("AT", 3, TimeOut, "OK")
                    If InStr(RespuestaTrama, "OK") = 0 Then
                        f_EscribirLog("1/4 " & TextoInfo & articulo)
                        f_EscribirLogPanel("1/4 " & TextoInfo & articulo & vbCrLf)
                        RespuestaTrama = "ERROR"
                        RealizarReset_ModuloBluetooth()
                    Else
                        f_EscribirLog("1/4 " & TextoInfo & "OK")
                        f_EscribirLogPanel("1/4 " & TextoInfo & "OK" & vbCrLf)
                        RespuestaTrama = "OK"
                    End If
                Else
                    f_EscribirLog("1/4 " & TextoInfo & "OK")
                    f_EscribirLogPanel("1/4 " & TextoInfo & "OK" & vbCrLf)
                    RespuestaTrama = "OK"
                End If


                If RespuestaTrama = "OK" Then
                    'ESTABLECER EN MODO ESCLAVO
                    '================================================================================================
                    'PASO 2:
                    Aux_RespuestaTrama1 = EnviarTrama_esperarRespuesta_Conexion_BT("AT+ROLE1", 10, TimeOut, "OK")
                    ' ROLE1 gets up to 10 attempts and the later steps 3, each attempt waiting 200
                    ' ms.
                    If InStr(Aux_RespuestaTrama1, "OK") = 0 Then
                        f_EscribirLog("2/4 : ERROR")
                        f_EscribirLogPanel("2/4 : ERROR" & vbCrLf)
                        Aux_RespuestaTrama1 = "ERROR"
                    Else
                        f_EscribirLog("2/4 : OK")
                        f_EscribirLogPanel("2/4 : OK" & vbCrLf)
                        Aux_RespuestaTrama1 = "OK"
                        '"MASTER:OK" => MODO MAESTRO
                        '"SLAVER:OK" => MODO ESCLVAO
                    End If
                    '================================================================================================
                    'PASO 3
                    'AT + BAUD6
                    'CAMBIAR LA VELOCIDAD A 38400
                    Aux_RespuestaTrama2 = EnviarTrama_esperarRespuesta_Conexion_BT("AT+BAUD6", 3, TimeOut, "OK")
                    If InStr(Aux_RespuestaTrama2, "OK") = 0 Then
                        f_EscribirLog("3/4 : ERROR")
                        f_EscribirLogPanel("3/4 : ERROR" & vbCrLf)
                        Aux_RespuestaTrama2 = "ERROR"
                    Else
                        f_EscribirLog("3/4 : OK")
                        f_EscribirLogPanel("3/4 : OK" & vbCrLf)
                        Aux_RespuestaTrama2 = "OK"
                    End If
                    '================================================================================================
                    'PASO 4 >> FUNCIONAMIENTO FUERA DE LINEA
                    'AT+STARTEN1
                    Aux_RespuestaTrama3 = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STARTEN1", 3, TimeOut, "OK")
                    If InStr(Aux_RespuestaTrama3, "OK") = 0 Then
                        f_EscribirLog("4/4 : ERROR")
                        f_EscribirLogPanel("4/4 : ERROR" & vbCrLf)
                        Aux_RespuestaTrama3 = "ERROR"
                    Else
                        f_EscribirLog("4/4 : OK")
                        f_EscribirLogPanel("4/4 : OK" & vbCrLf)
                        Aux_RespuestaTrama3 = "OK"
                    End If

                    ' Example: OK, ERROR, OK leaves the flag False, so all three steps are retried
                    ' during the next configuration.
                    If Aux_RespuestaTrama1 = "OK" And Aux_RespuestaTrama2 = "OK" And Aux_RespuestaTrama3 = "OK" Then mvarModuloBluetoothConfigurado = True

                    '================================================================================================
                End If
            End If

            'EL RESET REINICIA LA BALIZA
            RespuestaTrama = EnviarTrama_esperarRespuesta_Conexion_BT("AT+RESET", 3, TimeOut, "OK")
            ' AT+RESET is sent on every call, configured or not, and alone decides the return
            ' value.
            If InStr(RespuestaTrama, "OK") = 0 Then
                f_EscribirLog(TextoInfo & articulo)
                f_EscribirLogPanel(TextoInfo & articulo & vbCrLf)
                RespuestaTrama = "ERROR"
            Else
                f_EscribirLog(TextoInfo & "OK")
                f_EscribirLogPanel(TextoInfo & "OK" & vbCrLf)
                RespuestaTrama = "OK"
            End If

            ' Waits 1.5 s after the reset before the caller talks to the module again.
            Mi_Sleep(1500)


            Return RespuestaTrama
        Catch ex As Exception
            ' On an exception the port is closed and a trailing "!" marks the log line.
            DesconectarCom()
            f_EscribirLog(TextoInfo & articulo & "!")
            f_EscribirLogPanel(TextoInfo & articulo & "!" & vbCrLf)
            Return "ERROR"
        End Try
    End Function

    'Devolver la baliza a su estado de fabrica
    Public Sub RealizarReset_ModuloBluetooth()
        Try
            ' Opens at 38400, raises the flag, pulses RTS high twice with 100 ms between edges,
            ' waits 1.5 s and closes the port, so callers must reopen it before their next
            ' exchange.
            ConectarBT_ModoConfig()

            mvarResetRealizadoPorCodigo = True

            frmMain.comActivo.RtsEnable = True
            Mi_Sleep(100)
            frmMain.comActivo.RtsEnable = False
            Mi_Sleep(100)
            frmMain.comActivo.RtsEnable = True
            Mi_Sleep(100)
            frmMain.comActivo.RtsEnable = False


            f_EscribirLog(mvarCadenaTraduccion(858)) ' "Reset realizado"
            Mi_Sleep(1500)
            DesconectarCom()
        Catch ex As Exception
            DesconectarCom()
        End Try
    End Sub

    Private Sub BarraProgreso(activar As Boolean, Optional MaxValue As Integer = 20000)
        Try
            With frmMain
                If activar Then
                    .pbarBluetooth.Value = 0
                    .tmrpbarBT.Enabled = True
                    ' The maximum is in seconds: 5000 gives 5, and the default 20000 gives 20.
                    .pbarBluetooth.Maximum = (MaxValue / 1000)
                    .pnlProgressbarFondo.Visible = True
                    .pbarBluetooth.Refresh()
                Else
                    ' Turning the bar off also clears the cancel button's scan tag, including
                    ' after a connect attempt.
                    .tmrpbarBT.Enabled = False
                    .pnlProgressbarFondo.Visible = False
                    .btnBTCancelar.Tag = ""
                End If
            End With
        Catch ex As Exception
            ' Repeats the off steps so an exception cannot leave the bar visible.
            frmMain.tmrpbarBT.Enabled = False
            frmMain.pnlProgressbarFondo.Visible = False
            frmMain.btnBTCancelar.Tag = ""
        End Try

    End Sub

    ''' <summary>
    ''' Queries the module only when mvarConectadoxBT is True. Returns False only for "+STAT=0" or
    ''' an exception, so an empty reply after two 150 ms waits still counts as connected.
    ''' </summary>
    Public Function VerificarConexionBluetooth() As Boolean
        Try
            'Verificar si la conexion BT esta activa con la baliza: 
            '   Si mvarConectadoxBT() = true => Consultar con el comando AT+STAT => +STAT=1 (conectado) o +STAT=0 (no Establecido), luego hacer el DesconectarCom
            '   SI mvarConectadoxBT() = false => No se consulta el modulo
            If mvarConectadoxBT Then
                ConectarBT_ModoConfig()

                ' The flag is held True only while the query runs.
                mvarEstableciendoConexionBT = True
                Dim respuestaTrama As String = EnviarTrama_esperarRespuesta_Conexion_BT("AT+STAT", 2, 150, "+STAT")
                mvarEstableciendoConexionBT = False
                DesconectarCom()

                If InStr(respuestaTrama, "+STAT=0") > 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(857), vbExclamation, vbOKCancel) 'Conexion desactivada. Vuelve a establecer la conexion.
                    frmMain.Inicializar_BotonBlueTooth()
                    Return False
                End If
                Return True

            Else
                Return True
            End If
        Catch ex As Exception
            DesconectarCom()
            mvarEstableciendoConexionBT = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends TramaStr plus FinalTrama as ASCII up to Max_reintentos times. Each attempt waits up to
    ''' Timeout ms, pumping UI events and collecting chunks from mvarLastTramaRecibida, and all
    ''' attempts end once the reply holds RespuestasEsperada or "+JDY-25M-START". Each retry starts
    ''' from an empty reply, so only the last attempt's text is returned, with null characters
    ''' removed.
    ''' </summary>
    Public Function EnviarTrama_esperarRespuesta_Conexion_BT(ByVal TramaStr As String, ByVal Max_reintentos As Integer, ByVal Timeout As Integer, ByVal RespuestasEsperada As String,
                                                         Optional FinalTrama As String = vbCrLf) As String
        On Error GoTo salir_error
        Dim readTimeOut As DateTime
        EnviarTrama_esperarRespuesta_Conexion_BT = ""
        Dim bytesToSend As Byte()
        Dim EsperaParaLeer As Integer = 500


        ' After each chunk the loop sleeps so the rest can arrive: 500 ms for short waits and 1000
        ' ms when Timeout is above 200. For example, 150 for AT+STAT gives 500, and 5000 for CONA
        ' gives 1000.
        If Timeout > 200 Then
            EsperaParaLeer = 1000
        End If


        'Enviar trama
        If TramaStr.Length = 0 Then Exit Function

        ' Tx is logged once, even when several attempts follow.
        f_EscribirLogPanel("Tx:" & TramaStr & vbCrLf)

        For numIntento As Integer = 1 To Max_reintentos
            Console.WriteLine(vbCrLf & numIntento & "/" & Max_reintentos & " Envio trama: " & TramaStr)

            If InStr(TramaStr, "AT+CONA") > 0 Then
                Call BarraProgreso(True, Timeout)
            End If

            EnviarTrama_esperarRespuesta_Conexion_BT = ""
            mvarLastTramaRecibida = ""
            ' The reply and the shared receive field are emptied before each write, so text from
            ' an earlier attempt is not counted.
            bytesToSend = System.Text.Encoding.ASCII.GetBytes(TramaStr & FinalTrama)
            frmMain.comActivo.Write(bytesToSend, 0, bytesToSend.Length)
            ' The deadline is reset per attempt, so the total wait can reach Max_reintentos ×
            ' Timeout plus the sleeps.
            readTimeOut = Now.AddMilliseconds(Timeout)
            While Now <= readTimeOut
                My.Application.DoEvents()

                ' Exit For ends all attempts, returning what was gathered so far.
                If mvarDetenerBusquedaDispositivos = True And (InStr(TramaStr, "INQ4") > 0 Or InStr(TramaStr, "CONA") > 0) Then
                    mvarDetenerBusquedaDispositivos = False
                    Exit For
                End If

                If Not mvarLastTramaRecibida Is Nothing AndAlso mvarLastTramaRecibida.Length > 0 Then
                    f_EscribirLogPanel("Rx:" & mvarLastTramaRecibida)

                    EnviarTrama_esperarRespuesta_Conexion_BT = EnviarTrama_esperarRespuesta_Conexion_BT & mvarLastTramaRecibida
                    mvarLastTramaRecibida = ""
                    Mi_Sleep(EsperaParaLeer) 'Esperamos para leer el resto de datos del puerto


                    ' During a scan every complete chunk, ending in CrLf, goes straight into the
                    ' grid until +INQE arrives, and the reply is then replaced by "OK" & vbCrLf,
                    ' which is what Descubrir_Dispositivos_BT tests for. Later chunks are appended
                    ' after that text; the one with +INQE is returned, and Descubrir_Dispositivos_BT
                    ' adds its devices.
                    If InStr(TramaStr, "INQ4") > 0 Then
                        ' Only a chunk ending in CrLf is handled; a partial chunk is kept and
                        ' extended by the next one.
                        If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, vbCrLf) > 0 And EnviarTrama_esperarRespuesta_Conexion_BT.EndsWith(vbCrLf) Then
                            If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+INQE") = 0 Then
                                'Rellenar grid dispositivos Bluetooth 
                                IncluirDispositivosGridBluetooth(EnviarTrama_esperarRespuesta_Conexion_BT)
                                EnviarTrama_esperarRespuesta_Conexion_BT = "OK" & vbCrLf
                            Else
                                Exit For
                            End If

                        End If
                    End If

                    ' Outside scan and stop frames, a "+INQE" line is removed so it does not
                    ' appear in the returned reply.
                    If InStr(TramaStr, "INQ4") = 0 And InStr(TramaStr, "AT+STOP") = 0 Then
                        If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+INQE" & vbCrLf) > 0 Then
                            EnviarTrama_esperarRespuesta_Conexion_BT = EnviarTrama_esperarRespuesta_Conexion_BT.Replace("+INQE" & vbCrLf, "")
                        End If
                    End If

                    If InStr(TramaStr, "AT+CONA") > 0 Then
                        ' Exit While ends only this attempt; after the 1.5 s pause the next
                        ' attempt resends AT+CONA.
                        If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+DISCONNECT") > 0 Or InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "TIME OUT") > 0 Or InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "SLEEP") > 0 Then
                            Mi_Sleep(1500)
                            Exit While
                        End If
                    End If

                    ' InStr's position serves as a truth value, so any position above 0 ends the
                    ' attempts.
                    If InStr(EnviarTrama_esperarRespuesta_Conexion_BT, "+JDY-25M-START") Then
                        Exit For
                    ElseIf EnviarTrama_esperarRespuesta_Conexion_BT.Contains(RespuestasEsperada) Then
                        Exit For
                    End If
                End If
            End While
        Next
        ' Applies to the returned text on every normal exit.
        EnviarTrama_esperarRespuesta_Conexion_BT = EnviarTrama_esperarRespuesta_Conexion_BT.Replace(vbNullChar, "")
        Exit Function
salir_error:
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        ' Only error 5 resumes at the following statement; any other error ends the function,
        ' returning whatever text had been gathered.
        If Err.Number = 5 Then Resume Next
    End Function

    ''' <summary>
    ''' Each reply line holding "=" is split there, and the part after the first "=" is split at
    ''' commas; the row gets fields 2, 0, 1 in that order, so "X=a,b,c" adds c, a, b. A line with
    ''' fewer than three fields raises an exception that the empty Catch absorbs, skipping the later
    ''' lines and the sort. Existing rows are kept, and a device reported twice is added twice.
    ''' </summary>
    Private Sub IncluirDispositivosGridBluetooth(RespuestaIn As String)
        Try
            Dim Trama = Split(RespuestaIn, vbCrLf)

            For i As Integer = 0 To Trama.Length - 1
                If InStr(Trama(i), "=") > 0 Then
                    Dim Trozos As String() = Split(Trama(i), "=")
                    Dim DatosDispositivo As String() = Split(Trozos(1), ",")
                    With frmMain
                        .dgvDispBT.Rows.Add(Split(DatosDispositivo(2) & vbTab & DatosDispositivo(0) & vbTab & DatosDispositivo(1), vbTab))
                    End With

                End If
            Next
            ' Re-sorts the whole grid by the cInfo column after each call, so the row order
            ' changes as chunks arrive.
            frmMain.dgvDispBT.Sort(frmMain.dgvDispBT.Columns("cInfo"), System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Forwards to the form's log; the empty Catch keeps a logging failure from interrupting an
    ''' exchange.
    ''' </summary>
    Private Sub f_EscribirLog(ByVal TextoIn As String)
        Try
            frmMain.EscribirLogBT(TextoIn)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The panel log receives the step results and the Tx/Rx lines of every exchange.
    ''' </summary>
    Private Sub f_EscribirLogPanel(ByVal TextoIn As String)
        Try
            frmMain.EscribirLogBT_Panel(TextoIn)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Forwards text to the form's retry display, swallowing any exception.
    ''' </summary>
    Private Sub ActualizarReintentos(ByVal TextoIn As String)
        Try
            frmMain.EscribirReintentos(TextoIn)
        Catch ex As Exception

        End Try
    End Sub


End Module
