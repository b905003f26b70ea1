' Stand-in for the beacon coordinator device (a test double, not part of the program). It keeps
' its own memory of positions and answers the program's frames (WHO, read, write, PC mode,
' telecommands, test) over IP, a GPRS gateway, MQTT or a serial port, the last one optionally
' behind an AT-command Bluetooth module, with radio-wrapped requests unwrapped. Every write is
' printed to stdout (position, bytes and text); --dump FILE also saves the whole memory after it.
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports uPLibrary.Networking.M2Mqtt

Module Baliza

    Const TAMANO_MEMORIA As Integer = 65536
    ' Blocks the device builds its replies from when a read names a subcommand instead of a
    ' position: 15 the state block (L = 13 + 92 = 105), 14 the radio information.
    Const POS_ESTADO As Integer = 2048
    Const LARGO_ESTADO As Integer = 92
    Const POS_INFO_RADIO As Integer = 2176
    Const LARGO_INFO_RADIO As Integer = 39
    ' Topic suffixes the program adds to its base topic (CTE_MQTT_PUBLISH / CTE_MQTT_SUBSCRIBE).
    Const SUFIJO_MQTT_TX As String = "/SmartCOM/tx"
    Const SUFIJO_MQTT_RX As String = "/SmartCOM/rx"
    ' Bluetooth addresses the module's scan lists: the beacon's own and a second device.
    Const MAC_BALIZA As String = "C8FD19A1B2C3"
    Const MAC_OTRO As String = "C8FD1944D5E6"

    Dim mvarMemoria(TAMANO_MEMORIA - 1) As Byte
    ReadOnly mvarBloqueo As New Object
    Dim mvarTipo As String = "COORD"
    Dim mvarHw As String = "1.0"
    Dim mvarFw As String = "3.0"
    Dim mvarMinSw As String = "0.0.1"
    Dim mvarSilencioso As Boolean = False
    Dim mvarFicheroVolcado As String = ""

    Dim mvarModoBT As Boolean = False
    Dim mvarPinBT As String = ""
    Dim mvarBTConectado As Boolean = False
    Dim mvarBTEsperandoPin As Boolean = False

    Function Main(args() As String) As Integer
        Dim opciones As New Dictionary(Of String, String)
        For i As Integer = 0 To args.Length - 1
            If i + 1 < args.Length AndAlso Not args(i + 1).StartsWith("--") Then
                opciones(args(i)) = args(i + 1)
                i += 1
            Else
                opciones(args(i)) = ""
            End If
        Next
        If opciones.ContainsKey("--type") Then mvarTipo = opciones("--type")
        If opciones.ContainsKey("--hw") Then mvarHw = opciones("--hw")
        If opciones.ContainsKey("--fw") Then mvarFw = opciones("--fw")
        If opciones.ContainsKey("--minsw") Then mvarMinSw = opciones("--minsw")
        If opciones.ContainsKey("--dump") Then mvarFicheroVolcado = opciones("--dump")
        If opciones.ContainsKey("--btpin") Then mvarPinBT = opciones("--btpin")
        mvarSilencioso = opciones.ContainsKey("--silent")
        mvarModoBT = opciones.ContainsKey("--bt")

        ' Byte 4 of the WHO reply is its length; 44 is a comma and would shift the fields.
        Dim largoWho As Integer = 5 + ("," & mvarTipo & "," & mvarHw & "," & mvarFw & "," & mvarMinSw & ",").Length + 2
        If largoWho = 44 Or largoWho > 255 Then
            Console.Error.WriteLine("The WHO reply would be " & largoWho & " bytes long (44 or over 255 cannot be sent); change a version text.")
            Return 2
        End If

        InicializarMemoria()
        Console.WriteLine("Beacon stand-in: WHO " & mvarTipo & ", hw " & mvarHw & ", fw " & mvarFw & ", lowest program version " & mvarMinSw & If(mvarSilencioso, " (silent: never answers)", ""))

        Try
            If opciones.ContainsKey("--ip") Then
                ServidorTcp(CInt(opciones("--ip")), False)
            ElseIf opciones.ContainsKey("--gprs") Then
                ServidorTcp(CInt(opciones("--gprs")), True)
            ElseIf opciones.ContainsKey("--mqtt") Then
                Return EnlaceMqtt(opciones("--mqtt"), If(opciones.ContainsKey("--topic"), opciones("--topic"), ""),
                                  If(opciones.ContainsKey("--user"), opciones("--user"), ""), If(opciones.ContainsKey("--pass"), opciones("--pass"), ""))
            ElseIf opciones.ContainsKey("--serial") Then
                PuertoSerie(opciones("--serial"))
            Else
                Console.Error.WriteLine("Usage: Beacon.exe (--ip PORT | --gprs PORT | --mqtt HOST:PORT --topic BASE [--user U --pass P] | --serial DEVICE [--bt [--btpin PIN]])" & vbLf &
                                        "                  [--type COORD] [--hw 1.0] [--fw 3.0] [--minsw 0.0.1] [--silent] [--dump FILE]")
                Return 2
            End If
        Catch ex As Exception
            Console.Error.WriteLine("Error: " & ex.Message)
            Return 1
        End Try
        Return 0
    End Function

#Region "Links"
    ' --ip: raw frames both ways. --gprs: the gateway first reads the program's 4-digit key (no
    ' terminator) and answers [MSG_INT:<key>] once the beacon has joined, then frames as for IP.
    Sub ServidorTcp(puerto As Integer, pasarela As Boolean)
        Dim servidor As New TcpListener(IPAddress.Loopback, puerto)
        servidor.Start()
        Console.WriteLine(If(pasarela, "GPRS gateway", "IP server") & " listening on 127.0.0.1:" & puerto)
        Do
            Dim cliente As TcpClient = servidor.AcceptTcpClient()
            Dim hilo As New Thread(Sub() AtenderCliente(cliente, pasarela))
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

    Sub AtenderCliente(cliente As TcpClient, pasarela As Boolean)
        Dim remoto As String = cliente.Client.RemoteEndPoint.ToString
        Console.WriteLine("Connection from " & remoto)
        Try
            Dim stm As NetworkStream = cliente.GetStream()
            Dim enviar As Action(Of Byte()) = Sub(b) stm.Write(b, 0, b.Length)
            Dim datos(1023) As Byte
            Dim n As Integer
            If pasarela Then
                Dim clave(3) As Byte
                Dim leidos As Integer = 0
                Do While leidos < 4
                    n = stm.Read(clave, leidos, 4 - leidos)
                    If n <= 0 Then Exit Try
                    leidos += n
                Loop
                Dim textoClave As String = Encoding.ASCII.GetString(clave)
                Console.WriteLine("GPRS key " & textoClave & "; the beacon joins in 1 s")
                Thread.Sleep(1000)
                enviar(Encoding.ASCII.GetBytes("[MSG_INT:" & textoClave & "]"))
            End If
            Dim buffer As New List(Of Byte)
            Do
                n = stm.Read(datos, 0, datos.Length)
                If n <= 0 Then Exit Do
                buffer.AddRange(datos.Take(n))
                ProcesarEntrada(buffer, enviar)
            Loop
        Catch ex As Exception
            Console.WriteLine("Link error: " & ex.Message)
        End Try
        cliente.Close()
        Console.WriteLine("Connection closed " & remoto)
    End Sub

    ' --mqtt: requests arrive on BASE/SmartCOM/tx (the program's publish topic) and replies go to
    ' BASE/SmartCOM/rx, each joined as the program does (a doubled "/" collapsed).
    Function EnlaceMqtt(servidor As String, baseTopic As String, usuario As String, clave As String) As Integer
        Dim partes() As String = servidor.Split(":"c)
        Dim topicTx As String = (baseTopic & SUFIJO_MQTT_TX).Replace("//", "/")
        Dim topicRx As String = (baseTopic & SUFIJO_MQTT_RX).Replace("//", "/")
        Dim cliente As New MqttClient(partes(0), CInt(partes(1)), False, Nothing, Nothing, MqttSslProtocols.None)
        Dim buffer As New List(Of Byte)
        AddHandler cliente.MqttMsgPublishReceived,
            Sub(sender, e)
                If e.Topic <> topicTx Then Exit Sub
                SyncLock buffer
                    buffer.AddRange(e.Message)
                    ProcesarEntrada(buffer, Sub(b) cliente.Publish(topicRx, b))
                End SyncLock
            End Sub
        cliente.Connect("coord-standin-" & Process.GetCurrentProcess().Id, usuario, clave)
        cliente.Subscribe({topicTx}, {CByte(1)})
        Console.WriteLine("MQTT " & servidor & ": listening on " & topicTx & ", answering on " & topicRx)
        Do While cliente.IsConnected
            Thread.Sleep(500)
        Loop
        Console.WriteLine("The broker closed the link")
        Return 1
    End Function

    ' --serial: 38400 8N1. With --bt the port first carries an AT-command Bluetooth module.
    Sub PuertoSerie(dispositivo As String)
        Dim stm As Stream
        Try
            Dim com As New SerialPort(dispositivo, 38400, Parity.None, 8, StopBits.One)
            com.Handshake = Handshake.None
            com.Open()
            stm = com.BaseStream
        Catch ex As IOException
            ' Mono's SerialPort refuses a pseudo-terminal (it cannot read its modem lines); one that
            ' socat made raw is then used as a plain file.
            stm = New FileStream(dispositivo, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        End Try
        Console.WriteLine("Serial " & dispositivo & " open at 38400 8N1" & If(mvarModoBT, ", Bluetooth module in front (PIN " & PinBT() & ")", ""))
        Dim enviar As Action(Of Byte()) =
            Sub(b)
                stm.Write(b, 0, b.Length)
                stm.Flush()
            End Sub
        Dim buffer As New List(Of Byte)
        Dim datos(1023) As Byte
        Do
            Dim n As Integer = stm.Read(datos, 0, datos.Length)
            If n <= 0 Then
                Thread.Sleep(100)
                Continue Do
            End If
            buffer.AddRange(datos.Take(n))
            ProcesarEntrada(buffer, enviar)
        Loop
    End Sub
#End Region

#Region "Frames"
    ''' <summary>
    ''' Takes every complete item from the start of buffer and answers it through enviar. Bytes
    ''' that start nothing known (the program's probes for other devices among them) are dropped.
    ''' </summary>
    Sub ProcesarEntrada(buffer As List(Of Byte), enviar As Action(Of Byte()))
        Do While buffer.Count > 0
            Dim usados As Integer = -1
            If mvarModoBT Then usados = LineaBT(buffer, enviar)
            If usados < 0 Then usados = Trama(buffer, enviar)
            If usados = 0 Then Exit Do
            buffer.RemoveRange(0, usados)
        Loop
    End Sub

    ''' <summary>
    ''' A frame at the start of buffer: "@CRD" or "@WHO" (length at byte 4), or "@R36" + station +
    ''' a "@CRD" frame + CRC. Returns the bytes used, or 0 while the frame is incomplete.
    ''' </summary>
    Function Trama(buffer As List(Of Byte), enviar As Action(Of Byte())) As Integer
        If buffer(0) <> AscW("@"c) Then Return 1
        If buffer.Count < 5 Then Return 0
        Dim cabecera As String = Encoding.ASCII.GetString(buffer.GetRange(1, 3).ToArray)
        Dim largo As Integer
        Select Case cabecera
            Case "CRD"
                largo = buffer(4)
                If largo < 13 Then Return 1
            Case "WHO"
                largo = buffer(4)
                If largo < 7 Then Return 1
            Case "R36"
                If buffer.Count < 10 Then Return 0
                largo = 5 + buffer(9) + 2
            Case Else
                Return 1
        End Select
        If buffer.Count < largo Then Return 0

        Dim f() As Byte = buffer.GetRange(0, largo).ToArray
        If Not CrcValido(f) Then
            Console.WriteLine("Bad CRC, byte dropped: " & Hexadecimal(f))
            Return 1
        End If
        Dim via As String = ""
        If cabecera = "R36" Then
            via = " [radio, station " & f(4) & "]"
            f = f.Skip(5).Take(largo - 7).ToArray
            If f.Length < 13 OrElse Encoding.ASCII.GetString(f, 0, 4) <> "@CRD" OrElse f(4) <> f.Length OrElse Not CrcValido(f) Then
                Console.WriteLine("Radio frame without a valid inner frame, dropped")
                Return largo
            End If
        End If

        Dim respuesta() As Byte = Responder(f, via)
        If mvarModoBT And Not mvarBTConectado Then
            Console.WriteLine("  not answered: no Bluetooth connection")
        ElseIf mvarSilencioso Then
            Console.WriteLine("  not answered (silent)")
        Else
            enviar(respuesta)
        End If
        Return largo
    End Function

    Function Responder(f() As Byte, via As String) As Byte()
        If f(1) = AscW("W"c) Then
            Console.WriteLine("WHO " & Encoding.ASCII.GetString(f, 5, f.Length - 7) & via)
            Return TramaWho()
        End If

        Dim comando As Integer = f(5)
        Dim subcomando As Integer = f(6)
        Dim posicion As Integer = f(7) * 65536 + f(8) * 256 + f(9)
        Dim datos() As Byte = {}
        SyncLock mvarBloqueo
            Select Case comando
                Case 0
                    Select Case subcomando
                        Case 15
                            ActualizarReloj()
                            datos = LeerMemoria(POS_ESTADO, LARGO_ESTADO)
                        Case 14
                            datos = LeerMemoria(POS_INFO_RADIO, LARGO_INFO_RADIO)
                        Case Else
                            datos = LeerMemoria(posicion, Math.Min(CInt(f(10)), 242))
                    End Select
                    Console.WriteLine("READ subcommand " & subcomando & " at " & posicion & ":" & f(10) & " -> " & datos.Length & " bytes" & via)
                Case 1
                    Dim escritos() As Byte = f.Skip(11).Take(f.Length - 13).ToArray
                    For i As Integer = 0 To escritos.Length - 1
                        If posicion + i < TAMANO_MEMORIA Then mvarMemoria(posicion + i) = escritos(i)
                    Next
                    Console.WriteLine("WRITE subcommand " & subcomando & " at " & posicion & ":" & escritos.Length & via & vbLf &
                                      "  bytes: " & Hexadecimal(escritos) & vbLf & "  text:  " & Texto(escritos))
                    If mvarFicheroVolcado <> "" Then File.WriteAllBytes(mvarFicheroVolcado, mvarMemoria)
                Case 2
                    Console.WriteLine("TELECOMMAND subcommand " & subcomando & via)
                Case 3
                    Console.WriteLine("TEST subcommand " & subcomando & via)
                Case 4
                    Console.WriteLine("PC MODE " & If(subcomando = 1, "ON", "OFF") & via)
                Case Else
                    Console.WriteLine("COMMAND " & comando & " subcommand " & subcomando & via)
            End Select
        End SyncLock

        ' Reply: "#CRD", L, bytes 5..9 as asked, 1, the data, CRC. Anything but a read carries no
        ' data, so it is the 13-byte echo of the header.
        Dim r(12 + datos.Length) As Byte
        Encoding.ASCII.GetBytes("#CRD").CopyTo(r, 0)
        r(4) = CByte(r.Length)
        Array.Copy(f, 5, r, 5, 5)
        r(10) = 1
        datos.CopyTo(r, 11)
        PonerCrc(r)
        Return r
    End Function

    ' "#WHO" L ",type,hardware,firmware,lowest program version," CRC.
    Function TramaWho() As Byte()
        Dim f() As Byte = Encoding.ASCII.GetBytes("#WHO " & "," & mvarTipo & "," & mvarHw & "," & mvarFw & "," & mvarMinSw & ",  ")
        f(4) = CByte(f.Length)
        PonerCrc(f)
        Return f
    End Function

    ' CRC16 as the program computes it: start FFFF, polynomial A001, over all but the last two
    ' bytes, which hold it high byte first.
    Function Crc16(f() As Byte) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To f.Length - 3
            crc = crc Xor f(i)
            For j As Integer = 0 To 7
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        Return crc
    End Function

    Function CrcValido(f() As Byte) As Boolean
        Return Crc16(f) = f(f.Length - 2) * 256 + f(f.Length - 1)
    End Function

    Sub PonerCrc(f() As Byte)
        Dim crc As Integer = Crc16(f)
        f(f.Length - 2) = CByte(crc >> 8)
        f(f.Length - 1) = CByte(crc And &HFF)
    End Sub
#End Region

#Region "Bluetooth module"
    ''' <summary>
    ''' An AT command (ending in LF, normally CR LF), or the PIN digits + LF after AT+CONA, at the
    ''' start of buffer. Returns the bytes used, 0 while the line is incomplete, -1 when buffer
    ''' starts with something else.
    ''' </summary>
    Function LineaBT(buffer As List(Of Byte), enviar As Action(Of Byte())) As Integer
        Dim esAT As Boolean = buffer(0) = AscW("A"c) AndAlso (buffer.Count = 1 OrElse buffer(1) = AscW("T"c))
        Dim esPin As Boolean = mvarBTEsperandoPin AndAlso buffer(0) >= AscW("0"c) AndAlso buffer(0) <= AscW("9"c)
        If Not esAT And Not esPin Then Return -1
        Dim fin As Integer = buffer.IndexOf(10)
        If fin < 0 Then Return 0
        Dim linea As String = Encoding.ASCII.GetString(buffer.GetRange(0, fin).ToArray).Trim()
        Console.WriteLine("BT < " & linea)
        Dim responder As Action(Of String) =
            Sub(texto)
                Console.WriteLine("BT > " & texto.Replace(vbCrLf, " "))
                enviar(Encoding.ASCII.GetBytes(texto))
            End Sub

        If esPin And Not esAT Then
            If Val(linea) = Val(PinBT()) Then
                mvarBTEsperandoPin = False
                mvarBTConectado = True
                responder("+PIN:OK" & vbCrLf)
            Else
                responder("+PIN:ERROR" & vbCrLf)
            End If
        ElseIf linea = "AT" Or linea = "AT+ROLE1" Or linea = "AT+BAUD6" Or linea = "AT+STARTEN1" Then
            responder("OK" & vbCrLf)
        ElseIf linea = "AT+RESET" Then
            mvarBTConectado = False
            mvarBTEsperandoPin = False
            responder("OK" & vbCrLf)
        ElseIf linea = "AT+INQ4" Then
            ' Devices come one by one as the scan finds them, then the end mark.
            Dim nombre As String = Encoding.ASCII.GetString(LeerMemoria(0, 15)).Replace(vbNullChar, "").Trim()
            If nombre = "" Then nombre = mvarTipo
            For Each dispositivo In {"+DEV:1=" & MAC_BALIZA & ",-52," & nombre, "+DEV:2=" & MAC_OTRO & ",-81,OTHER-DEVICE"}
                Thread.Sleep(1500)
                responder(dispositivo & vbCrLf)
            Next
            Thread.Sleep(1500)
            responder("+INQE" & vbCrLf)
        ElseIf linea = "AT+STOP" Then
            responder("+INQE" & vbCrLf)
        ElseIf linea.StartsWith("AT+CONA") Then
            If linea.Substring(7) = MAC_BALIZA Then
                mvarBTEsperandoPin = True
                responder("+CONNECTING<" & MAC_BALIZA & ">" & vbCrLf & "+INPUT PIN" & vbCrLf)
            Else
                Thread.Sleep(2000)
                responder("TIME OUT" & vbCrLf)
            End If
        ElseIf linea = "AT+STAT" Then
            responder("+STAT=" & If(mvarBTConectado, "1", "0") & vbCrLf)
        Else
            responder("ERROR" & vbCrLf)
        End If
        Return fin + 1
    End Function

    ' The PIN the module asks for: --btpin, or else the Bluetooth password held at 15:2.
    Function PinBT() As String
        If mvarPinBT <> "" Then Return mvarPinBT
        Return CStr(mvarMemoria(15) * 256 + mvarMemoria(16))
    End Function
#End Region

#Region "Memory"
    Function LeerMemoria(posicion As Integer, cantidad As Integer) As Byte()
        Dim datos(cantidad - 1) As Byte
        For i As Integer = 0 To cantidad - 1
            datos(i) = If(posicion + i < TAMANO_MEMORIA, mvarMemoria(posicion + i), CByte(255))
        Next
        Return datos
    End Function

    Sub PonerBytes(posicion As Integer, datos() As Byte)
        datos.CopyTo(mvarMemoria, posicion)
    End Sub

    Sub PonerTexto(posicion As Integer, largo As Integer, texto As String)
        Dim datos(largo - 1) As Byte
        Dim bytes() As Byte = Encoding.ASCII.GetBytes(texto)
        Array.Copy(bytes, datos, Math.Min(bytes.Length, largo))
        PonerBytes(posicion, datos)
    End Sub

    Sub PonerFloat(posicion As Integer, valor As Single)
        PonerBytes(posicion, BitConverter.GetBytes(valor))
    End Sub

    ''' <summary>
    ''' Initial contents, all within the ranges of the program's controls. Everything else reads
    ''' 255, as an erased memory does (so the note at 233 reads as "no note").
    ''' </summary>
    Sub InicializarMemoria()
        For i As Integer = 0 To TAMANO_MEMORIA - 1
            mvarMemoria(i) = 255
        Next
        ' 0:87 basic configuration
        PonerTexto(0, 15, "COORD-01")                  ' name
        PonerBytes(15, {0, 123})                        ' Bluetooth password 123
        PonerBytes(17, {30, 60, 5, 4, 25})              ' ephemeris timeout, GPS sleep, GPS wake-up, min. satellites, min. quality 2.5
        PonerFloat(22, 11.5)                            ' battery alarm off (V)
        PonerFloat(26, 12.0)                            ' battery alarm on (V)
        PonerBytes(30, {0, 100})                        ' solar panel alarm
        PonerFloat(32, 6.0)                             ' solar panel on
        PonerFloat(36, 4.0)                             ' solar panel off
        PonerBytes(40, {10})                            ' photocell offset
        PonerTexto(41, 8, "SN000001")                   ' serial number
        PonerTexto(49, 20, "PN-COORD-0001")             ' part number
        PonerBytes(69, {0, 1})                          ' station 1
        PonerTexto(71, 16, "pass1234")                  ' password
        ' 179:4 time zone (UTC +01:00, hours stored + 12) and summer months 3 to 10
        PonerBytes(179, {13, 0, 3, 10})
        ' 383:6 radio: PIN 1, power index 0, network id 1, update rate 1, reset time 1
        PonerBytes(383, {0, 1, 0, 1, 1, 1})
        ' 610:9 IoT: hardware index 1, on 5, off 10, PIN 1234, PUK 12345678 (little-endian)
        PonerBytes(610, {1, 5, 10, 4, 210})
        PonerBytes(615, BitConverter.GetBytes(12345678UI))
        PonerTexto(619, 48, "internet")                 ' APN
        PonerTexto(687, 32, "gprsuser")                 ' APN user
        PonerTexto(739, 32, "gprspass")                 ' APN password
        PonerBytes(791, {0})                            ' APN authentication index
        PonerTexto(792, 64, "127.0.0.1")                ' server
        PonerBytes(876, {7, 91})                        ' server port 1883
        PonerTexto(878, 32, "mqttuser")                 ' server user
        PonerTexto(930, 32, "mqttpass")                 ' server password
        PonerTexto(982, 128, "coord/coord-01")          ' MQTT path, 982:28 + 1010:100
        PonerBytes(1130, {0, 255, 255, 255})            ' IoT mode off, paging/DRX times unset
        PonerTexto(1134, 15, "coord-01")                ' MQTT id
        PonerBytes(1149, {0})                           ' SSL off
        ' 1502:5 flasher serial 42, lot week 12, year 24
        PonerBytes(1502, {0, 0, 42, 12, 24})
        ' 65532:1 battery type
        PonerBytes(65532, {1})

        ' State block (read subcommand 15); the two dates are refreshed from the clock on each read.
        Dim e As Integer = POS_ESTADO
        PonerBytes(e, New Byte(11) {})
        PonerTexto(e + 12, 5, "07:45")                  ' sunrise
        PonerTexto(e + 17, 5, "19:30")                  ' sunset
        PonerBytes(e + 22, {0, 8, 12})                  ' not summer time, 8 satellites, quality 1.2
        PonerBytes(e + 25, {40, 25, 4, 210, AscW("N"c)})  ' 40º 25.1234 N
        PonerBytes(e + 30, {3, 42, 22, 46, AscW("W"c)})   ' 3º 42.5678 W
        PonerBytes(e + 35, New Byte(6) {})
        PonerTexto(e + 42, 6, mvarFw)                   ' firmware (frame byte 53)
        PonerTexto(e + 48, 6, mvarHw)                   ' hardware (frame byte 59)
        PonerBytes(e + 54, New Byte(12) {})             ' three spare bytes and ten alarm flags off
        PonerFloat(e + 67, 12.6)                        ' battery (V)
        PonerBytes(e + 71, BitConverter.GetBytes(150UI)) ' LED current now
        PonerFloat(e + 75, 0.35)                        ' solar panel current
        PonerFloat(e + 79, 21.5)                        ' temperature
        PonerFloat(e + 83, 150)                         ' LED current
        PonerFloat(e + 87, 350)                         ' photocell (lux)
        PonerBytes(e + 91, {50})                        ' PWM applied

        ' Radio information (read subcommand 14): model, serial, station, state.
        PonerTexto(POS_INFO_RADIO, 20, "RADIO-868")
        PonerTexto(POS_INFO_RADIO + 20, 16, "RS000001")
        PonerBytes(POS_INFO_RADIO + 36, {0, 1, 1})
    End Sub

    ' UTC and local time (UTC plus the time zone at 179) into the state block.
    Sub ActualizarReloj()
        Dim horas As Integer = CInt(mvarMemoria(179)) - 12
        Dim minutos As Integer = If(horas < 0, -1, 1) * mvarMemoria(180)
        Dim utc As Date = Date.UtcNow
        Dim i As Integer = 0
        For Each fecha In {utc, utc.AddMinutes(horas * 60 + minutos)}
            PonerBytes(POS_ESTADO + i, {CByte(fecha.Year - 2000), CByte(fecha.Month), CByte(fecha.Day), CByte(fecha.Hour), CByte(fecha.Minute), CByte(fecha.Second)})
            i += 6
        Next
    End Sub
#End Region

    Function Hexadecimal(datos() As Byte) As String
        Return String.Join(" ", datos.Select(Function(b) b.ToString("X2")))
    End Function

    Function Texto(datos() As Byte) As String
        Return New String(datos.Select(Function(b) If(b >= 32 And b < 127, ChrW(b), "."c)).ToArray)
    End Function

End Module
