Imports System.Reflection
Imports elnevo

''' <summary>
''' Reading and writing the beacon's configuration over the IP link, against the beacon stand-in,
''' through frmMain's own buttons; then the rules they rest on: the reply checks, the WHO version
''' checks and the checks before a write.
''' </summary>
Public Class IpLinkTests

    ''' <summary>Chooses IP in the port combo, types 127.0.0.1 (or the given address) and the port, and clicks connect.</summary>
    Friend Shared Function Conectar(puerto As Integer, Optional direccion As String = "127.0.0.1") As List(Of String)
        Ui.Run(Sub()
                   ' IP is picked in the combo and the address and port are typed before the
                   ' click. The click then runs the real connect handler on those values.
                   Ui.Main.cmbPuertos.SelectedItem = "IP"
                   Ui.Main.txtConIpIP.Text = direccion
                   Ui.Main.nudConIpPuerto.Value = puerto
               End Sub)
        Return Ui.MensajesDe(Sub() Ui.Main.btnConIpConectar.PerformClick())
    End Function

    ''' <summary>
    ''' The text of the IP link's status label, for example text 703, a colon, then 699 while
    ''' connected.
    ''' </summary>
    Private Shared Function EstadoIP() As String
        Return Ui.Run(Function() Ui.Main.lblIpEstadoConexion.Text)
    End Function

    ''' <summary>
    ''' Runs a test with the stand-in started with these arguments, then clicks disconnect if the
    ''' link is still up, lets any box the closing raises go by, and puts back the port choice and
    ''' the settings that connecting saved.
    ''' </summary>
    Friend Shared Sub ConBaliza(argumentos As String, prueba As Action(Of Baliza))
        ConEnlace(Sub()
                      Using b As New Baliza(argumentos)
                          prueba(b)
                          If Ui.Run(Function() ModComunicaciones.mvarConectadoxIP) Then Ui.Run(Sub() Ui.Main.btnConIpConectar.PerformClick())
                      End Using
                  End Sub)
    End Sub

    ''' <summary>The same around a test that brings its own peer and closes the link itself.</summary>
    Private Shared Sub ConEnlace(prueba As Action)
        Ui.Form()
        ' The settings reference and the port combo index are read before the test. The Finally
        ' assigns them back and saves the settings.
        Dim ajustes = Ui.Run(Function() ModSettings.MySettings)
        Dim puerto = Ui.Run(Function() Ui.Main.cmbPuertos.SelectedIndex)
        Try
            prueba()
        Finally
            ' The half-second pause, then the wait for no visible frmMsgbox, lets any box raised
            ' by the closing appear and go before the next test. The wait stops after 3 s.
            Threading.Thread.Sleep(500)
            Ui.Esperar(Function() Not Application.OpenForms.OfType(Of frmMsgbox)().Any(Function(f) f.Visible), 3000)
            Ui.Run(Sub()
                       Ui.Main.cmbPuertos.SelectedIndex = puerto
                       ModSettings.MySettings = ajustes
                       ModSettings.MySettings.Save()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ReadFillsThePanelsFromTheBeacon()
        ConBaliza("--ip 47101",
            Sub(b)
                ' A good connect raises no box. The status becomes 703: 699 and the button text
                ' becomes 708.
                Assert.Empty(Conectar(47101))
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(699), EstadoIP())
                Assert.Equal(Ui.Texto(708), Ui.Run(Function() Ui.Main.btnConIpConectar.Text))
                ' The handler the link raises when a gateway reports the link up says the same.
                Ui.Run(Sub() Ui.Main.ConexionConIP())
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(699), EstadoIP())

                Assert.Equal({Ui.Texto(444)}, Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
                Ui.Run(Sub()
                           With ModConstantes.fConfiguracion
                               Assert.Equal("COORD-01", .txtInfoNombre.Text)
                               Assert.Equal(60D, .nudProMinutosSleepGps.Value)
                               Assert.Equal(5D, .nudProMinutosWakeUpGps.Value)
                               Assert.Equal(12D, .nudProAlarmaBateriaON.Value)
                               Assert.Equal("(UTC +01:00)", .cmbGpsZonasHorarias.Text)
                               ' The firmware version shown here also ends up in
                               ' mvarFirmwareBaliza, which is checked below.
                               Assert.Equal("3.0", .lblInfoVersionFirmware.Text)
                           End With
                           Assert.Equal("internet", ModConstantes.fIOT.txtGsmAPN.Text)
                           Assert.Equal("127.0.0.1", ModConstantes.fIOT.txtGsmServ_Direccion.Text)
                           Assert.Equal("1", ModConstantes.fRadio.txtRadioPIN.Text)
                           Assert.Equal(0, ModConstantes.fRadio.cmbRadioPotencia.SelectedIndex)
                           Assert.Equal("3.0", ModConstantes.mvarFirmwareBaliza)
                       End Sub)
                Assert.Contains("READ subcommand 23 at 1130:20", b.Salida)

                ' Clicking the same button again disconnects. The status shows 703: 698, and the
                ' button text is text 702 with GPRS replaced by IP.
                Ui.Run(Sub() Ui.Main.btnConIpConectar.PerformClick())
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(698), EstadoIP())
                Assert.Equal(Ui.Texto(702).Replace("GPRS", "IP"), Ui.Run(Function() Ui.Main.btnConIpConectar.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub WriteStoresTheEditedValuesAndAnEmptyNameStopsIt()
        ConBaliza("--ip 47102",
            Sub(b)
                Conectar(47102)
                Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick())

                Ui.Respuesta = MsgBoxResult.Yes
                Ui.Run(Sub() ModConstantes.fConfiguracion.txtInfoNombre.Text = "")
                ' With an empty name, the write shows 420 and then 424, and sends nothing.
                Assert.Equal({Ui.Texto(420), Ui.Texto(424)}, Ui.MensajesDe(Sub() Ui.Main.btnEscribirBaliza.PerformClick()))
                Threading.Thread.Sleep(300)
                ' Only the read's WHO reached the beacon.
                Assert.Single(Text.RegularExpressions.Regex.Matches(b.Salida, "WHO ,"))

                Ui.Run(Sub()
                           ModConstantes.fConfiguracion.txtInfoNombre.Text = "FARO-SUR"
                           ModConstantes.fConfiguracion.nudProMinutosWakeUpGps.Value = 7
                           ModConstantes.fIOT.txtGsmAPN.Text = "apn.test"
                           ModConstantes.fRadio.txtRadioPIN.Text = "4321"
                       End Sub)
                Assert.Equal({Ui.Texto(420), Ui.Texto(422)}, Ui.MensajesDe(Sub() Ui.Main.btnEscribirBaliza.PerformClick()))
                ' Esperar waits up to 10 s for PC MODE OFF to reach the captured output before the
                ' other lines are checked.
                Assert.True(b.Esperar("PC MODE OFF"))
                Assert.Contains("PC MODE ON", b.Salida)
                Assert.Contains("text:  FARO-SUR", b.Salida)
                Assert.Contains("text:  apn.test", b.Salida)

                Ui.Run(Sub()
                           ModConstantes.fConfiguracion.txtInfoNombre.Text = ""
                           ModConstantes.fIOT.txtGsmAPN.Text = ""
                           ModConstantes.fRadio.txtRadioPIN.Text = ""
                       End Sub)
                Assert.Equal({Ui.Texto(444)}, Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
                Ui.Run(Sub()
                           Assert.Equal("FARO-SUR", ModConstantes.fConfiguracion.txtInfoNombre.Text)
                           Assert.Equal(7D, ModConstantes.fConfiguracion.nudProMinutosWakeUpGps.Value)
                           Assert.Equal("apn.test", ModConstantes.fIOT.txtGsmAPN.Text)
                           Assert.Equal("4321", ModConstantes.fRadio.txtRadioPIN.Text)
                       End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub MalformedAddressIsRefusedAndTheBeaconClosingIsReported()
        ConBaliza("--ip 47103",
            Sub(b)
                Assert.Equal({Ui.Texto(688)}, Conectar(47103, "127.0.x.1"))
                Assert.False(Ui.Run(Function() ModComunicaciones.mvarConectadoxIP))
                Assert.DoesNotContain("Connection from", b.Salida)

                ' Commas for points pass the check and connect as the address they stand for.
                Assert.Empty(Conectar(47103, "127,0,0,1"))
                Assert.True(Ui.Run(Function() ModComunicaciones.mvarConectadoxIP))
                Assert.Equal("127.0.0.1", ModSettings.MySettings.ConexionIP_IP)
                Dim desde As Integer
                SyncLock Ui.Mensajes
                    desde = Ui.Mensajes.Count
                End SyncLock
                b.Dispose()
                ' The IP flag must clear, and text 778 must be among the new boxes. The status and
                ' button must then look as they do after a manual disconnect.
                Assert.True(Ui.Esperar(Function() Not ModComunicaciones.mvarConectadoxIP))
                SyncLock Ui.Mensajes
                    Assert.Contains(Ui.Texto(778), Ui.Mensajes.Skip(desde))
                End SyncLock
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(698), EstadoIP())
                Assert.Equal(Ui.Texto(702).Replace("GPRS", "IP"), Ui.Run(Function() Ui.Main.btnConIpConectar.Text))
            End Sub)
    End Sub

    <Theory>
    <InlineData("--ip 47104 --fw 0.9", "[Fw=0.9,")>
    <InlineData("--ip 47105 --minsw 0.1.0", "minSw=0.1.0]")>
    Public Sub ReadStopsWhenWhoRefusesTheVersions(argumentos As String, detalle As String)
        ConBaliza(argumentos,
            Sub(b)
                ' The port is the second word of the arguments. For example, "--ip 47104 --fw 0.9"
                ' gives 47104.
                Conectar(CInt(argumentos.Split(" "c)(1)))
                Dim mensajes = Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick())
                Assert.Single(mensajes)
                Assert.StartsWith(Ui.Texto(615), mensajes(0))
                Assert.Contains(detalle, mensajes(0))
                Assert.Contains("WHO ", b.Salida)
                Assert.DoesNotContain("READ", b.Salida)
            End Sub)
    End Sub

    <Fact>
    Public Sub WhoVersionChecks()
        ' Calls the named private frmMain check with one version string and returns its Boolean
        ' result.
        Dim comprobar = Function(nombre As String, version As String) Ui.Run(Function() CBool(GetType(frmMain).GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ui.Main, {version})))
        ' Lowest firmware 1.0; this program is 0.0.11.
        Assert.True(comprobar("VersionValidaFirmware", "1.0"))
        Assert.True(comprobar("VersionValidaFirmware", "3.0"))
        ' An empty firmware string fails, while an empty software string passes. Both 0.0.12 and
        ' 0.1 are refused as newer than 0.0.11.
        Assert.False(comprobar("VersionValidaFirmware", "0.9.9"))
        Assert.False(comprobar("VersionValidaFirmware", ""))
        Assert.True(comprobar("VersionValidaSoftware", "0.0.11"))
        Assert.True(comprobar("VersionValidaSoftware", ""))
        Assert.False(comprobar("VersionValidaSoftware", "0.0.12"))
        Assert.False(comprobar("VersionValidaSoftware", "0.1"))

        ' The SSL option shows from firmware 2.9 on, minor numbers taken whole.
        Dim firmware = ModConstantes.mvarFirmwareBaliza
        Try
            ' Each case ticks the SSL box first, and it must stay ticked only for firmware that
            ' allows SSL. For example, 2.10 has minor 10, which is above 9, so it passes, while
            ' 2.8 does not.
            For Each caso In {("2.8", False), ("0.00", False), ("3", True), ("2.10", True)}
                Assert.Equal(caso.Item2, Ui.Run(Function()
                                                    ModConstantes.fIOT.chkIotSSL.Checked = True
                                                    ModConstantes.mvarFirmwareBaliza = caso.Item1
                                                    Ui.Main.VisualizarControles_Telecontrol_IOT_SSL_SegunFirmware()
                                                    Return ModConstantes.fIOT.chkIotSSL.Checked
                                                End Function))
            Next
        Finally
            ' The firmware global is put back even if a case fails.
            Ui.Run(Sub() ModConstantes.mvarFirmwareBaliza = firmware)
        End Try
    End Sub

    ''' <summary>"#CRD", length, bytes 5..9 of the request, 1, the data, CRC.</summary>
    Private Shared Function Respuesta(pedida() As Byte, ParamArray datos() As Byte) As Byte()
        Dim r As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("#CRD"))
        ' The length byte is 13 plus the data count: 4 header bytes, the length byte itself, 5
        ' echoed bytes, 1 status byte and 2 CRC bytes. So four data bytes give 17, the length of
        ' the whole frame.
        r.Add(CByte(13 + datos.Length))
        r.AddRange(pedida.Skip(5).Take(5))
        r.Add(1)
        r.AddRange(datos)
        ' The two zero bytes are where the CRC goes. CalcularCRC16 is then given the frame, its
        ' length minus 3, and True.
        r.AddRange({0, 0})
        Dim trama = r.ToArray()
        ModComun.CalcularCRC16(trama, trama.Length - 3, True)
        Return trama
    End Function

    <Fact>
    Public Sub ReplyChecksRefuseABadCrcAndAWrongEcho()
        Ui.Run(Sub()
                   Dim ok As Boolean
                   ' The request frame for a read; reply frames built from it echo its bytes 5 to
                   ' 9.
                   Dim pedida = ModControles.MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, 179, 4)
                   Dim buena = Respuesta(pedida, 13, 0, 3, 10)

                   ' Bytes before the header are cut off and the frame is verified.
                   Assert.Equal(buena, ModComunicaciones.FiltrarInicioTrama_VerificarTrama(New Byte() {&H55, 0}.Concat(buena).ToArray(), pedida, ok))
                   Assert.True(ok)

                   Dim malCrc = CType(buena.Clone(), Byte())
                   ' Flipping the lowest bit of the last CRC byte must give an empty array and ok
                   ' False.
                   malCrc(malCrc.Length - 1) = malCrc(malCrc.Length - 1) Xor CByte(1)
                   Assert.Empty(ModComunicaciones.FiltrarInicioTrama_VerificarTrama(malCrc, pedida, ok))
                   Assert.False(ok)

                   ' A well-formed reply to another request (position 180).
                   Dim otra = Respuesta(ModControles.MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, 180, 4), 13, 0, 3, 10)
                   ' The echoed bytes come from a request at 180, so they differ from pedida's,
                   ' and the frame is refused even though its CRC is good.
                   ModComunicaciones.FiltrarInicioTrama_VerificarTrama(otra, pedida, ok)
                   Assert.False(ok)

                   ' A WHO reply is judged on length and CRC only.
                   Dim who() As Byte = {&H23, &H57, &H48, &H4F, &H1C, &H2C, &H43, &H4F, &H4F, &H52, &H44, &H2C, &H31, &H2E, &H30, &H2C,
                                        &H33, &H2E, &H30, &H2C, &H30, &H2E, &H30, &H2E, &H31, &H2C, &H3F, &H40}
                   Dim pedidaWho = ModComunicaciones.MontarTramaWho()
                   ' The extra True asks for the WHO check, which looks at length and CRC and not
                   ' at any echo.
                   ModComunicaciones.FiltrarInicioTrama_VerificarTrama(who, pedidaWho, ok, True)
                   Assert.True(ok)
                   ' Zeroing the second-to-last byte spoils the CRC, so the same frame is now
                   ' refused.
                   who(who.Length - 2) = 0
                   ModComunicaciones.FiltrarInicioTrama_VerificarTrama(who, pedidaWho, ok, True)
                   Assert.False(ok)
               End Sub)
    End Sub

    ''' <summary>
    ''' A multi-frame exchange whose first reply counts no further frames ends with that reply, over
    ''' the IP link to a peer of the test's own.
    ''' </summary>
    <Fact>
    Public Sub AFirstReplyCountingNoFurtherFramesEndsTheExchange()
        Dim servidor As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 47106)
        servidor.Start()
        Try
            ConEnlace(
                Sub()
                    Conectar(47106)
                    Using enlace = servidor.AcceptTcpClient()
                        Dim pedida = ModControles.MontarTrama_SolicitudGeneral(ModConstantes.COMANDO.LECTURA, 0, 179, 4)
                        Dim contestar = Threading.Tasks.Task.Run(Sub()
                                                                     ' The peer first takes in exactly one request's
                                                                     ' length of bytes, then answers with a reply whose
                                                                     ' single data byte is 0.
                                                                     enlace.GetStream().Read(New Byte(pedida.Length - 1) {}, 0, pedida.Length)
                                                                     Dim r = Respuesta(pedida, 0)
                                                                     enlace.GetStream().Write(r, 0, r.Length)
                                                                 End Sub)
                        Dim inicio = Date.Now
                        Assert.Equal("Ok 0", Ui.Run(Function()
                                                        Dim valorada As String = ""
                                                        ' The exchange gets 3000 and 1. The returned text
                                                        ' joins what it left in valorada with the list's
                                                        ' count, or a dash if the list is Nothing.
                                                        Dim lista = ModComunicaciones.EnviarTrama_EsperarRespuesta_Multiple(pedida, valorada, 3000, 1)
                                                        Return valorada & " " & If(lista Is Nothing, "-", CStr(lista.Count))
                                                    End Function))
                        ' Finishing under 3 s shows the exchange ended on the first reply rather
                        ' than waiting out its timeout.
                        Assert.True((Date.Now - inicio).TotalMilliseconds < 3000)
                        contestar.Wait()
                        ' The link is closed through the button while the peer is still open. The
                        ' listener is stopped only afterwards, in the Finally.
                        Ui.Run(Sub() Ui.Main.btnConIpConectar.PerformClick())
                    End Using
                End Sub)
        Finally
            servidor.Stop()
        End Try
    End Sub

End Class
