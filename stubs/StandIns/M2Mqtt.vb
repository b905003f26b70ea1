' Stand-in for the MQTT client library uPLibrary.Networking.M2Mqtt (the one served targets only
' .NET 8 and later). It holds only the members the program uses, and is a small MQTT 3.1.1 client
' written from the protocol's specification: CONNECT/CONNACK, SUBSCRIBE/SUBACK, PUBLISH QoS 0 out,
' PUBLISH QoS 0/1 in (PUBACK for QoS 1), PINGREQ keep-alive and DISCONNECT, over a TcpClient
' (wrapped in an SslStream when secure). A reader thread raises MqttMsgPublishReceived.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading
Imports uPLibrary.Networking.M2Mqtt.Messages

Namespace uPLibrary.Networking.M2Mqtt

    Public Enum MqttSslProtocols
        None
        SSLv3
        TLSv1_0
        TLSv1_1
        TLSv1_2
    End Enum

    Public Class MqttClient

        Public Delegate Sub MqttMsgPublishEventHandler(sender As Object, e As MqttMsgPublishEventArgs)
        Public Event MqttMsgPublishReceived As MqttMsgPublishEventHandler

        Private Const KEEP_ALIVE_SEGUNDOS As Integer = 60
        Private Const TIMEOUT_MS As Integer = 30000

        Private mvarHost As String
        Private mvarPuerto As Integer
        Private mvarSeguro As Boolean
        Private mvarCertificadoCliente As X509Certificate
        Private mvarProtocoloSsl As MqttSslProtocols

        Private mvarTcp As TcpClient
        Private mvarStream As Stream
        Private mvarHiloLectura As Thread
        Private mvarTimerPing As Threading.Timer
        Private ReadOnly mvarBloqueoEscritura As New Object
        Private mvarIdPaquete As Integer = 0
        Private mvarSubAckRecibido As New ManualResetEvent(False)
        Private mvarConectado As Boolean = False

        ' caCert is not used: with Nothing (as the program passes) the system's validation applies.
        Public Sub New(brokerHostName As String, brokerPort As Integer, secure As Boolean, caCert As X509Certificate, clientCert As X509Certificate, sslProtocol As MqttSslProtocols)
            mvarHost = brokerHostName
            mvarPuerto = brokerPort
            mvarSeguro = secure
            mvarCertificadoCliente = clientCert
            mvarProtocoloSsl = sslProtocol
        End Sub

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return mvarConectado
            End Get
        End Property

        ''' <summary>
        ''' Opens the link and sends CONNECT (clean session). It returns the CONNACK return code;
        ''' a broker that cannot be reached, does not answer or refuses the connection throws.
        ''' An empty user name or password is left out of the packet.
        ''' </summary>
        Public Function Connect(clientId As String, username As String, password As String) As Byte
            mvarTcp = New TcpClient()
            mvarTcp.Connect(mvarHost, mvarPuerto)
            mvarTcp.NoDelay = True
            mvarStream = mvarTcp.GetStream()
            If mvarSeguro Then
                Dim ssl As New SslStream(mvarStream, False)
                Dim certificados As New X509CertificateCollection
                If mvarCertificadoCliente IsNot Nothing Then certificados.Add(mvarCertificadoCliente)
                ssl.AuthenticateAsClient(mvarHost, certificados, ProtocolosSsl(mvarProtocoloSsl), False)
                mvarStream = ssl
            End If

            Dim cuerpo As New List(Of Byte)
            cuerpo.AddRange(CadenaMqtt("MQTT"))
            cuerpo.Add(4)
            Dim flags As Byte = &H2
            Dim conUsuario As Boolean = Not String.IsNullOrEmpty(username)
            If conUsuario Then flags = flags Or CByte(&H80)
            If conUsuario And Not String.IsNullOrEmpty(password) Then flags = flags Or CByte(&H40)
            cuerpo.Add(flags)
            cuerpo.Add(CByte(KEEP_ALIVE_SEGUNDOS >> 8))
            cuerpo.Add(CByte(KEEP_ALIVE_SEGUNDOS And &HFF))
            cuerpo.AddRange(CadenaMqtt(If(clientId, "")))
            If (flags And &H80) <> 0 Then cuerpo.AddRange(CadenaMqtt(username))
            If (flags And &H40) <> 0 Then cuerpo.AddRange(CadenaMqtt(password))

            Try
                EnviarPaquete(&H10, cuerpo.ToArray)

                mvarTcp.ReceiveTimeout = TIMEOUT_MS
                Dim tipo As Byte
                Dim datos() As Byte = LeerPaquete(tipo)
                If datos Is Nothing OrElse (tipo >> 4) <> 2 OrElse datos.Length < 2 Then
                    Throw New IOException("No CONNACK from the MQTT broker " & mvarHost & ":" & mvarPuerto)
                End If
                ' A refused connection throws an IOException here, whereas the library's Connect
                ' returns the CONNACK return code and leaves it to the caller to check. This
                ' stub's Connect therefore returns only 0, since any other code has already thrown
                ' by the time it returns.
                If datos(1) <> 0 Then
                    Throw New IOException("The MQTT broker refused the connection (return code " & datos(1) & ": " & TextoCodigoConnack(datos(1)) & ")")
                End If
                mvarTcp.ReceiveTimeout = 0
            Catch
                mvarTcp.Close()
                Throw
            End Try

            mvarConectado = True
            mvarHiloLectura = New Thread(AddressOf BucleLectura)
            mvarHiloLectura.IsBackground = True
            mvarHiloLectura.Start()
            mvarTimerPing = New Threading.Timer(AddressOf EnviarPing, Nothing, KEEP_ALIVE_SEGUNDOS * 500, KEEP_ALIVE_SEGUNDOS * 500)
            Return 0
        End Function

        ''' <summary>
        ''' Sends SUBSCRIBE for the topics with their QoS levels and waits for the SUBACK (up to the
        ''' timeout). Returns the packet id.
        ''' </summary>
        Public Function Subscribe(topics() As String, qosLevels() As Byte) As UShort
            Dim id As UShort = SiguienteId()
            Dim cuerpo As New List(Of Byte)
            cuerpo.Add(CByte(id >> 8))
            cuerpo.Add(CByte(id And &HFF))
            For i As Integer = 0 To topics.Length - 1
                cuerpo.AddRange(CadenaMqtt(topics(i)))
                cuerpo.Add(qosLevels(i))
            Next
            mvarSubAckRecibido.Reset()
            EnviarPaquete(&H82, cuerpo.ToArray)
            ' A SUBACK that does not arrive within the timeout is ignored here, and the packet id
            ' is still returned. The library instead throws a communication exception when no
            ' acknowledgement arrives in time.
            mvarSubAckRecibido.WaitOne(TIMEOUT_MS)
            Return id
        End Function

        ''' <summary>
        ''' Sends PUBLISH with QoS 0 and no retain. QoS 0 carries no packet id, so 0 is returned.
        ''' </summary>
        Public Function Publish(topic As String, message() As Byte) As UShort
            Dim cuerpo As New List(Of Byte)
            cuerpo.AddRange(CadenaMqtt(topic))
            cuerpo.AddRange(message)
            EnviarPaquete(&H30, cuerpo.ToArray)
            Return 0
        End Function

        Public Sub Disconnect()
            Try
                EnviarPaquete(&HE0, {})
            Catch ex As Exception
            End Try
            Cerrar()
        End Sub

        Private Sub Cerrar()
            mvarConectado = False
            If mvarTimerPing IsNot Nothing Then mvarTimerPing.Dispose()
            Try
                mvarStream.Close()
                mvarTcp.Close()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub EnviarPing(estado As Object)
            Try
                If mvarConectado Then EnviarPaquete(&HC0, {})
            Catch ex As Exception
                Cerrar()
            End Try
        End Sub

        ' Reads packets until the link closes; PUBLISH raises the event (with PUBACK first for QoS 1)
        ' and SUBACK releases Subscribe. PINGRESP and anything else are skipped.
        Private Sub BucleLectura()
            Try
                Do While mvarConectado
                    Dim tipo As Byte
                    Dim datos() As Byte = LeerPaquete(tipo)
                    If datos Is Nothing Then Exit Do
                    Select Case tipo >> 4
                        Case 3
                            Dim qos As Integer = (tipo >> 1) And 3
                            Dim largoTopic As Integer = (CInt(datos(0)) << 8) Or datos(1)
                            Dim topic As String = Encoding.UTF8.GetString(datos, 2, largoTopic)
                            Dim inicio As Integer = 2 + largoTopic
                            If qos > 0 Then
                                ' An incoming QoS 2 message only has its packet id skipped; no
                                ' PUBREC is sent. The library, by contrast, carries out the full
                                ' QoS 2 exchange with the broker.
                                If qos = 1 Then EnviarPaquete(&H40, {datos(inicio), datos(inicio + 1)})
                                inicio += 2
                            End If
                            Dim mensaje(datos.Length - inicio - 1) As Byte
                            Array.Copy(datos, inicio, mensaje, 0, mensaje.Length)
                            RaiseEvent MqttMsgPublishReceived(Me, New MqttMsgPublishEventArgs(topic, mensaje))
                        Case 9
                            mvarSubAckRecibido.Set()
                    End Select
                Loop
            Catch ex As Exception
            End Try
            Cerrar()
        End Sub

        ' Reads one packet: returns its body and the first header byte in tipo, or Nothing when
        ' the link has closed.
        Private Function LeerPaquete(ByRef tipo As Byte) As Byte()
            Dim cabecera(0) As Byte
            If Not LeerBytes(cabecera, 1) Then Return Nothing
            tipo = cabecera(0)
            Dim largo As Integer = 0
            Dim multiplicador As Integer = 1
            Do
                If Not LeerBytes(cabecera, 1) Then Return Nothing
                largo += (cabecera(0) And &H7F) * multiplicador
                multiplicador *= 128
            Loop While (cabecera(0) And &H80) <> 0
            Dim datos(largo - 1) As Byte
            If Not LeerBytes(datos, largo) Then Return Nothing
            Return datos
        End Function

        Private Function LeerBytes(buffer() As Byte, cantidad As Integer) As Boolean
            Dim leidos As Integer = 0
            Do While leidos < cantidad
                Dim n As Integer = mvarStream.Read(buffer, leidos, cantidad - leidos)
                If n <= 0 Then Return False
                leidos += n
            Loop
            Return True
        End Function

        Private Sub EnviarPaquete(cabecera As Byte, cuerpo() As Byte)
            Dim paquete As New List(Of Byte)
            paquete.Add(cabecera)
            Dim largo As Integer = cuerpo.Length
            Do
                Dim b As Byte = CByte(largo Mod 128)
                largo \= 128
                If largo > 0 Then b = b Or CByte(&H80)
                paquete.Add(b)
            Loop While largo > 0
            paquete.AddRange(cuerpo)
            SyncLock mvarBloqueoEscritura
                mvarStream.Write(paquete.ToArray, 0, paquete.Count)
                mvarStream.Flush()
            End SyncLock
        End Sub

        Private Function SiguienteId() As UShort
            mvarIdPaquete = (mvarIdPaquete Mod 65535) + 1
            Return CUShort(mvarIdPaquete)
        End Function

        Private Shared Function CadenaMqtt(texto As String) As Byte()
            Dim bytes() As Byte = Encoding.UTF8.GetBytes(texto)
            Dim resultado(bytes.Length + 1) As Byte
            resultado(0) = CByte(bytes.Length >> 8)
            resultado(1) = CByte(bytes.Length And &HFF)
            Array.Copy(bytes, 0, resultado, 2, bytes.Length)
            Return resultado
        End Function

        Private Shared Function ProtocolosSsl(protocolo As MqttSslProtocols) As SslProtocols
            Select Case protocolo
                Case MqttSslProtocols.SSLv3
