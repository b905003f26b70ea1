Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports elnevo

''' <summary>
''' The GPRS gateway session of frmMain: connect, the key, the wait for [MSG_INT:key], the countdown
''' and the close. The public-address look-up of the connect button goes to a closed local port
''' through the default web proxy, so it fails at once and reaches no public host.
''' </summary>
Public Class GprsTests
    Implements IDisposable

    ''' <summary>
    ''' The default web proxy as it was before the constructor replaces it. Dispose puts it back.
    ''' </summary>
    Private ReadOnly proxyAntes As IWebProxy = WebRequest.DefaultWebProxy
    ''' <summary>
    ''' The COM port, GPRS IP and GPRS port settings as they were before the test. Dispose writes
    ''' them back and saves them.
    ''' </summary>
    Private ReadOnly ajustesAntes() As String
    ''' <summary>
    ''' The port combo index from before the constructor picks GPRS. Dispose restores it.
    ''' </summary>
    Private ReadOnly puertoAntes As Integer

    Public Sub New()
        Ui.Form()
        ' Requests that use the default proxy now go to this local port. This is how the connect
        ' button's public-address look-up fails at once.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:47119")
        ajustesAntes = {MySettings.PuertoCOM, MySettings.ConexionGPRS_IP, MySettings.ConexionGPRS_Puerto}
        puertoAntes = Ui.Run(Function() Ui.Main.cmbPuertos.SelectedIndex)
        ' Every test in this class starts with GPRS chosen in the port combo.
        Ui.Run(Sub() Ui.Main.cmbPuertos.SelectedItem = "GPRS")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A Tag other than START means a session is still open or waiting. Clicking the button
        ' closes it, and Cerrar waits for text 693 so that the box does not land in the next test.
        If Ui.Run(Function() CStr(Ui.Main.btnConectarPasarelaGPRS.Tag) <> "START") Then Cerrar(Sub() Ui.Main.btnConectarPasarelaGPRS.PerformClick())
        Ui.Run(Sub()
                   Ui.Main.cmbPuertos.SelectedIndex = puertoAntes
                   MySettings.PuertoCOM = ajustesAntes(0)
                   MySettings.ConexionGPRS_IP = ajustesAntes(1)
                   MySettings.ConexionGPRS_Puerto = ajustesAntes(2)
                   ' The settings are saved after they are restored, so the stored values match
                   ' those from before the test.
                   MySettings.Save()
               End Sub)
        WebRequest.DefaultWebProxy = proxyAntes
    End Sub

    ''' <summary>Types the gateway's address and port and clicks connect; gives the boxes shown.</summary>
    Private Shared Function Conectar(direccion As String, puerto As Integer) As List(Of String)
        Return Ui.MensajesDe(Sub()
                                 Ui.Main.txtDireccionPasarelaGRPS.Text = direccion
                                 Ui.Main.nudServerPort.Value = puerto
                                 Ui.Main.btnConectarPasarelaGPRS.PerformClick()
                             End Sub)
    End Function

    ''' <summary>
    ''' Runs what ends the session and waits for the reader thread's report of the closed link
    ''' (text 693, shown on every close), so that its box does not fall into the next test.
    ''' </summary>
    Private Shared Function Cerrar(accion As Action) As List(Of String)
        ' Only boxes added after this count are looked at, so an earlier 693 cannot end the wait.
        Dim desde As Integer = Ui.Run(Function() Ui.Mensajes.Count)
        Dim cerrada = Ui.Texto(693)
        Ui.Run(accion)
        ' The wait gives up after 5 s. The new boxes are returned either way, so a caller
        ' asserting on them sees what actually arrived.
        Ui.Esperar(Function() Ui.Mensajes.Skip(desde).Contains(cerrada), 5000)
        Return Ui.Run(Function() Ui.Mensajes.Skip(desde).ToList())
    End Function

    Private Shared Function Estado() As String
        Return Ui.Run(Function() Ui.Main.lblEstadoConexion.Text)
    End Function

    Private Shared Sub AssertCerrada()
        ' A closed session shows status 703: 705, an enabled port combo and a button Tag back to
        ' START. The GPRS timer must also be stopped and mvarConectadoxGPRS False.
        Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(705), Estado())
        Assert.True(Ui.Run(Function() Ui.Main.cmbPuertos.Enabled AndAlso CStr(Ui.Main.btnConectarPasarelaGPRS.Tag) = "START" AndAlso
                                      Not Ui.Main.tmrConexionGPRS.Enabled AndAlso Not ModComunicaciones.mvarConectadoxGPRS))
    End Sub

    ''' <summary>The key the program sent, as a gateway reads it (4 bytes, no terminator).</summary>
    Private Shared Function LeerClave(enlace As TcpClient) As String
        Dim clave(3) As Byte, leidos As Integer
        enlace.GetStream().ReadTimeout = 5000
        ' Read can return fewer bytes than asked for, so the loop continues until all four have
        ' arrived. A peer that sends nothing ends the read after the 5 s timeout set above.
        Do While leidos < 4
            leidos += enlace.GetStream().Read(clave, leidos, 4 - leidos)
        Loop
        Return Encoding.ASCII.GetString(clave)
    End Function

    <Fact>
    Public Sub ASessionThroughTheGatewayShowsTheKeyConnectsReadsAndCloses()
        Using b As New Baliza("--gprs 47110")
            Dim mensajes = Conectar("127.0.0.1", 47110)
            Assert.True(b.Esperar("GPRS key"))
            Dim clave = Regex.Match(b.Salida, "GPRS key (\S+);").Groups(1).Value
            Assert.Matches("^\d{4}$", clave)
            ' Connecting shows one box: text 690, a space, a new line, and SUCLAVE!GPRS= followed
            ' by that same key.
            Assert.Equal({Ui.Texto(690) & " " & vbNewLine & "SUCLAVE!GPRS=" & clave}, mensajes)
            ' The public address could not be had: the label keeps its text and no address.
            Assert.Equal(Ui.Texto(696) & " ", Ui.Run(Function() Ui.Main.lblIPpublica.Text))

            Assert.True(Ui.Esperar(Function() ModComunicaciones.mvarConectadoxGPRS, 5000))
            Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(706), Estado())
            Assert.False(Ui.Run(Function() Ui.Main.cmbPuertos.Enabled))
            ' With Like, # matches one digit, so any value from 29:50 to 29:59 passes. This shows
            ' the countdown has started running.
            Assert.True(Ui.Esperar(Function() Ui.Main.lblTimeoutComunicaciones.Text Like "29:5#", 5000))

            Assert.Equal({Ui.Texto(444)}, Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
            Assert.Contains("READ subcommand 15", b.Salida)
            Assert.Equal("COORD-01", Ui.Run(Function() ModConstantes.fConfiguracion.txtInfoNombre.Text))

            Cerrar(Sub() Ui.Main.btnConectarPasarelaGPRS.PerformClick())
            AssertCerrada()
            Assert.True(b.Esperar("Connection closed"))
        End Using
    End Sub

    <Fact>
    Public Sub AnotherKeyLeavesTheSessionWaitingAndTheGatewayClosingSays693()
        ' The test's own listener plays the gateway here, so it can answer with a different key.
        Dim servidor As New TcpListener(IPAddress.Loopback, 47111)
        servidor.Start()
        Try
            Dim mensajes = Conectar("127.0.0.1", 47111)
            Using enlace = servidor.AcceptTcpClient()
                Dim clave = LeerClave(enlace)
                Assert.Matches("^\d{4}$", clave)
                Assert.EndsWith("SUCLAVE!GPRS=" & clave, mensajes.Single())
                ' Until the key comes back, the status shows text 704 followed by dots. The port
                ' combo is locked and the GPRS timer is already running.
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(704) & "...", Estado())
                Assert.True(Ui.Run(Function() Not Ui.Main.cmbPuertos.Enabled AndAlso Ui.Main.tmrConexionGPRS.Enabled))

                ' The wrong key is one more than the sent key, kept to four digits, with 9999
                ' wrapping to 0000. For example, 4821 gives 4822.
                Dim otra = ((CInt(clave) + 1) Mod 10000).ToString("0000")
                Dim aviso = Encoding.ASCII.GetBytes("[MSG_INT:" & otra & "]")
                enlace.GetStream().Write(aviso, 0, aviso.Length)
                ' There is nothing to wait on here, so 1.5 s is allowed for the frame to be
                ' handled. The session must still be waiting, with the same status.
                Threading.Thread.Sleep(1500)
                Assert.False(Ui.Run(Function() ModComunicaciones.mvarConectadoxGPRS))
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(704) & "...", Estado())

                ' Closing the link from the gateway's side must raise exactly one box, text 693.
                Assert.Equal({Ui.Texto(693)}, Cerrar(Sub() enlace.Close()))
            End Using
            AssertCerrada()
        Finally
            servidor.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub TheCountdownReachingZeroSays691AndClosesTheSession()
        Dim servidor As New TcpListener(IPAddress.Loopback, 47112)
        servidor.Start()
        Try
            Conectar("127.0.0.1", 47112)
            Using enlace = servidor.AcceptTcpClient()
                LeerClave(enlace)
                ' Setting the remaining time to 2 s makes the countdown reach zero shortly. The
                ' first box raised after that must be text 691.
                Dim mensajes = Cerrar(Sub() Ui.Main.mvartmsTimeoutGPRS = New TimeSpan(0, 0, 2))
                Assert.Equal(Ui.Texto(691), mensajes.First())
                AssertCerrada()
                ' A read that returns 0 bytes shows the program closed the socket from its own
                ' side.
                Assert.Equal(0, enlace.GetStream().Read(New Byte(9) {}, 0, 10))
            End Using
        Finally
            servidor.Stop()
        End Try
    End Sub

    ''' <summary>The client takes the internal frames out of what it receives and keeps the rest.</summary>
    <Fact>
    Public Sub TheReplyKeepsTheTextAroundAnInternalFrame()
        Dim servidor As New TcpListener(IPAddress.Loopback, 47114)
        servidor.Start()
        ' clsCliente is driven directly, without frmMain's connect button, and only LeerDatos's
        ' output is checked.
        Dim cliente As New clsCliente("127.0.0.1", 47114)
        Try
            Ui.Run(Sub() cliente.Conectar())
            Using enlace = servidor.AcceptTcpClient()
                ' The internal frame sits between "ab" and "c". The read must return the text from
                ' both sides joined together.
                Dim datos = Encoding.ASCII.GetBytes("ab[MSG_INT:x]c")
                enlace.GetStream().Write(datos, 0, datos.Length)
                Assert.Equal("abc", Ui.Run(Function() cliente.LeerDatos(5000)))
                Ui.Run(Sub() cliente.Desconectar())
            End Using
        Finally
            servidor.Stop()
            ' The received-data array is reset to empty whatever happened, so leftover bytes
            ' cannot reach other tests.
            Ui.Run(Sub() ModComunicaciones.mvarDatosRecibidosCOM = {})
        End Try
    End Sub

    <Fact>
    Public Sub AMalformedGatewayAddressSays688AndDoesNotConnect()
        Dim servidor As New TcpListener(IPAddress.Loopback, 47113)
        servidor.Start()
        Try
            ' A non-numeric part in the address must be refused with text 688 alone.
            Assert.Equal({Ui.Texto(688)}, Conectar("127.0.0.x", 47113))
            ' After 200 ms, no connection attempt may be waiting at the listener, and the session
            ' state must be unchanged.
            Threading.Thread.Sleep(200)
            Assert.False(servidor.Pending())
            Assert.True(Ui.Run(Function() Ui.Main.cmbPuertos.Enabled AndAlso CStr(Ui.Main.btnConectarPasarelaGPRS.Tag) = "START" AndAlso
                                          Not ModComunicaciones.mvarConectadoxGPRS))
        Finally
            servidor.Stop()
        End Try
    End Sub

End Class
