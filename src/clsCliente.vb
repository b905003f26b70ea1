' Wraps a TCP connection to a host, with a foreground reader thread that collects incoming text.
' Conectar opens the socket and starts EsperarConexionGPRS. That thread appends raw bytes to
' mvarDatosRecibidosCOM and strips bracketed "[MSG_INT" frames from each chunk. It raises events
' for frames containing m_keygprs or "MSG_INT:" and leaves the remaining text for LeerDatos.
' EnviarDatos clears that text before writing, so a following LeerDatos waits for the reply to
' that write. Desconectar closes the stream and client and aborts the reader.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text




Public Class clsCliente
    'estado Idle
    Private m_IPDelHost As String
    ''' <summary>
    ''' Stored as text. The constructor's Integer is converted implicitly, and Conectar converts it
    ''' back with CInt, so a non-numeric value makes Conectar go to its Catch.
    ''' </summary>
    Private m_PuertoDelHost As String
    Private m_EstoyConectadoGPRS As Boolean
    Private m_EstoyConectadoTCPIP As Boolean

    'define una variable para la clave gprs que se recibe desde el dispositivo
    Public m_keygprs As String

    'conexion asincrónica
    Private UltimosDatosRecibidos As String
    ''' <summary>
    ''' Set by the reader thread after it stores text and cleared by EnviarDatos. LeerDatos polls it
    ''' so it can stop waiting early.
    ''' </summary>
    Private Existe_Respuesta As Boolean = False
    Dim Stm As Stream
    Dim tcpClnt As TcpClient
    Dim tcpThd As System.Threading.Thread

    Public Event ConexionTerminada()
    Public Event ConexionConServidorEstablecida()
    Public Event ProcesarTramasInternas(ByVal Datos As String)

    Public Sub New(ByVal dirIP As String, ByVal puerto As Integer)

        m_IPDelHost = dirIP
        m_PuertoDelHost = puerto
        m_EstoyConectadoGPRS = False
        m_EstoyConectadoTCPIP = False

    End Sub

    Public Property IPDelHost() As String
        Get
            Return m_IPDelHost
        End Get
        Set(ByVal Value As String)
            m_IPDelHost = Value
        End Set
    End Property

    Public Property PuertoDelHost() As String
        Get
            Return m_PuertoDelHost
        End Get
        Set(ByVal Value As String)
            m_PuertoDelHost = Value
        End Set
    End Property

    Public ReadOnly Property EstoyConectadoGPRS() As Boolean
        Get
            Return m_EstoyConectadoGPRS
        End Get
    End Property
    Public ReadOnly Property EstoyConectadoServidoTCPIP() As Boolean
        Get
            Return m_EstoyConectadoTCPIP
        End Get
    End Property

    Public Sub Conectar()
        Try
            tcpClnt = New TcpClient()
            tcpClnt.Connect(Trim(IPDelHost), CInt(PuertoDelHost))
            Stm = tcpClnt.GetStream

            m_EstoyConectadoTCPIP = True

            ' The thread is not a background thread, so the process stays alive until the reader
            ' loop ends or Desconectar aborts it.
            tcpThd = New System.Threading.Thread(AddressOf EsperarConexionGPRS)
            tcpThd.Name = "Esperar respuesta GPRS"
            tcpThd.IsBackground = False
            tcpThd.Start()
        Catch ex As Exception
            m_EstoyConectadoGPRS = False
            m_EstoyConectadoTCPIP = False
            Call MsgBoxOni(mvarCadenaTraduccion(682) & ": " & Err.Description, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Public Sub EnviarDatos(ByVal BufferDeEscritura() As Byte)
        'CONEXION MTOM
        Try
            Stm.WriteTimeout = 500
            ' Clearing both before the write discards any leftover text, so LeerDatos only returns
            ' what arrives afterwards.
            UltimosDatosRecibidos = ""
            Existe_Respuesta = False

            If Stm IsNot Nothing Then Stm.Write(BufferDeEscritura, 0, BufferDeEscritura.Length)
        Catch ex As Exception
            Call MsgBoxOni(mvarCadenaTraduccion(683) & ": " & Err.Description, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Public Function LeerDatos(Optional ByVal timeout As Integer = 500) As String
        Try
            Dim t_ini As Date = Now

            ' Busy-waits while pumping UI messages. It exits after timeout milliseconds or as soon
            ' as the reader flags data. For example, with the default 500 and no reply, it returns
            ' an empty string after about half a second.
            Do While ((Now.Subtract(t_ini).TotalMilliseconds < timeout) And (Not Existe_Respuesta))
                Application.DoEvents()
            Loop
            ' The reader thread appends under the same lock, so nothing arrives between the copy
            ' and the clear.
            SyncLock Me
                Dim mTemp As String = UltimosDatosRecibidos
                UltimosDatosRecibidos = ""
                Return mTemp
            End SyncLock
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Sub Desconectar()
        Try
            If Stm IsNot Nothing Then Stm.Close()
            If Stm IsNot Nothing Then Stm.Dispose()
            m_EstoyConectadoTCPIP = False
            m_EstoyConectadoGPRS = False
            ' Closing the client makes a pending Read in the reader end with zero bytes or an
            ' exception, which ends its loop.
            If tcpClnt IsNot Nothing Then tcpClnt.Close()
            If tcpThd IsNot Nothing Then tcpThd.Abort()
            If Stm IsNot Nothing Then Stm.Close()

        Catch ex As Exception

        End Try
    End Sub


    Private Sub EsperarConexionGPRS()
        Dim numeroDeBytesLeidos As Integer = 0
        m_EstoyConectadoGPRS = False
        Dim bytesLeidos As String = ""

        While True
            Try
                ' VB upper bound 1024 gives 1025 elements. The ReDim below trims the array to the
                ' count read, so 10 bytes leaves indices 0 to 9.
                Dim bytes(1024) As Byte
                numeroDeBytesLeidos = Stm.Read(bytes, 0, bytes.Length)

                'el servidor ha cerrado la conexion
                If numeroDeBytesLeidos = 0 Then Exit While

                'Eliminar posiciones del array que no contienen datos
                ReDim Preserve bytes(numeroDeBytesLeidos - 1)
                bytesLeidos = System.Text.Encoding.ASCII.GetString(bytes)

                'sumo los nuevos datos a los que estaban en el buffer de datos leidos
                If mvarDatosRecibidosCOM Is Nothing Then ReDim mvarDatosRecibidosCOM(-1)
                mvarDatosRecibidosCOM = mvarDatosRecibidosCOM.Concat(bytes).ToArray

                'debug
                Console.WriteLine("Recibo GPRS    [" & CStr(bytes.Length) & "] (" & Now.ToString & "): " & String.Join(", ", bytes.Select(Function(b) b.ToString())))
                ' Both lines print the current chunk, not the accumulated buffer.
                Console.WriteLine("Acumulado GPRS [" & CStr(bytes.Length) & "] (" & Now.ToString & "): " & String.Join(", ", bytes.Select(Function(b) b.ToString())))

                'comprobar si es logon aceptado
                'y si son mensajes internos que se dirigen al host
                Dim mTrama As String = " "
                ' mTrama starts as a space so the loop runs at least once. Each pass removes one
                ' frame from bytesLeidos, and the loop ends when no complete frame remains.
                While mTrama <> ""
                    mTrama = Extraer_MsgsInternos(bytesLeidos)
                    If InStr(mTrama, m_keygprs) > 0 Then
                        m_EstoyConectadoGPRS = True
                        RaiseEvent ConexionConServidorEstablecida()

                    ElseIf InStr(mTrama, "MSG_INT:") > 0 Then
                        RaiseEvent ProcesarTramasInternas(mTrama)

                    End If
                End While
                ' Only text left after frames are removed reaches LeerDatos, under the same lock
                ' LeerDatos uses.
                If bytesLeidos <> "" Then
                    SyncLock Me
                        UltimosDatosRecibidos += bytesLeidos
                    End SyncLock
                    Existe_Respuesta = True
                End If

            Catch ex As Exception
                Exit While
            End Try
        End While
        ' Raised on the reader thread after a zero-byte read or a read exception.
        RaiseEvent ConexionTerminada()
    End Sub

    ''' <summary>
    ''' Removes the first "[MSG_INT...]" frame from DatosIn and returns it. For "AB[MSG_INT:X]CD",
    ''' pos_Ini is 3 and the "]" sits at 11 within the tail, so trama is "[MSG_INT:X]" and DatosIn
    ''' becomes "AB" plus "CD". Without a closing bracket, DatosIn is left unchanged and an empty
    ''' string is returned.
    ''' </summary>
    Private Function Extraer_MsgsInternos(ByRef DatosIn As String) As String
        Try
            Dim trama As String = ""
            Dim resto As String = ""

            Dim pos_Ini As Integer = InStr(DatosIn, "[MSG_INT")
            Dim pos_Fin As Integer = 0
            If pos_Ini > 0 Then
                pos_Fin = InStr(Mid(DatosIn, pos_Ini, DatosIn.Length), "]")
                If pos_Fin > 0 Then
                    trama = Mid(DatosIn, pos_Ini, pos_Fin)
                    If pos_Ini > 1 Then resto = Mid(DatosIn, 1, pos_Ini - 1)
                    If (pos_Ini + pos_Fin) <= DatosIn.Length Then resto += Mid(DatosIn, pos_Ini + pos_Fin, DatosIn.Length)
                    DatosIn = resto
                End If
            End If

            Return trama
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
