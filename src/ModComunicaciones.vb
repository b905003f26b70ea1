' Manages serial and network links for a device protocol: it fills port selectors, opens and
' closes frmMain.comActivo, and sends frames over GPRS, IP, MQTT or the serial port through
' EnviarTramaXserial. The send-and-wait functions empty the shared receive buffer
' mvarDatosRecibidosCOM, send, then poll that buffer in a DoEvents loop. They gather bytes until
' FiltrarInicioTrama_VerificarTrama and Verificar_Trama cut out a frame whose header, echoed bytes
' and CRC all match. When a non-WHO exchange times out on a direct link,
' Comprobacion_Otros_Dispositivos reopens the port and probes other device models through
' EnviarTrama_OtrosDispositivos. Link flags, cancel and stop flags and the receive buffer are
' module-wide, so two overlapping exchanges would drain each other's bytes.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports Syncfusion.Shared
Imports Syncfusion.WinForms.ListView
Module ModComunicaciones

    Public Const MAX_REINTENTOS As Byte = 2
    ''' <summary>
    ''' Shared receive buffer. Code in this module only reads it and resets it to an empty array:
    ''' each wait loop takes the whole array, empties it and appends it to its own local bytes, so
    ''' new bytes must be written here elsewhere while a loop polls.
    ''' </summary>
    Public mvarDatosRecibidosCOM() As Byte = {}

    Public mvarActivoDataReceived As Boolean = False
    Public mvarPermitirCambioDeColorControles As Boolean = True
    ''' <summary>
    ''' Cleared at the start of each send-and-wait exchange. It is set when a response window
    ''' expires or when runtime error 5 is trapped, and the wait loops end once it is set and the
    ''' retry count is used up.
    ''' </summary>
    Public mvarProcesoConexionError As Boolean = False 'Inicializar en espera de la
    ''' <summary>
    ''' Cleared at the start of each exchange and checked on every pass of the wait loops after
    ''' DoEvents; when it has been set in the meantime, the exchange ends with StopComunicacion.
    ''' </summary>
    Public mvarProcesoConexionCanceladoPorUsuario As Boolean = False
    ''' <summary>
    ''' Link flags are checked in the order GPRS, IP, MQTT by EnviarTramaXserial and ConectarCom:
    ''' the first one set decides where frames go, and with none set they go to the serial port.
    ''' GPRS also multiplies the response timeout by five, and RADIO replaces the timeout and
    ''' changes which sent bytes a reply must echo.
    ''' </summary>
    Public mvarConectadoxGPRS As Boolean = False
    Public mvarConectadoxRADIO As Boolean = False
    Public mvarConectadoxIP As Boolean = False
    ''' <summary>
    ''' Read only in the ConectarCom error handler, to reset the BT controls when opening the port
    ''' fails.
    ''' </summary>
    Public mvarConectadoxBT As Boolean = False
    Public mvarConectadoxMQTT As Boolean = False
    ''' <summary>
    ''' Topic passed to ClienteMQTT.Publish for every frame sent while the MQTT flag is set.
    ''' </summary>
    Public mvarMQTT_Topic_Publish As String = ""
    Public mvarMQTT_Topic_Subscribe As String = ""
    ''' <summary>
    ''' Reset to False at the start of each Comprobacion_Otros_Dispositivos run and checked between
    ''' its probes; once it is set, the search returns an empty string.
    ''' </summary>
    Public mvarDetenerManualmente_BusquedaOtrosDispositivos As Boolean = False
    ''' <summary>
    ''' Model name that steers Comprobacion_Otros_Dispositivos: a known value gets its own probe
    ''' first, and the value COORD exempts a TC25_Laird unit from the immediate OTRO_DISPOSITIVO
    ''' answer.
    ''' </summary>
    Public mvarTipoDispositivoSegunTramaWho As String = ""
    Public mvarMostrarInfoConsolaBT As Boolean = False
    ''' <summary>
    ''' Log writer that Filedebug opens and closes inside each call, so it is Nothing between calls.
    ''' </summary>
    Public fDebug As StreamWriter
    Public SAVE_FILE_LOG = True
    Public mvarRutaFileLog As String = ""

    ''' <summary>
    ''' Replaces the combo's items with the serial port names the system reports and selects the
    ''' first one, leaving nothing selected when there are no ports. Any failure is shown in an
    ''' error box instead of being raised.
    ''' </summary>
    Sub RellenarComboComs(ByRef combcoms As ComboBox)
        Try

            Dim s As String
            combcoms.Items.Clear()

            For Each s In My.Computer.Ports.SerialPortNames
                combcoms.Items.Add(s)
            Next
            If combcoms.Items.Count > 0 Then
                combcoms.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Pauses 200 ms before reading the port list, so every call costs at least that long,
    ''' including each DesconectarCom on an open port. The name match is exact and case-sensitive,
    ''' and any exception counts as not present.
    ''' </summary>
    Function ExisteCOM(ComIn As String) As Boolean
        Try
            Mi_Sleep(200)
            If My.Computer.Ports.SerialPortNames.Contains(ComIn) Then
                ExisteCOM = True
            Else
                ExisteCOM = False
            End If
        Catch ex As Exception
            ExisteCOM = False
        End Try
    End Function

    ''' <summary>
    ''' Builds the selector list from the serial ports plus the three network entries and tries to
    ''' keep the previous choice. The current text is read before the new DataSource is assigned,
    ''' and it is restored only when found at index 1 or later; a previous choice at index 0 is not
    ''' set again by this code.
    ''' </summary>
    Sub RellenarComboComs_V2(ByRef combcoms As SfComboBox)
        Try

            Dim s As String
            Dim mPuertos As New List(Of String)
            Dim ComAntes As String
            ComAntes = combcoms.Text
            ' Port names are gathered and then sorted as strings, so COM10, for example, is listed
            ' before COM3.
            For Each s In My.Computer.Ports.SerialPortNames
                mPuertos.Add(s)
            Next
            ' Ports are sorted before "GPRS", "IP" and "MQTT" are appended, so MQTT is always the
            ' last entry.
            mPuertos.Sort()
            mPuertos.Add("GPRS")
            mPuertos.Add("IP")
            mPuertos.Add("MQTT")
            With combcoms
                .DropDownListView.ItemHeight = 23
                .DataSource = mPuertos
                ' IndexOf gives -1 when the previous text is no longer in the list, and then
                ' nothing is selected here. For COM1, COM3, GPRS, IP, MQTT with IP chosen before,
                ' index 3 is restored.
                If mPuertos.IndexOf(ComAntes) > 0 Then
                    .SelectedIndex = mPuertos.IndexOf(ComAntes)

                End If
            End With
        Catch ex As Exception
            MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that the link named in frmMain.cmbPuertos can be used and returns whether it can. For
    ''' GPRS, IP and MQTT it opens nothing: it only reports whether that client is already
    ''' connected, and it sets the console poll interval to 200 ms when it is or to 10000 ms when it
    ''' is not. For a COM entry it opens comActivo with 8 data bits and the given rate, using no
    ''' handshake, or XOnXOff when ModoRTS is True.
    ''' </summary>
    Function ConectarCom(Optional BaudrateIn As Integer = 38400, Optional ModoRTS As Boolean = False) As Boolean
        Try
            With frmMain
                ' The selector text is matched with InStr in the order GPRS, IP, MQTT. Any of
                ' these names ends the function in its branch, so the serial code below is never
                ' reached for them.
                If InStr(.cmbPuertos.Text, "GPRS") <> 0 Then
                    If Not mvarConectadoxGPRS Then

                        If frmConsola.Visible Then
                            frmConsola.tmrCheckSerial.Interval = 10000
                            ' When the console is open, the not-connected notice goes there and
                            ' the window is restored; otherwise it is shown as a message box.
                            ' Either way the result is False.
                            MostrarTextoConsola(UCase(mvarCadenaTraduccion(685)) & ": " & UCase(mvarCadenaTraduccion(684)), 1, True)
                            If frmConsola.WindowState = FormWindowState.Minimized Then
                                frmConsola.WindowState = FormWindowState.Normal
                            End If
                            ' Setting TopMost on and straight back off brings the console in front
                            ' of other windows without leaving it pinned there.
                            frmConsola.TopMost = True
                            frmConsola.TopMost = False
                        Else
                            MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                        End If

                        Return False
                    Else
                        frmConsola.tmrCheckSerial.Interval = 200
                        Return True
                    End If
                ElseIf InStr(.cmbPuertos.Text, "IP") <> 0 Then
                    If Not mvarConectadoxIP Then
                        If frmConsola.Visible Then
                            frmConsola.tmrCheckSerial.Interval = 10000
                            MostrarTextoConsola(UCase(mvarCadenaTraduccion(685)) & ": " & UCase(mvarCadenaTraduccion(684)), 1, True)
                            If frmConsola.WindowState = FormWindowState.Minimized Then
                                frmConsola.WindowState = FormWindowState.Normal
                            End If
                            frmConsola.TopMost = True
                            frmConsola.TopMost = False
                        Else
                            MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                        End If
                        Return False
                    Else
                        frmConsola.tmrCheckSerial.Interval = 200
                        Return True
                    End If
                ElseIf InStr(.cmbPuertos.Text, "MQTT") <> 0 Then
                    If Not mvarConectadoxMQTT Then
                        If frmConsola.Visible Then
                            frmConsola.tmrCheckSerial.Interval = 10000
                            MostrarTextoConsola(UCase(mvarCadenaTraduccion(685)) & ": " & UCase(mvarCadenaTraduccion(684)), 1, True)
                            If frmConsola.WindowState = FormWindowState.Minimized Then
                                frmConsola.WindowState = FormWindowState.Normal
                            End If
                            frmConsola.TopMost = True
                            frmConsola.TopMost = False
                        Else
                            MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                        End If
                        Return False
                    Else
                        frmConsola.tmrCheckSerial.Interval = 200
                        Return True
                    End If
                End If

                ' For a normal connection, a port left open in XOnXOff mode is closed, and after a
                ' 500 ms pause it is reopened below with no handshake. With ModoRTS True an open
                ' port is kept as it is.
                If Not ModoRTS Then
                    If .comActivo.Handshake = Handshake.XOnXOff Then
                        If .comActivo.IsOpen Then
                            DesconectarCom()
                            Mi_Sleep(500)
                        End If
                    End If
                End If
                ' An already open port is returned unchanged, so BaudrateIn is ignored then.
                ' Callers that need another rate, such as the 9600 baud probe in
                ' Comprobacion_Otros_Dispositivos, close the port first.
                If .comActivo.IsOpen Then
                    Return True
                Else

                    ' Any remaining selector text without COM is refused: the console timer is
                    ' stopped, the console is closed if shown, and the text at index 417 of
                    ' mvarCadenaTraduccion is displayed.
                    If InStr(.cmbPuertos.Text, "COM") = 0 Then
                        If frmConsola.Visible Then
                            frmConsola.tmrCheckSerial.Enabled = False
                            frmConsola.Close()
                        End If
                        MsgBoxOni(mvarCadenaTraduccion(417), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Return False
                    End If
                    With .comActivo
                        .WriteTimeout = 7000
                        ' PortName comes from SelectedItem, not from Text, so the item chosen in
                        ' the list is the one opened.
                        .PortName = frmMain.cmbPuertos.SelectedItem
                        .BaudRate = BaudrateIn
                        .DataBits = 8
                        .Handshake = Handshake.None

                        If ModoRTS Then
                            .Handshake = Handshake.XOnXOff
                        Else
                            .Handshake = Handshake.None
                        End If
                        ' A failed Open is retried once after one second. A second failure goes to
                        ' the outer Catch, which shows the error and returns False.
                        Try
                            .Open()
                        Catch ex As Exception
                            'En algunas ocasiones da error al reconectar el BT, con delay funciona
                            Mi_Sleep(1000)
                            .Open()
                        End Try

                    End With
                End If
            End With
            Return True
        Catch ex As Exception
            ' On a BT link whose connect button is tagged STOP, one specific HResult also resets
            ' the BT button, clears the device grid and closes the port. Every failure still ends
            ' with the error box and False.
            If mvarConectadoxBT Then
                If frmMain.btnBTConectarMain.Tag = "STOP" Then

                    If ex.HResult = -2146232800 Then
                        frmMain.Inicializar_BotonBlueTooth()
                        frmMain.dgvDispBT.Rows.Clear()
                        DesconectarCom()
                    End If
                End If
            End If
            MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            ConectarCom = False
        End Try

    End Function

    ''' <summary>
    ''' Closing a port that is already closed counts as success. Both driver buffers are emptied
    ''' first, and if ExisteCOM no longer lists the port name, Close is skipped but True is still
    ''' returned. Errors are shown and give False.
    ''' </summary>
    Function DesconectarCom() As Boolean
        Try
            If frmMain.comActivo.IsOpen = False Then
                Return True
            End If

            With frmMain
                .comActivo.DiscardInBuffer()
                .comActivo.DiscardOutBuffer()
                If ExisteCOM(.comActivo.PortName) Then
                    .comActivo.Close()
                End If
            End With
            Return True
        Catch ex As Exception
            MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' XOR checksum over the text from the first { through the last colon, both included, starting
    ''' from 255. For {a:223} the characters {, a and : give 255 xor 123 xor 97 xor 58 = 223. With
    ''' no colon after the brace the loop does not run and 255 is returned. With no { at all, InStr
    ''' gives 0, Mid rejects start 0 and the Catch returns -1.
    ''' </summary>
    Function CheckSum(Trama As String) As Integer
        Dim CheckCalc As Integer = 255
        Dim iIni As Integer = 0

        Try
            iIni = InStr(Trama, "{")
            Dim iFin As Integer = InStrRev(Trama, ":")
            For i = iIni To iFin
                CheckCalc = CheckCalc Xor Asc((Mid(Trama, i, 1)))
            Next
            Return CheckCalc
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Keeps everything up to and including the last colon and appends the new value in decimal
    ''' plus a closing brace, so whatever followed that colon is replaced; {x:5} with 12 becomes
    ''' {x:12}. Without a colon the result is only the number and the brace.
    ''' </summary>
    Function ActualizarChecksumTramaJson(trama As String, newchk As Integer) As String
        Try
            Dim iFin As Integer = InStrRev(trama, ":")
            Return Mid(trama, 1, iFin) & newchk & "}"
        Catch ex As Exception
            Return trama
        End Try
    End Function

    ''' <summary>
    ''' Reads the text between the last colon and the final character, trims it and compares it with
    ''' CheckSum of the whole frame. For {a:223} the last colon is at position 3, so Mid takes 7 - 4
    ''' = 3 characters from position 4, giving 223, which matches. Non-numeric text, a mismatch or
    ''' any exception gives False. The final character is dropped without checking what it is.
    ''' </summary>
    Function VerificarChecksumTramaJson(trama As String) As Boolean
        Try
            Dim CheckCalc As Integer = 0
            Dim strchk As String = ""
            Dim Inicio As Integer = 0
            Dim Length As Integer = 0
            CheckCalc = CheckSum(trama)
            Inicio = InStrRev(trama, ":") + 1
            Length = trama.Length
            strchk = Mid(trama, Inicio, Length - Inicio)
            strchk = strchk.Trim
            If IsNumeric(strchk) Then
                'convertimos a numerico
                If CheckCalc = CInt(strchk) Then
                    Return True
                Else
                    Console.WriteLine("===============>>> Error de checksum: " & CheckCalc & "<>" & strchk)
                    Return False
                End If
            Else
                Return False
            End If


        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a request whose answer is a run of frames: the first verified frame carries the count,
    ''' and every later verified frame is collected. The list is returned only when all announced
    ''' frames have arrived or the count is 0. Timeouts, a cancel, a failed send and errors other
    ''' than 5 leave through the labels below without assigning a return value, so the caller gets
    ''' Nothing and reads the reason from RespuestaValorada.
    ''' </summary>
    Function EnviarTrama_EsperarRespuesta_Multiple(TramaIn() As Byte, ByRef RespuestaValorada As String, Optional MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional MAX_REINTENTOS As Integer = 2) As List(Of Byte())
        Dim Inicio As Boolean = True 'en la primera vuelta leemos el numero de tramas
        Dim NumRespuestas As Integer = 0
        ' Replaced by byte 11 of the first verified frame before any comparison uses it.
        Dim NumRespuestasEsperadas As Integer = 10
        Dim listaRespuestas As New List(Of Byte())

        Dim iRe As Integer = 0

        ' Runtime errors jump to Error_Comunicaciones: error 5 resumes at the next statement, and
        ' any other error falls into the timeout handling.
        On Error GoTo Error_Comunicaciones

        Dim iIniPos As Integer = 0 'Posicion del primer caracter valido
        ' The shared buffer is emptied before sending so that bytes left from an earlier exchange
        ' are not read as this reply.
        mvarDatosRecibidosCOM = {}
        Dim datoLeido() As Byte = Nothing
        Dim verificOK As Boolean = False
        If TramaIn.Length = 0 Then
            Return Nothing
        End If
        mvarProcesoConexionCanceladoPorUsuario = False
        mvarProcesoConexionError = False 'lo inicializamos a false para poder acabar la ejecucion

        ' Timeout scaling: over GPRS, 2000 ms becomes 10000 ms. Over radio the value comes from
        ' nudMainRadioTimeOut in seconds and replaces any GPRS scaling, so 3 gives 3000 ms.
        If mvarConectadoxGPRS Then
            MAX_RETARDO_COMUNICACIONES = MAX_RETARDO_COMUNICACIONES * 5
        End If
        If mvarConectadoxRADIO Then
            MAX_RETARDO_COMUNICACIONES = frmMain.nudMainRadioTimeOut.Value * 1000
        End If
        Dim readTimeOut As Date
        Dim esTramaWho As Boolean = False
        ' A request containing @WHO, such as the one MontarTramaWho builds, is a WHO query. Its
        ' reply is first looked for by the #WHO header, and a timeout neither starts the search
        ' for other devices nor clears PRIMER_INTENTO_DE_CONEXION.
        Dim textTrama As String = Encoding.ASCII.GetString(TramaIn)
        Dim PosWHO = InStr(textTrama, "@WHO")
        If PosWHO > 0 Then
            esTramaWho = True
        End If


        ' iRe counts expired response windows across all sends and is never reset, so each send
        ' gets one window. With 2 retries, send 1 times out (iRe 1) and the Do is left for send 2;
        ' when that also times out (iRe 2), the exchange ends as a timeout. The Inicio flag, the
        ' counters and the list also carry over between sends.
        For iEnv = 1 To MAX_REINTENTOS
            Console.WriteLine("========>>>> Enviar trama, reintento " & iEnv & " (" & Now.ToLongTimeString & ")")
            If mvarConectadoxRADIO Then
                ' Over radio the retry label shows the attempt as n/total, for example 1/2.
                frmMain.lblMainRadioReintentos.Text = mvarCadenaTraduccion(361) & ": " & iEnv & "/" & MAX_REINTENTOS
                frmMain.lblMainRadioReintentos.Visible = True
                frmMain.lblMainbRadioEsperando.Visible = True

            End If

            'vaciamos la respuesta anterior
            datoLeido = Nothing
            ' A failed send, including ConectarCom refusing the selected link, ends the exchange
            ' at once as COM_Ocupado without further retries.
            If EnviarTramaXserial(TramaIn) Then
                readTimeOut = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                Do
                    ' DoEvents keeps the window responsive during this busy wait and lets queued
                    ' form events run, so flags such as the cancel flag, when set by those
                    ' handlers, are seen on the checks that follow.
                    Application.DoEvents()
                    If Now > readTimeOut Then
                        iRe += 1
                        readTimeOut = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                        mvarProcesoConexionError = True
                        If iRe >= MAX_REINTENTOS Then
                            GoTo NoRespuestaNiError_Comunicaciones 'Hemos llegado al maximo
                        Else
                            Exit Do
                        End If
                    End If
                    If mvarProcesoConexionError And iRe >= MAX_REINTENTOS Then
                        GoTo NoRespuestaNiError_Comunicaciones
                    End If
                    If mvarProcesoConexionCanceladoPorUsuario Then
                        GoTo NoRespuestaNiError_Comunicaciones_stopComm
                    End If

                    Dim datoLeidoTmp() As Byte
                    ' New bytes are taken from the shared buffer, and the buffer is emptied before
                    ' appending, so each chunk is used once. If the gathered bytes contain no #
                    ' they are dropped; otherwise iIniPos marks the first #.
                    If Not IsNothing(mvarDatosRecibidosCOM) Then
                        If mvarDatosRecibidosCOM.Length > 0 Then
                            datoLeidoTmp = mvarDatosRecibidosCOM
                            mvarDatosRecibidosCOM = {}
                            If datoLeido Is Nothing Then
                                datoLeido = datoLeidoTmp
                            Else
                                datoLeido = datoLeido.Concat(datoLeidoTmp).ToArray()
                            End If
                            If Not datoLeido.Contains(CByte(Asc("#"))) Then
                                datoLeido = Nothing 'borramos los caracteres que no empiezen por "#"
                            Else
                                iIniPos = Array.IndexOf(datoLeido, CByte(Asc("#")))
                            End If

                        End If
                    End If

                    If Not IsNothing(datoLeido) Then
                        ' A frame is attempted only once more than five bytes follow the first #
                        ' and the buffer reaches the length given by the byte four places after
                        ' it. With # at index 2 and byte 6 equal to 20, at least 22 bytes must
                        ' have arrived.
                        If datoLeido.Length > iIniPos + 5 AndAlso datoLeido.Length >= iIniPos + datoLeido(iIniPos + 4) Then
                            ' For a WHO query the first pass looks for the #WHO header. If that
                            ' does not verify, a second pass on the possibly trimmed result looks
                            ' for the normal reply header. Each pass returns either the verified
                            ' frame or the bytes that are still worth waiting on.
                            datoLeido = FiltrarInicioTrama_VerificarTrama(datoLeido, TramaIn, verificOK, esTramaWho)
                            If verificOK = False Then
                                datoLeido = FiltrarInicioTrama_VerificarTrama(datoLeido, TramaIn, verificOK)
                            End If
                            MostrarTextoConsola(String.Join(", ", datoLeido.Select(Function(b) b.ToString())), 0, False)
                            ' iIniPos is recomputed on the remaining bytes, so the next length
                            ' check starts at the new first #.
                            iIniPos = Array.IndexOf(datoLeido, CByte(Asc("#")))
                            If verificOK = True Then 'respuesta correcta
                                'AC853604 W21024 SI32 4 106 C56A00 0F20 0000 0100000A629BA07F54C03BD413D70E0EA20002012D01010200035600020052040000001E05000027100600000028070000000008000000040900001770
                                If Inicio = True Then
                                    Inicio = False
                                    ' Byte 11 of the first verified frame gives how many further
                                    ' frames follow, and that first frame is not added to the
                                    ' list. With a count of 0 the exchange ends here with an empty
                                    ' list.
                                    NumRespuestasEsperadas = datoLeido(11)
                                    datoLeido = Nothing
                                    If NumRespuestasEsperadas = 0 Then
                                        RespuestaValorada = "Ok"
                                        Exit For
                                    End If
                                Else
                                    ' datoLeido is cleared after each collected frame, so the next
                                    ' frame is built only from chunks taken from the shared buffer
                                    ' after this point.
                                    listaRespuestas.Add(ArrayCopy(datoLeido))
                                    datoLeido = Nothing
                                    NumRespuestas += 1
                                    If NumRespuestas >= NumRespuestasEsperadas Then
                                        RespuestaValorada = "Ok"
                                        Console.WriteLine("!!!!===== Verificación OK de trama ====!!!!")
                                        Exit For
                                    End If
                                End If
                                ' Each verified frame restarts the response window, so a long run
                                ' of frames can take longer than one timeout in total, provided no
                                ' gap between frames exceeds it.
                                readTimeOut = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                            End If
                        End If
                    End If
                Loop

            Else
                GoTo NoRespuestaNiError_Comunicaciones_ComOcupado
            End If
        Next

        ' Reached after Exit For on success. A completed non-WHO exchange clears
        ' PRIMER_INTENTO_DE_CONEXION, which stops later timeouts from probing for other devices.
        If esTramaWho = False Then
            PRIMER_INTENTO_DE_CONEXION = False 'si es trama WHO no actualizamos este estado, ya que hay reintentos propios
        End If
        frmConsola.mvarActivarLog = True
        Return listaRespuestas 'salimos de la función sin comprobar la respuesta

        'En el caso de que haya error, mostramos el "TimeOut", en el resto de condiciones de activa el flag de "Error"
Error_Comunicaciones:
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        ' Error 5 sets the connection error flag and resumes at the statement after the failing
        ' one, so the wait goes on. Any other error falls through into the timeout handling below.
        If Err.Number = 5 Then
            mvarProcesoConexionError = True
            Resume Next
        End If

NoRespuestaNiError_Comunicaciones:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "TimeOut"
        If esTramaWho = False Then
            ' A timeout triggers the probe for other device models only on a direct link, with
            ' none of GPRS, RADIO or IP set. A non-empty result such as DISPOSITIVO_MF20 replaces
            ' TimeOut and is passed to ProcesadoComun_RespuestaValorada.
            If mvarConectadoxGPRS = False And mvarConectadoxRADIO = False And mvarConectadoxIP = False Then 'Solo comprobamos si no esta conectado por estos medios
                RespuestaValorada = Comprobacion_Otros_Dispositivos()
                frmMain.lblOtrosDispositivos.Visible = False

                If RespuestaValorada <> "" Then
                    ProcesadoComun_RespuestaValorada(RespuestaValorada)
                End If
            End If

            If Not IsNothing(RespuestaValorada) Then
                ' An empty probe result, including a probe skipped because this is no longer the
                ' first attempt, turns back into TimeOut and clears the first-attempt flag.
                If RespuestaValorada = "" Then 'si encontramos conexion a otro dispositivo no cambiamos la respuesta valorada
                    RespuestaValorada = "TimeOut"
                    PRIMER_INTENTO_DE_CONEXION = False
                End If
            End If
        End If
        Exit Function

NoRespuestaNiError_Comunicaciones_stopComm:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "StopComunicacion"
        Exit Function
NoRespuestaNiError_Comunicaciones_ComOcupado:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "COM_Ocupado"
        Exit Function
    End Function

    ''' <summary>
    ''' Single-reply form of the exchange above, with the same timeout, retry, cancel and error
    ''' handling. The first frame that passes verification ends the loop, is returned, and sets
    ''' RespuestaValorada to Ok. On any other outcome the labels exit without assigning the return
    ''' value, so Nothing comes back and RespuestaValorada holds TimeOut, StopComunicacion,
    ''' COM_Ocupado or a probe result.
    ''' </summary>
    Function EnviarTrama_EsperarRespuesta(TramaIn() As Byte, ByRef RespuestaValorada As String, Optional MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional MAX_REINTENTOS As Integer = 2) As Byte()

        Dim iRe As Integer = 0

        On Error GoTo Error_Comunicaciones

        Dim iIniPos As Integer = 0 'Posicion del primer caracter valido
        mvarDatosRecibidosCOM = {}
        Dim datoLeido() As Byte = Nothing
        Dim verificOK As Boolean = False
        If TramaIn.Length = 0 Then
            Return Nothing
        End If
        mvarProcesoConexionCanceladoPorUsuario = False
        mvarProcesoConexionError = False 'lo inicializamos a false para poder acabar la ejecucion
        If mvarConectadoxGPRS Then
            MAX_RETARDO_COMUNICACIONES = MAX_RETARDO_COMUNICACIONES * 5
        End If
        If mvarConectadoxRADIO Then
            MAX_RETARDO_COMUNICACIONES = frmMain.nudMainRadioTimeOut.Value * 1000
        End If
        Dim readTimeOut As Date
        Dim esTramaWho As Boolean = False
        Dim textTrama As String = Encoding.ASCII.GetString(TramaIn)
        Dim PosWHO = InStr(textTrama, "@WHO")
        If PosWHO > 0 Then
            esTramaWho = True
        End If

        For iEnv = 1 To MAX_REINTENTOS
            Console.WriteLine("========>>>> Enviar trama, reintento " & iEnv & " (" & Now.ToLongTimeString & ")")
            If mvarConectadoxRADIO Then
                frmMain.lblMainRadioReintentos.Text = mvarCadenaTraduccion(361) & ": " & iEnv & "/" & MAX_REINTENTOS
                frmMain.lblMainRadioReintentos.Visible = True
                frmMain.lblMainbRadioEsperando.Visible = True

            End If

            'vaciamos la respuesta anterior
            datoLeido = Nothing
            If EnviarTramaXserial(TramaIn) Then
                readTimeOut = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                Do
                    Application.DoEvents()
                    If Now > readTimeOut Then
                        iRe += 1
                        readTimeOut = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                        mvarProcesoConexionError = True
                        If iRe >= MAX_REINTENTOS Then
                            GoTo NoRespuestaNiError_Comunicaciones 'Hemos llegado al maximo
                        Else
                            Exit Do
                        End If
                    End If
                    If mvarProcesoConexionError And iRe >= MAX_REINTENTOS Then
                        GoTo NoRespuestaNiError_Comunicaciones
                    End If
                    If mvarProcesoConexionCanceladoPorUsuario Then
                        GoTo NoRespuestaNiError_Comunicaciones_stopComm
                    End If

                    Dim datoLeidoTmp() As Byte
                    If Not IsNothing(mvarDatosRecibidosCOM) Then
                        If mvarDatosRecibidosCOM.Length > 0 Then
                            datoLeidoTmp = mvarDatosRecibidosCOM
                            mvarDatosRecibidosCOM = {}
                            If datoLeido Is Nothing Then
                                datoLeido = datoLeidoTmp
                            Else
                                datoLeido = datoLeido.Concat(datoLeidoTmp).ToArray()
                            End If
                            If Not datoLeido.Contains(CByte(Asc("#"))) Then
                                datoLeido = Nothing 'borramos los caracteres que no empiezen por "#"
                            Else
                                iIniPos = Array.IndexOf(datoLeido, CByte(Asc("#")))
                            End If

                        End If
                    End If

                    If Not IsNothing(datoLeido) Then
                        If datoLeido.Length > iIniPos + 5 AndAlso datoLeido.Length >= iIniPos + datoLeido(iIniPos + 4) Then
                            datoLeido = FiltrarInicioTrama_VerificarTrama(datoLeido, TramaIn, verificOK, esTramaWho)
                            If verificOK = False Then
                                datoLeido = FiltrarInicioTrama_VerificarTrama(datoLeido, TramaIn, verificOK)
                            End If
                            MostrarTextoConsola(String.Join(", ", datoLeido.Select(Function(b) b.ToString())), 0, False)
                            iIniPos = Array.IndexOf(datoLeido, CByte(Asc("#")))
                            If verificOK = True Then 'respuesta correcta
                                RespuestaValorada = "Ok"
                                Console.WriteLine("!!!!===== Verificación OK de trama ====!!!!")
                                Exit For

                            End If
                        End If
                    End If
                Loop

            Else
                GoTo NoRespuestaNiError_Comunicaciones_ComOcupado
            End If
        Next

        ' Reached after Exit For on a verified reply. When the retry count is 0 or less, it is
        ' reached straight away with datoLeido still Nothing and RespuestaValorada untouched.
        EnviarTrama_EsperarRespuesta = datoLeido

        If esTramaWho = False Then
            PRIMER_INTENTO_DE_CONEXION = False 'si es trama WHO no actualizamos este estado, ya que hay reintentos propios
        End If
        frmConsola.mvarActivarLog = True
        Exit Function

        'En el caso de que haya error, mostramos el "TimeOut", en el resto de condiciones de activa el flag de "Error"
Error_Comunicaciones:
        Console.WriteLine("Error: " & Err.Number & " ==> " & Err.Description)
        ' As in the multi-frame version, error 5 resumes and every other error is handled as a
        ' timeout.
        If Err.Number = 5 Then
            mvarProcesoConexionError = True
            Resume Next
        End If

NoRespuestaNiError_Comunicaciones:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "TimeOut"
        If esTramaWho = False Then
            If mvarConectadoxGPRS = False And mvarConectadoxRADIO = False And mvarConectadoxIP = False Then 'Solo comprobamos si no esta conectado por estos medios
                RespuestaValorada = Comprobacion_Otros_Dispositivos()
                frmMain.lblOtrosDispositivos.Visible = False

                If RespuestaValorada <> "" Then
                    ProcesadoComun_RespuestaValorada(RespuestaValorada)
                End If
            End If

            If Not IsNothing(RespuestaValorada) Then
                If RespuestaValorada = "" Then 'si encontramos conexion a otro dispositivo no cambiamos la respuesta valorada
                    RespuestaValorada = "TimeOut"
                    PRIMER_INTENTO_DE_CONEXION = False
                End If
            End If
        End If
        Exit Function

NoRespuestaNiError_Comunicaciones_stopComm:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "StopComunicacion"
        Exit Function
NoRespuestaNiError_Comunicaciones_ComOcupado:
        frmConsola.mvarActivarLog = True
        RespuestaValorada = "COM_Ocupado"
        Exit Function


    End Function
    ''' <summary>
    ''' Accepts a candidate reply in one of two forms. A #WHO reply passes when its length byte at
    ''' index 4 is at least the array length minus one and VerificarCRC16 accepts it. A normal reply
    ''' must start with # plus the characters at indexes 1 to 3 of mvarCabeceraTramaRespuesta, echo
    ''' five bytes of the sent frame and pass the CRC. Any exception shows an error box and gives
    ''' False.
    ''' </summary>
    Private Function Verificar_Trama(trama() As Byte, respuesta() As Byte) As Boolean
        Try
            'Verificamos el numero de bytes, el codigo QT, y el checksum CRC
            If respuesta.Length > 3 Then

                If respuesta(0) = CByte(Asc("#")) And
                   respuesta(1) = CByte(Asc("#WHO"(1))) And
                   respuesta(2) = CByte(Asc("#WHO"(2))) And
                   respuesta(3) = CByte(Asc("#WHO"(3))) Then


                    ' The callers cut the candidate to exactly the length byte, so for them this
                    ' holds; an array more than one byte longer than the length byte is refused.
                    If respuesta(4) >= respuesta.Length - 1 Then
                        If VerificarCRC16(respuesta) = True Then
                            Return True
                        End If

                    End If

                End If
                If respuesta(0) = CByte(Asc("#")) And
                   respuesta(1) = CByte(Asc(mvarCabeceraTramaRespuesta(1))) And
                   respuesta(2) = CByte(Asc(mvarCabeceraTramaRespuesta(2))) And
                   respuesta(3) = CByte(Asc(mvarCabeceraTramaRespuesta(3))) Then

                    If mvarConectadoxRADIO = False Then
                        If respuesta.Length > 9 Then
                            ' Off radio, reply bytes 5 to 9 must equal the same indexes of the
                            ' sent frame: if the sent frame holds a to e at indexes 5 to 9, the
                            ' reply must hold a to e there. And does not short-circuit, so all the
                            ' indexes are read on every check.
                            If respuesta(4) >= respuesta.Length - 1 And
                                trama(5) = respuesta(5) And
                               trama(6) = respuesta(6) And
                               trama(7) = respuesta(7) And
                               trama(8) = respuesta(8) And
                               trama(9) = respuesta(9) Then
                                If VerificarCRC16(respuesta) = True Then
                                    Return True
                                End If
                            End If

                        End If
                    Else
                        'la trama enviada por radio lleva 4 bytes del ID de destino y 3 del ID de Origen
                        'Por tanto los bytes a verificar deben ser 10 más con respecto a una trama normal (se añaden al final)
                        If respuesta.Length > 9 AndAlso trama.Length > 12 Then

                            ' Over radio the echoed bytes sit five places later in the sent frame:
                            ' sent indexes 10 to 14 are compared with reply indexes 5 to 9.
                            If respuesta(4) >= respuesta.Length - 1 And
                                trama(10) = respuesta(5) And
                               trama(11) = respuesta(6) And
                               trama(12) = respuesta(7) And
                               trama(13) = respuesta(8) And
                               trama(14) = respuesta(9) Then
                                If VerificarCRC16(respuesta) = True Then
                                    Return True
                                End If
                            End If

                        End If

                    End If

                End If
            End If

            Return False
        Catch ex As Exception
            MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Single-frame extractor that handles a frame only when the reply header is at the very start.
    ''' From there it cuts the number of bytes given at index 4, returns that frame when
    ''' Verificar_Trama accepts it, and otherwise returns the bytes after it. A header found later
    ''' only drops the bytes before it. No header, or fewer bytes than the length byte, returns the
    ''' input unchanged.
    ''' </summary>
    Function FiltrarInicioTrama_VerificarTrama_V00(tramaRespuesta() As Byte, TramaOriginal() As Byte, ByRef VerficacionOk As Boolean) As Byte()
        Dim datoTmp() As Byte
        Dim datoTmp0() As Byte
        Dim newLength As Integer

        Try
            VerficacionOk = False
            ' Encoding.ASCII turns each byte into exactly one character, so the 1-based InStr
            ' position is the 0-based byte index plus one.
            Dim posInicio As Integer = InStr(Encoding.ASCII.GetString(tramaRespuesta), mvarCabeceraTramaRespuesta)
            If posInicio > 0 Then 'Verificamos la presencia de #SI a lo largo de la respuesta
                If posInicio = 1 Then

                    'Determinamos la longitud de la posible trama recibida, filtrando el CHK, REV, CTRL, OPT
                    newLength = tramaRespuesta(4)
                    If newLength <= tramaRespuesta.Length Then

                        'Creamos una trama es como si la hubieramos recibido de una sola vez, en totalidad
                        ReDim datoTmp(newLength - 1)
                        Array.Copy(tramaRespuesta, 0, datoTmp, 0, newLength)
                        If Verificar_Trama(TramaOriginal, datoTmp) = True Then
                            VerficacionOk = True
                            Return datoTmp
                        Else
                            'Hemos recibido la trama con bytes restantes del anterior mensaje => limpiamos estos bytes extras con un nuevo redim
                            ReDim datoTmp0(tramaRespuesta.Length - newLength - 1)
                            Array.Copy(tramaRespuesta, newLength, datoTmp0, 0, tramaRespuesta.Length - newLength)
                            Return datoTmp0
                        End If

                    Else
                        Return tramaRespuesta
                    End If

                Else 'posInicio > 0
                    ReDim datoTmp(tramaRespuesta.Length - posInicio)
                    Array.Copy(tramaRespuesta, posInicio - 1, datoTmp, 0, tramaRespuesta.Length - posInicio + 1)
                    Return datoTmp

                End If

            Else
                'no hay indicio de trama correcta, salimos directamente con toda la cadena
                Return tramaRespuesta
            End If

        Catch ex As Exception
            Return tramaRespuesta
        End Try
    End Function

    ''' <summary>
    ''' Finds the reply header (#WHO for WHO queries, mvarCabeceraTramaRespuesta otherwise) anywhere
    ''' in the buffer and tries to cut one whole frame from it. A verified frame is returned with
    ''' VerficacionOk True. A complete frame that fails verification returns only the bytes after
    ''' it, and an incomplete frame returns the buffer from the header on. No header, or an
    ''' exception, returns the input unchanged.
    ''' </summary>
    Function FiltrarInicioTrama_VerificarTrama(tramaRespuesta() As Byte, TramaOriginal() As Byte, ByRef VerficacionOk As Boolean, Optional EsTramaWho As Boolean = False) As Byte()
        Dim datoTmp() As Byte
        Dim stringOri As String = ""
        Try
            VerficacionOk = False
            stringOri = Encoding.ASCII.GetString(tramaRespuesta)
            Dim posInicio As Integer
            If EsTramaWho = False Then
                posInicio = InStr(stringOri, mvarCabeceraTramaRespuesta)
            Else
                posInicio = InStr(stringOri, "#WHO")
            End If
            If posInicio > 0 Then 'Verificamos la presencia de # a lo largo de la respuesta
                ' posInicio is 1-based, so the header starts at byte index posInicio - 1 and its
                ' length byte L is at index posInicio + 3. With two stray bytes before the header,
                ' posInicio is 3 and L is at index 6. With L = 10, a 12-byte buffer is complete,
                ' iFin = 11 is the last frame byte, and bytes 2 to 11 are copied.
                If posInicio >= 1 AndAlso tramaRespuesta.Length >= posInicio + tramaRespuesta(posInicio + 3) - 1 Then

                    'Determinamos la longitud de la posible trama recibida, filtrando el CHK, REV, CTRL, OPT
                    Dim iFin As Integer = posInicio + tramaRespuesta(posInicio + 3) - 2
                    If iFin <= tramaRespuesta.Length Then

                        'Creamos una trama es como si la hubieramos recibido de una sola vez, en totalidad
                        ReDim datoTmp(tramaRespuesta(posInicio + 3) - 1)
                        Array.Copy(tramaRespuesta, posInicio - 1, datoTmp, 0, tramaRespuesta(posInicio + 3))

                        If Verificar_Trama(TramaOriginal, datoTmp) = True Then
                            VerficacionOk = True
                            Return datoTmp
                        Else
                            'Hemos recibido la trama con bytes restantes del anterior mensaje => limpiamos estos bytes extras con un nuevo redim
                            ReDim datoTmp(tramaRespuesta.Length - iFin - 2)
                            Array.Copy(tramaRespuesta, iFin + 1, datoTmp, 0, tramaRespuesta.Length - iFin - 1)
                            Return datoTmp
                        End If

                    Else
                        Return tramaRespuesta
                    End If

                Else 'posInicio > 0
                    ' Incomplete frame: the header and everything after it are kept for the next
                    ' pass. An 11-byte buffer in the example above returns bytes 2 to 10.
                    ReDim datoTmp(tramaRespuesta.Length - posInicio)
                    Array.Copy(tramaRespuesta, posInicio - 1, datoTmp, 0, tramaRespuesta.Length - posInicio + 1)
                    Return datoTmp

                End If

            Else
                Return tramaRespuesta
                'no hay indicio de trama correcta, salimos directamente con toda la cadena
            End If

        Catch ex As Exception
            ' An index past the end, such as a header whose length byte has not arrived yet, lands
            ' here, and the buffer is kept unchanged for the next pass.
            Return tramaRespuesta
        End Try
    End Function

    ''' <summary>
    ''' Same extraction as FiltrarInicioTrama_VerificarTrama, step for step. The buffer is passed
    ''' ByRef, but nothing here assigns to it, so the caller's array stays as it was.
    ''' </summary>
    Function FiltrarInicioTrama_VerificarTrama_Multiple(ByRef tramaRespuesta() As Byte, TramaOriginal() As Byte, ByRef VerficacionOk As Boolean, Optional EsTramaWho As Boolean = False) As Byte()
        Dim datoTmp() As Byte
        Dim stringOri As String = ""
        Try
            VerficacionOk = False
            stringOri = Encoding.ASCII.GetString(tramaRespuesta)
            Dim posInicio As Integer
            If EsTramaWho = False Then
                posInicio = InStr(stringOri, mvarCabeceraTramaRespuesta)
            Else
                posInicio = InStr(stringOri, "#WHO")
            End If
            If posInicio > 0 Then 'Verificamos la presencia de # a lo largo de la respuesta
                If posInicio >= 1 AndAlso tramaRespuesta.Length >= posInicio + tramaRespuesta(posInicio + 3) - 1 Then

                    'Determinamos la longitud de la posible trama recibida, filtrando el CHK, REV, CTRL, OPT
                    Dim iFin As Integer = posInicio + tramaRespuesta(posInicio + 3) - 2
                    If iFin <= tramaRespuesta.Length Then

                        'Creamos una trama es como si la hubieramos recibido de una sola vez, en totalidad
                        ReDim datoTmp(tramaRespuesta(posInicio + 3) - 1)
                        Array.Copy(tramaRespuesta, posInicio - 1, datoTmp, 0, tramaRespuesta(posInicio + 3))

                        If Verificar_Trama(TramaOriginal, datoTmp) = True Then
                            VerficacionOk = True
                            Return datoTmp
                        Else
                            'Hemos recibido la trama con bytes restantes del anterior mensaje => limpiamos estos bytes extras con un nuevo redim
                            ReDim datoTmp(tramaRespuesta.Length - iFin - 2)
                            Array.Copy(tramaRespuesta, iFin + 1, datoTmp, 0, tramaRespuesta.Length - iFin - 1)
                            Return datoTmp
                        End If

                    Else
                        Return tramaRespuesta
                    End If

                Else 'posInicio > 0
                    ReDim datoTmp(tramaRespuesta.Length - posInicio)
                    Array.Copy(tramaRespuesta, posInicio - 1, datoTmp, 0, tramaRespuesta.Length - posInicio + 1)
                    Return datoTmp

                End If

            Else
                Return tramaRespuesta
                'no hay indicio de trama correcta, salimos directamente con toda la cadena
            End If

        Catch ex As Exception
            Return tramaRespuesta
        End Try
    End Function

    ''' <summary>
    ''' Sends one frame over the first link whose flag is set, in the order GPRS, IP, MQTT, and
    ''' otherwise over the serial port. The network paths return True as soon as the frame is handed
    ''' to the client, and only an exception gives False there. The serial path calls ConectarCom
    ''' with its defaults, so an open port keeps its rate, and a port left in XOnXOff mode is
    ''' reopened at 38400 with no handshake.
    ''' </summary>
    Function EnviarTramaXserial(Trama() As Byte) As Boolean
        Try
            If mvarConectadoxGPRS Then
                Console.WriteLine("EnviarTramaxSerial [" & Trama.Length.ToString & "] (" & Now.ToLongTimeString & "): " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                frmMain.ClienteGPRS.EnviarDatos(Trama)
                Return True
            ElseIf mvarConectadoxIP Then
                Console.WriteLine("EnviarTramaxSerial [" & Trama.Length.ToString & "] (" & Now.ToLongTimeString & "): " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                MostrarTextoConsola(String.Join(", ", Trama.Select(Function(b) b.ToString())), 1, False)
                frmMain.ClienteIP.EnviarDatos(Trama)
                Return True
            ElseIf mvarConectadoxMQTT Then
                Console.WriteLine("EnviarTramaxSerial [" & Trama.Length.ToString & "] (" & Now.ToLongTimeString & "): " & String.Join(", ", Trama.Select(Function(b) b.ToString())) & vbCrLf)
                MostrarTextoConsola(String.Join(", ", Trama.Select(Function(b) b.ToString())), 1, False)
                frmMain.ClienteMQTT.Publish(mvarMQTT_Topic_Publish, Trama)
                Return True
            End If

            ' If the selector names GPRS, IP or MQTT while that flag is clear, ConectarCom returns
            ' False and so does this function.
            If ConectarCom() Then
                MostrarTextoConsola(String.Join(", ", Trama.Select(Function(b) b.ToString())), 1, False)
                If frmMain.comActivo.IsOpen Then

                    ' An empty frame counts as sent without writing anything; the send-and-wait
                    ' callers refuse empty frames before they get here.
                    If Trama.Length = 0 Then
                        Return True
                    End If
                    ' Both driver buffers are cleared right before writing, so bytes still pending
                    ' from an earlier exchange do not mix with this reply. mvarDatosRecibidosCOM
                    ' is emptied separately by the callers before their first send.
                    frmMain.comActivo.DiscardInBuffer()
                    frmMain.comActivo.DiscardOutBuffer()
                    frmMain.comActivo.Write(Trama, 0, Trama.Length)
                    Return True
                Else
                    MsgBoxOni(mvarCadenaTraduccion(536), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(537), Nothing)
                    Return False
                End If
            Else
                Return False
            End If


        Catch ex As Exception

            ' The error box appears only while frmMain is visible; otherwise a failure just
            ' returns False.
            If frmMain.Visible Then
                MsgBoxOni(Err.Description, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            Return False
        End Try
    End Function

    Function MontarTramaWho() As Byte()
        Try
            Dim CodId As String = "SC" & mvarCabeceraTramaRespuesta.Replace("#", "")
            Dim CadenaWho As String = "@WHOX," & CodId & "," & CTE_VERSION & ",00"

            Dim TmpCadenaWho() As Byte = Encoding.ASCII.GetBytes(CadenaWho)

            TmpCadenaWho(4) = CByte(TmpCadenaWho.Length)

            CalcularCRC16(TmpCadenaWho, TmpCadenaWho.Length - 3, True)
            Return TmpCadenaWho
        Catch ex As Exception
            Return {}
        End Try
    End Function

    ''' <summary>
    ''' Appends text to mvarRutaFileLog when SAVE_FILE_LOG is True. The file is opened and closed on
    ''' every call, so it stays closed between calls, and Close writes out the text whatever
    ''' AutoFlush does. Every error is ignored.
    ''' </summary>
    Sub Filedebug(texto As String)
        Try
            If SAVE_FILE_LOG = False Then Exit Sub
            If fDebug Is Nothing Then
                fDebug = My.Computer.FileSystem.OpenTextFileWriter(mvarRutaFileLog, True)
                fDebug.AutoFlush = True
            End If
            fDebug.Write(texto)
            fDebug.Close()
            fDebug = Nothing
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Probes the link for other device models after a timeout. It returns a tag such as
    ''' DISPOSITIVO_B360, DISPOSITIVO_MF07 or OTRO_DISPOSITIVO, or an empty string when none
    ''' answers, when stopped, when this is no longer the first connection attempt, or on an
    ''' exception. Each probe sends a fixed frame through EnviarTrama_OtrosDispositivos. A model
    ''' known from the WHO reply is tried first, then a 9600 baud probe, then probes chosen by
    ''' mvarTipoBaliza, and last the MF07 and MF08 probes at the default rate.
    ''' </summary>
    Function Comprobacion_Otros_Dispositivos() As String
        Try
            'Revisamos si provenimos de una tc24232323
            If mvarTipoBaliza = eTipoBaliza.TC25_Laird And mvarTipoDispositivoSegunTramaWho <> "COORD" Then
                Comprobacion_Otros_Dispositivos = "OTRO_DISPOSITIVO"
                Exit Function
            End If

            ' Cleared here so a stop left over from an earlier search does not end this one before
            ' it starts.
            mvarDetenerManualmente_BusquedaOtrosDispositivos = False
            If PRIMER_INTENTO_DE_CONEXION = False Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If
            ' The label is blinked with four 400 ms pauses, about 1.6 s, before probing starts.
            frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(747)
            frmMain.lblOtrosDispositivos.Visible = True
            Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = False
            Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = True
            Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = False
            Mi_Sleep(400)
            frmMain.lblOtrosDispositivos.Visible = True

            ' The port is closed first because ConectarCom keeps an already open port at its
            ' current rate; the probes below reopen it at the rate they need.
            DesconectarCom()

            'VERIFICAMOS QUE NO SEA UN NANOBT (MF20 O MF07) O UN B360
            Dim tramaR() As Byte
            '===================================
            Dim listMF12 As New List(Of Byte())
            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If

            ' A model named by the WHO reply gets three tries of 4000 ms each at the default rate,
            ' and the port is closed afterwards. A miss goes on to the general probes at
            ' LabelNoNanobtNiB360.
            If mvarTipoDispositivoSegunTramaWho <> "" Then
                ConectarCom()
                Select Case mvarTipoDispositivoSegunTramaWho
                    Case "B360"
                        Console.WriteLine("B360" & vbCrLf)
                        Dim tramaEnvio() As Byte = {64, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1, 96, 194}
                        Dim tramaRespValorada() As Byte = {35, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1}
                        Dim resulBT = EnviarTrama_OtrosDispositivos(tramaEnvio, tramaRespValorada, 4000, 3)
                        DesconectarCom()
                        If resulBT Then Return "DISPOSITIVO_B360"
                        If resulBT = False Then GoTo LabelNoNanobtNiB360

                    Case "MF20"
                        Console.WriteLine("MF20" & vbCrLf)
                        Dim tramaEnvio() As Byte = {64, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1, 165, 69}
                        Dim tramaRespValorada() As Byte = {35, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1}
                        Dim resulBT = EnviarTrama_OtrosDispositivos(tramaEnvio, tramaRespValorada, 4000, 3)
                        DesconectarCom()
                        If resulBT Then Return "DISPOSITIVO_MF20"
                        If resulBT = False Then GoTo LabelNoNanobtNiB360

                    Case "MF07"
                        Console.WriteLine("MF07" & vbCrLf)
                        Dim tramaEnvio() As Byte = {64, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1, 154, 133}
                        Dim tramaRespValorada() As Byte = {35, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1}
                        Dim resulBT = EnviarTrama_OtrosDispositivos(tramaEnvio, tramaRespValorada, 4000, 3)
                        DesconectarCom()
                        If resulBT Then Return "DISPOSITIVO_MF07"
                        If resulBT = False Then GoTo LabelNoNanobtNiB360

                    ' There is no GoTo here, but a miss still leaves the Select and reaches the
                    ' same label.
                    Case "MF08"
                        Console.WriteLine("MF08" & vbCrLf)
                        Dim tramaEnvio() As Byte = {64, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1, 218, 197}
                        Dim tramaRespValorada() As Byte = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
                        Dim resulBT = EnviarTrama_OtrosDispositivos(tramaEnvio, tramaRespValorada, 4000, 3)
                        DesconectarCom()
                        If resulBT Then Return "DISPOSITIVO_MF08"
                    Case Else
                        ' A model with no probe of its own: the port opened above is closed, so
                        ' the 9600 baud probe below opens it at its own rate.
                        DesconectarCom()
                End Select
            End If

LabelNoNanobtNiB360:
            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If

            'Probamos con 9600 BR, modo MF12
            ConectarCom(9600)

            ' ConectarCom(9600) above opened the closed port at 9600. The later ConectarCom call
            ' with defaults inside EnviarTramaXserial finds it open and leaves that rate alone.
            ' This probe gets a single 500 ms try against the four-byte expected array.
            tramaR = {77, 70, 0, 0, 1, 0, 0, 254}
            listMF12.Add(ArrayCopy(tramaR))
            Console.WriteLine("MF12" & vbCrLf)
            Dim result As Boolean = EnviarTrama_OtrosDispositivos(listMF12(0), {CByte(Asc("M")), CByte(Asc("F")), CByte(0), CByte(0)}, 500, 1) 'Enviamos la trama de protocolo para ver que respuesta obtenemos
            ' Closed again so the next ConectarCom opens the port at the default 38400.
            DesconectarCom()

            'Revisamos la condición
            If result Then
                Return "OTRO_DISPOSITIVO"
            End If

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If

            ' These probes depend on mvarTipoBaliza: an MF20 setting also tries the B360 frame,
            ' and a GPRS setting also tries the MF20 frame. Unlike the first probes, they leave
            ' the port open, and the next ConectarCom accepts it as it is.
            If mvarTipoBaliza = eTipoBaliza.MF20 Then
                ConectarCom()
                Console.WriteLine("B360" & vbCrLf)
                Dim tramaEnvio() As Byte = {64, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1, 96, 194}
                Dim tramaRespValorada() As Byte = {35, 51, 54, 48, 13, 0, 0, 0, 0, 0, 1}
                Dim resulBT = EnviarTrama_OtrosDispositivos(tramaEnvio, tramaRespValorada, 4000, 3)
                If resulBT Then Return "DISPOSITIVO_B360"
            End If

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If

            If mvarTipoBaliza = eTipoBaliza.GPRS Then
                If Not frmMain.comActivo.IsOpen Then
                    ConectarCom()
                End If

                Console.WriteLine("MF20" & vbCrLf)
                Dim tramaEnvio() As Byte = {64, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1, 165, 69}
                Dim tramaRespValorada() As Byte = {35, 77, 70, 50, 13, 0, 0, 0, 0, 0, 1}
                Dim resulBT = EnviarTrama_OtrosDispositivos(tramaEnvio, tramaRespValorada, 4000, 3)
                If resulBT Then Return "DISPOSITIVO_MF20"
            End If

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If

            ConectarCom()
            Console.WriteLine("MF07" & vbCrLf)
            Dim tramaEnvio7() As Byte = {64, 77, 70, 55, 13, 0, 0, 0, 0, 0, 1, 154, 133}
            ' Only four bytes are given here, but EnviarTrama_OtrosDispositivos compares only the
            ' first four bytes of any expected array, so this matches the same way as the longer
            ' arrays.
            Dim tramaRespValorada7() As Byte = {35, 77, 70, 55}
            Dim resulBT7 = EnviarTrama_OtrosDispositivos(tramaEnvio7, tramaRespValorada7, 4000, 3)
            If resulBT7 Then Return "DISPOSITIVO_MF07"

            If mvarDetenerManualmente_BusquedaOtrosDispositivos Then
                Comprobacion_Otros_Dispositivos = ""
                Exit Function
            End If

            ConectarCom()
            Console.WriteLine("MF08" & vbCrLf)
            Dim tramaEnvio8() As Byte = {64, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1, 218, 197}
            Dim tramaRespValorada8() As Byte = {35, 77, 70, 56, 13, 0, 0, 0, 0, 0, 1}
            Dim resulBT8 = EnviarTrama_OtrosDispositivos(tramaEnvio8, tramaRespValorada8, 4000, 3)
            If resulBT8 Then Return "DISPOSITIVO_MF08"
            Return ""

        Catch ex As Exception
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Sends TramaIn up to NUM_MAX_REINTENTOS times and returns True as soon as the first four
    ''' bytes of RespuestaEsperada, read as ASCII text, appear anywhere in the bytes received since
    ''' the call began. Each send gets its own window of MAX_RETARDO_COMUNICACIONES ms. The last
    ''' window expiring, a failed send, an empty frame, any runtime error, or a count of 0 or less
    ''' gives False.
    ''' </summary>
    Function EnviarTrama_OtrosDispositivos(TramaIn() As Byte, ByRef RespuestaEsperada() As Byte, Optional MAX_RETARDO_COMUNICACIONES As Integer = 2000, Optional NUM_MAX_REINTENTOS As Integer = 1) As Boolean

        On Error GoTo Error_Comunicaciones

        mvarDatosRecibidosCOM = {}
        Dim datoLeido() As Byte = Nothing
        Dim sRespuesta As String = Mid(System.Text.Encoding.ASCII.GetString(RespuestaEsperada), 1, 4)

        If TramaIn.Length = 0 Then
            Return False
        End If

        'vaciamos la respuesta anterior
        datoLeido = Nothing
        For iEnv = 0 To NUM_MAX_REINTENTOS - 1
            If EnviarTramaXserial(TramaIn) Then
                Dim readTimeOut As Date = Now.AddMilliseconds(MAX_RETARDO_COMUNICACIONES)
                ' The try number is shown only when there is more than one try, as in (2/3), and
                ' Refresh repaints the label at once.
                If NUM_MAX_REINTENTOS > 1 Then
                    frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(747) & "  (" & iEnv + 1 & "/" & NUM_MAX_REINTENTOS & ")"
                    frmMain.lblOtrosDispositivos.Refresh()
                Else
                    frmMain.lblOtrosDispositivos.Text = mvarCadenaTraduccion(747)
                    frmMain.lblOtrosDispositivos.Refresh()
                End If
                Do
                    Application.DoEvents()
                    ' When the window expires, Continue For leaves the Do and sends again, except
                    ' on the last try, which returns False.
                    If Now > readTimeOut Then
                        If iEnv <> NUM_MAX_REINTENTOS - 1 Then
                            Continue For
                        Else
                            Return False
                        End If
                    End If

                    'Si el ciclo sigue, recibimos datos, y los mostramos
                    If Not IsNothing(mvarDatosRecibidosCOM) Then
                        If mvarDatosRecibidosCOM.Length > 0 Then
                            MostrarTextoConsola(String.Join(", ", mvarDatosRecibidosCOM.Select(Function(b) b.ToString())), 0, False)
                            'Metemos los datos recibidos en DatoLeido
                            If datoLeido Is Nothing Then
                                datoLeido = mvarDatosRecibidosCOM
                            Else
                                datoLeido = datoLeido.Concat(mvarDatosRecibidosCOM).ToArray()
                            End If
                            mvarDatosRecibidosCOM = {}
                            ' The search runs on the ASCII text of everything gathered since the
                            ' first send, so a reply split over several chunks, or preceded by
                            ' other bytes, is still found once its four leading bytes have all
                            ' arrived in order.
                            If InStr(Encoding.ASCII.GetString(datoLeido), sRespuesta) > 0 Then
                                Exit Do
                            End If
                        End If
                    End If
                Loop
                Return True
            Else
                Return False
            End If
        Next

        ' Reached only when the loop does not run at all, so the result stays False.
        Exit Function

Error_Comunicaciones:
        Return False
    End Function

End Module
