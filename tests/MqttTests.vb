Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports elnevo
Imports uPLibrary.Networking.M2Mqtt.Messages

''' <summary>
''' The MQTT link: settings panel, connect, read through mosquitto on 127.0.0.1:1883 and the beacon
''' stand-in in its MQTT mode. Each test uses its own base topic starting with "t7".
''' </summary>
Public Class MqttTests

    ''' <summary>
    ''' Runs a test with MQTT chosen in the port combo, then disconnects and puts back the settings,
    ''' the panel's boxes, the wait and the combo.
    ''' </summary>
    Private Shared Sub ConMqtt(prueba As Action)
        Ui.Form()
        ' Settings, combo index and timeout are captured before the test runs, so the Finally
        ' block can put each one back however the test ended.
        Dim ajustes As ModSettings.strSettings = Ui.Run(Function() ModSettings.MySettings)
        Dim puerto As Integer = Ui.Run(Function() Ui.Main.cmbPuertos.SelectedIndex)
        Dim espera As Decimal = Ui.Run(Function() Ui.Main.nudConMQTT_TimeOut.Value)
        Try
            Ui.Run(Sub() Ui.Main.cmbPuertos.SelectedItem = "MQTT")
            prueba()
        Finally
            ' Waits out any beacon read still running, since a read queued with BeginInvoke can
            ' outlive the test body and would overlap the restore.
            Ui.Esperar(Function() Not ModComun.mvarModoLecturaBaliza)
            Ui.Run(Sub()
                       ' Clicks only while connected, because the same button connects when the
                       ' link is down, as the first test's second click shows.
                       If ModComunicaciones.mvarConectadoxMQTT Then Ui.Main.btnConMQTTConectar.PerformClick()
                       ModSettings.MySettings = ajustes
                       ModSettings.MySettings.Save()
                       ' Clicking the config button refills the panel's boxes from the settings
                       ' just restored, which the first test also relies on; the panel is then
                       ' hidden.
                       Ui.Main.btnMQTTConfig.PerformClick()
                       Ui.Main.pnlMQTTconf.Visible = False
                       Ui.Main.nudConMQTT_TimeOut.Value = espera
                       Ui.Main.cmbPuertos.SelectedIndex = puerto
                       ' PuertoCOM is written again after the combo is reset and then saved a
                       ' second time, so the stored port is the one from before the test whatever
                       ' the combo change left in it.
                       ModSettings.MySettings.PuertoCOM = ajustes.PuertoCOM
                       ModSettings.MySettings.Save()
                   End Sub)
        End Try
    End Sub

    ''' <summary>Fills the MQTT panel's boxes (SSL None) and builds the topics from them.</summary>
    Private Shared Sub Rellenar(topic As String, direccion As String, Optional puerto As Integer = 1883)
        Ui.Run(Sub()
                   With Ui.Main
                       .txtMqttTopic.Text = topic
                       .txtConMQTT_Direccion.Text = direccion
                       ' The port defaults to 1883, the local broker, and SSL index 0 is None.
                       .nudConMQTT_Puerto.Value = puerto
                       .txtConMQTT_Usuario.Text = "usuario7"
                       .txtConMQTT_Password.Text = "clave7"
                       .cmbConMQTT_Ssl.SelectedIndex = 0
                   End With
                   ' Rebuilds the publish and subscribe topics from the new base; the topic and
                   ' receive tests read these.
                   ModComun.MontarCadenasMQTT()
               End Sub)
    End Sub

    Private Shared Function Estado() As String
        Return Ui.Run(Function() Ui.Main.lblMQTTEstadoConexion.Text)
    End Function

    <Fact>
    Public Sub SavedSettingsConnectReadThroughTheBrokerAndDisconnect()
        ConMqtt(
            Sub()
                Using baliza As New Baliza("--mqtt 127.0.0.1:1883 --topic t7lee")
                    Ui.Run(Sub() Ui.Main.btnMQTTConfig.PerformClick())
                    Rellenar("t7lee", "127.0.0.1")
                    Ui.Run(Sub() Ui.Main.btnMQTTGuardar.PerformClick())
                    ' The saved settings file is read raw to check each key's stored value.
                    Dim fichero = IO.File.ReadAllText(Ui.Run(Function() ModSettings.sConfig.FilePath))
                    For Each par In {"Topic"" value=""t7lee", "Direccion"" value=""127.0.0.1", "Puerto"" value=""1883",
                                     "Usuario"" value=""usuario7", "Ssl"" value=""0"}
                        ' Each pair forms a match such as key="ConexionMQTT_Topic" value="t7lee",
                        ' following the file's attribute layout.
                        Assert.Contains("key=""ConexionMQTT_" & par & """", fichero)
                    Next
                    ' The password is kept, but not as plain text.
                    Assert.Contains("key=""ConexionMQTT_Pass"" value=""", fichero)
                    Assert.DoesNotContain("clave7", fichero)
                    ' Clearing two boxes and reopening the panel shows that the boxes come back
                    ' from the saved settings, with the password decoded to clave7.
                    Ui.Run(Sub()
                               Ui.Main.txtMqttTopic.Text = ""
                               Ui.Main.txtConMQTT_Usuario.Text = ""
                               Ui.Main.btnMQTTConfig.PerformClick()
                           End Sub)
                    Assert.Equal({"t7lee", "127.0.0.1", "usuario7", "clave7"},
                                 Ui.Run(Function() {Ui.Main.txtMqttTopic.Text, Ui.Main.txtConMQTT_Direccion.Text, Ui.Main.txtConMQTT_Usuario.Text, Ui.Main.txtConMQTT_Password.Text}))

                    ' A clean connect raises no message, shows status 703: 699 and disables the
                    ' config button while connected.
                    Assert.Empty(Ui.MensajesDe(Sub() Ui.Main.btnConMQTTConectar.PerformClick()))
                    Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(699), Estado())
                    Assert.False(Ui.Run(Function() Ui.Main.btnMQTTConfig.Enabled))

                    Assert.Equal({Ui.Texto(444)}, Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
                    Assert.Equal("COORD-01", Ui.Run(Function() ModConstantes.fConfiguracion.txtInfoNombre.Text))
                    Assert.Contains("READ subcommand 15", baliza.Salida)
                    Assert.DoesNotContain(vbLf & "WHO", baliza.Salida)

                    ' A second click on the connect button disconnects: the status shows 698 and
                    ' config is enabled again.
                    Ui.Run(Sub() Ui.Main.btnConMQTTConectar.PerformClick())
                    Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(698), Estado())
                    Assert.True(Ui.Run(Function() Ui.Main.btnMQTTConfig.Enabled))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub WhileAReplyIsAwaitedTheTimeoutPanelCountsDown()
        ConMqtt(
            Sub()
                Using baliza As New Baliza("--mqtt 127.0.0.1:1883 --topic t7espera --silent")
                    Rellenar("t7espera", "127.0.0.1")
                    Ui.Run(Sub()
                               ' A timeout of 1 makes the countdown label reach 00:59. The read is
                               ' queued with BeginInvoke so that this Ui.Run returns and the test
                               ' thread can poll the panel while the read waits.
                               Ui.Main.nudConMQTT_TimeOut.Value = 1
                               Ui.Main.btnConMQTTConectar.PerformClick()
                               Ui.Main.BeginInvoke(New Action(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
                           End Sub)
                    Try
                        Assert.True(Ui.Esperar(Function() Ui.Main.pnlMQTT_TimeOut.Visible, 5000))
                        Assert.True(Ui.Esperar(Function() Ui.Main.lblMQTT_TimeOut.Text = "00:59", 5000))
                        ' The cancel button must end the read and hide the panel within 5 seconds.
                        Ui.Run(Sub() Ui.Main.btnMQTT_Cancelar2.PerformClick())
                        Assert.True(Ui.Esperar(Function() Not ModComun.mvarModoLecturaBaliza AndAlso Not Ui.Main.pnlMQTT_TimeOut.Visible, 5000))
                    Finally
                        ' Ends a read still waiting, should the panel not have shown.
                        Ui.Run(Sub() ModComunicaciones.mvarProcesoConexionCanceladoPorUsuario = ModComun.mvarModoLecturaBaliza)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyAddressOrOneWithACommaSays688AndDoesNotConnect()
        ConMqtt(
            Sub()
                Dim antes = Estado()
                ' Both an empty address and one with a comma are refused before any connect. The
                ' message is text 688 with "IP" read as "MQTT", and the status label stays
                ' unchanged.
                For Each direccion In {"", "127.0.0.1,1883"}
                    Rellenar("t7direccion", direccion)
                    Assert.Equal({Ui.Texto(688).Replace("IP", "MQTT")}, Ui.MensajesDe(Sub() Ui.Main.btnConMQTTConectar.PerformClick()))
                    Assert.False(Ui.Run(Function() ModComunicaciones.mvarConectadoxMQTT))
                    Assert.Equal(antes, Estado())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ABrokerThatIsNotRunningGivesTheErrorAndTheLinkStaysDown()
        ' Binding port 0 lets the system pick a free loopback port. Stopping the listener leaves
        ' nothing on it, so the connect attempt fails.
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto As Integer = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        ConMqtt(
            Sub()
                Rellenar("t7caido", "127.0.0.1", puerto)
                Dim antes = Estado()
                Dim mensajes = Ui.MensajesDe(Sub() Ui.Main.btnConMQTTConectar.PerformClick())
                Assert.Single(mensajes)
                Assert.StartsWith("Error: ", mensajes(0))
                Assert.False(Ui.Run(Function() ModComunicaciones.mvarConectadoxMQTT))
                Assert.Equal(antes, Estado())
                ' After the failure, the connect button's Tag is still START and config stays
                ' enabled.
                Assert.Equal({"START", "True"}, Ui.Run(Function() {CStr(Ui.Main.btnConMQTTConectar.Tag), CStr(Ui.Main.btnMQTTConfig.Enabled)}))

                ' A read with the link down says so and leaves the user's edits tracked.
                Assert.Equal({Ui.Texto(684)}, Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
                Assert.True(ModConstantes.mvarModificandoUsuario)
            End Sub)
    End Sub

    <Fact>
    Public Sub TopicsAreTheBaseWithTxAndRxWithoutADoubledSlash()
        ConMqtt(
            Sub()
                ' A base with a trailing slash gains no second one, and an empty base yields empty
                ' topics. caso(0) is included so the whole array compares in one assert.
                For Each caso In {({"t7a", "t7a/SmartCOM/tx", "t7a/SmartCOM/rx"}),
                                  ({"t7a/b/", "t7a/b/SmartCOM/tx", "t7a/b/SmartCOM/rx"}),
                                  ({"", "", ""})}
                    Rellenar(caso(0), "127.0.0.1")
                    Assert.Equal(caso, Ui.Run(Function() {caso(0), ModComunicaciones.mvarMQTT_Topic_Publish, ModComunicaciones.mvarMQTT_Topic_Subscribe}))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub OnlyAMessageOnTheRxTopicReachesTheReceiveBuffer()
        ' The handler is private, so it is fetched by reflection and called as the client's
        ' publish event would call it.
        Dim recibir = GetType(frmMain).GetMethod("MQTT_DataReceived", BindingFlags.NonPublic Or BindingFlags.Instance)
        ConMqtt(
            Sub()
                Rellenar("t7regla", "127.0.0.1")
                Try
                    Dim llegado = Ui.Run(Function()
                                             ' The buffer is emptied first, so only bytes from
                                             ' these three calls can be seen.
                                             ModComunicaciones.mvarDatosRecibidosCOM = {}
                                             ' Messages on the base's tx topic and on another
                                             ' base's rx topic are dropped. Only the t7regla rx
                                             ' topic appends, giving {3, 4}.
                                             recibir.Invoke(Ui.Main, {Nothing, New MqttMsgPublishEventArgs("t7regla/SmartCOM/tx", {1})})
                                             recibir.Invoke(Ui.Main, {Nothing, New MqttMsgPublishEventArgs("t7otro/SmartCOM/rx", {2})})
                                             recibir.Invoke(Ui.Main, {Nothing, New MqttMsgPublishEventArgs("t7regla/SmartCOM/rx", {3, 4})})
                                             Return ModComunicaciones.mvarDatosRecibidosCOM
                                         End Function)
                    Assert.Equal(New Byte() {3, 4}, llegado)
                Finally
                    ' Emptied again so later tests start with no leftover bytes.
                    Ui.Run(Sub() ModComunicaciones.mvarDatosRecibidosCOM = {})
                End Try
            End Sub)
    End Sub

End Class