#Disable Warning BC40000
                    Return SslProtocols.Ssl3
#Enable Warning BC40000
                Case MqttSslProtocols.TLSv1_0
                    Return SslProtocols.Tls
                Case MqttSslProtocols.TLSv1_1
                    Return SslProtocols.Tls11
                ' MqttSslProtocols.None also falls here and requests TLS 1.2. The library maps
                ' None to SslProtocols.None instead, which lets the system choose the protocol.
                Case Else
                    Return SslProtocols.Tls12
            End Select
        End Function

        Private Shared Function TextoCodigoConnack(codigo As Byte) As String
            Select Case codigo
                Case 1 : Return "unacceptable protocol version"
                Case 2 : Return "identifier rejected"
                Case 3 : Return "server unavailable"
                Case 4 : Return "bad user name or password"
                Case 5 : Return "not authorized"
                Case Else : Return "refused"
            End Select
        End Function

    End Class

End Namespace

Namespace uPLibrary.Networking.M2Mqtt.Messages

    ''' <summary>
    ''' This stub carries only the topic and the payload. The library's event arguments also give
    ''' the QoS level and the duplicate and retain flags of the received message.
    ''' </summary>
    Public Class MqttMsgPublishEventArgs
        Inherits EventArgs

        Private mvarTopic As String
        Private mvarMessage() As Byte

        Public Sub New(topic As String, message() As Byte)
            mvarTopic = topic
            mvarMessage = message
        End Sub

        Public ReadOnly Property Topic As String
            Get
                Return mvarTopic
            End Get
        End Property

        Public ReadOnly Property Message As Byte()
            Get
                Return mvarMessage
            End Get
        End Property

    End Class

End Namespace
