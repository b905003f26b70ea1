Imports System.Reflection
Imports elnevo

''' <summary>
''' The serial link, the Bluetooth module and the radio mode on it, and the other-device probe. The
''' port is one end of a socat pty pair whose name the program lists; the beacon stand-in or the
''' test holds the other end. Mono needs two things for this: the MONO_CONFIG of .ci/test (it opens a
''' pty as a serial port) and a stand-in for SerialPort.DataReceived, which Mono never raises.
''' </summary>
Public Class SerialTests

    Private Const PUERTO As String = "/dev/ttySCOM8a"
    Private Const OTRO_EXTREMO As String = "/tmp/ttyS_i8b"

    ''' <summary>The pty pair, with the port chosen in the program, and the port's DataReceived
    ''' raised whenever bytes wait by the stand-in that the launcher stubs/MonoSerial attaches too.
    ''' Dispose closes the program's port.</summary>
    Private Class EnlaceSerie
        Implements IDisposable
        Private ReadOnly socat As Process
        Private ReadOnly reloj As SerialDataReceived

        Public Sub New()
            socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & PUERTO & " pty,raw,echo=0,link=" & OTRO_EXTREMO) With {.UseShellExecute = False})
            Dim limite = Date.Now.AddSeconds(5)
            Do Until IO.File.Exists(PUERTO) AndAlso IO.File.Exists(OTRO_EXTREMO) OrElse Date.Now > limite
                Threading.Thread.Sleep(50)
            Loop
            reloj = Ui.Run(Function()
                               ModComunicaciones.RellenarComboComs_V2(Ui.Main.cmbPuertos)
                               Ui.Main.cmbPuertos.SelectedItem = PUERTO
                               Return New SerialDataReceived(Function() Ui.Main.comActivo)
                           End Function)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Ui.Run(Sub()
                       reloj.Dispose()
                       ModComunicaciones.DesconectarCom()
                   End Sub)
            If Not socat.HasExited Then socat.Kill()
            socat.WaitForExit(5000)
            IO.File.Delete(PUERTO)
            IO.File.Delete(OTRO_EXTREMO)
        End Sub
    End Class

    Private Shared Function Leer() As Boolean
        Return Ui.Run(Function() Ui.Main.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_PARTE_1, 2000, 2))
    End Function

    Private Shared Function Nombre() As String
        Return Ui.Run(Function() ModConstantes.fConfiguracion.txtInfoNombre.Text)
    End Function

    <Fact>
    Public Sub SerialLinkReadsTheConfiguration()
        Using p As New EnlaceSerie(), b As New Baliza("--serial " & OTRO_EXTREMO, "open at")
            Ui.Run(Sub() ModConstantes.fConfiguracion.txtInfoNombre.Text = "")
            Assert.True(Leer())
            Assert.Equal("COORD-01", Nombre())
            Assert.Contains("WHO", b.Salida)
        End Using
    End Sub

    <Fact>
    Public Sub RadioModeWrapsEachRequestForTheStation()
        Using p As New EnlaceSerie(), b As New Baliza("--serial " & OTRO_EXTREMO, "open at")
            Try
                Ui.Run(Sub()
                           Ui.Main.chkMainRadio.Checked = True
                           Ui.Main.nudMainRadioNumEstacion.Value = 7
                           Ui.Main.nudMainRadioTimeOut.Value = 2
                           ModConstantes.fConfiguracion.txtInfoNombre.Text = ""
                       End Sub)
                Assert.True(Leer())
                Assert.Equal("COORD-01", Nombre())
                Assert.Contains("READ subcommand 0 at 0:87 -> 87 bytes [radio, station 7]", b.Salida)
            Finally
                Ui.Run(Sub() Ui.Main.chkMainRadio.Checked = False)
            End Try
        End Using
    End Sub

    ''' <summary>@R36, the station, the frame as sent without radio, and a CRC over all of it.</summary>
    <Fact>
    Public Sub RadioWrappingRule()
        Try
            Dim plana() As Byte = Ui.Run(Function() ModControles.MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 179, 4))
            Dim radio() As Byte = Ui.Run(Function()
                                             Ui.Main.chkMainRadio.Checked = True
                                             Ui.Main.nudMainRadioNumEstacion.Value = 200
                                             Return ModControles.MontarTrama_SolicitudGeneral(COMANDO.LECTURA, 0, 179, 4)
                                         End Function)
            Assert.Equal({CByte(&H40), CByte(&H52), CByte(&H33), CByte(&H36), CByte(200)}, radio.Take(5).ToArray())
            Assert.Equal(plana, radio.Skip(5).Take(plana.Length).ToArray())
            Assert.Equal(5 + plana.Length + 2, radio.Length)
            Dim copia() As Byte = CType(radio.Clone(), Byte())
            Dim crc As UShort = ModComun.CalcularCRC16(copia, copia.Length - 3, False)
            Assert.Equal({CByte(crc >> 8), CByte(crc And &HFF)}, radio.Skip(radio.Length - 2).ToArray())
        Finally
            Ui.Run(Sub() Ui.Main.chkMainRadio.Checked = False)
        End Try
    End Sub

    ''' <summary>Search, a wrong PIN (the module answers ERROR), the right PIN, a read over the
    ''' link, disconnect, and the reconnection to the saved beacon the program makes at start.</summary>
    <Fact>
    Public Sub BluetoothSearchConnectReadAndReconnect()
        Dim guardados = Ui.Run(Function() New String() {MySettings.PuertoCOM, MySettings.frmSeleccion_Modelo, MySettings.NombreBalizaBT, MySettings.MacBalizaBT})
        Using p As New EnlaceSerie(), b As New Baliza("--serial " & OTRO_EXTREMO & " --bt", "open at")
            Try
                ' Connect with no device picked: the program says 640 and stops there.
                Assert.Equal({Ui.Texto(640)}, Ui.MensajesDe(Sub()
                                                            Ui.Main.dgvDispBT.Rows.Clear()
                                                            Ui.Main.pnlGridBluetooth.Visible = True
                                                            Ui.Main.btnBTConectar.PerformClick()
                                                        End Sub))
                Ui.Run(Sub()
                           Ui.Main.chkMainBluetooth.Visible = True
                           Ui.Main.chkMainBluetooth.Checked = True
                           Ui.Main.dgvDispBT.Rows.Clear()
                           Ui.Main.btnBTConectarMain.PerformClick()
                       End Sub)
                Dim filas = Ui.Run(Function() Ui.Main.dgvDispBT.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "|" & r.Cells(1).Value).ToList())
                Assert.True(filas.Count >= 2, String.Join(", ", filas))
                Dim fila = filas.FindIndex(Function(f) f = "COORD-01|C8FD19A1B2C3")
                Dim conectar = Function(pin As Integer) Ui.MensajesDe(Sub()
                                                                           Ui.Main.dgvDispBT.CurrentCell = Ui.Main.dgvDispBT(0, fila)
                                                                           Ui.Main.nudPINBT.Value = pin
                                                                           Ui.Main.btnBTConectar.PerformClick()
                                                                       End Sub)

                Assert.Equal({Ui.Texto(852)}, conectar(999))
                Assert.False(ModComunicaciones.mvarConectadoxBT)

                Assert.Empty(conectar(123))
                Assert.Equal(Ui.Texto(703) & ": " & Ui.Texto(699), Ui.Run(Function() Ui.Main.lblBTEstadoConexion.Text))
                Ui.Run(Sub() ModConstantes.fConfiguracion.txtInfoNombre.Text = "")
                Assert.True(Leer())
                Assert.Equal("COORD-01", Nombre())

                Ui.Run(Sub() Ui.Main.btnBTConectarMain.PerformClick())
                Assert.False(ModComunicaciones.mvarConectadoxBT)
                Dim antes = b.Salida.Length
                Ui.Run(Sub() ModBluetooth.ConexionBluetooth(1, True))
                Assert.True(ModComunicaciones.mvarConectadoxBT)
                Assert.Contains("BT < AT+CONAC8FD19A1B2C3", b.Salida.Substring(antes))
            Finally
                Ui.Run(Sub()
                           If ModComunicaciones.mvarConectadoxBT Then Ui.Main.btnBTConectarMain.PerformClick()
                           Ui.Main.pnlGridBluetooth.Visible = False
                           Ui.Main.chkMainBluetooth.Checked = False
                           MySettings.PuertoCOM = guardados(0)
                           MySettings.frmSeleccion_Modelo = guardados(1)
                           MySettings.NombreBalizaBT = guardados(2)
                           MySettings.MacBalizaBT = guardados(3)
                           MySettings.Save()
                       End Sub)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DisconnectFromTheModuleWhileConnectedDropsTheLink()
        Using p As New EnlaceSerie()
            Try
                Ui.Run(Sub()
                           ModComunicaciones.mvarConectadoxBT = True
                           Ui.Main.btnBTConectarMain.Tag = "STOP"
                           ModComunicaciones.ConectarCom()
                       End Sub)
                Using otro As New IO.FileStream(OTRO_EXTREMO, IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite, 1)
                    Dim texto = Text.Encoding.ASCII.GetBytes("+DISCONNECT" & vbCrLf)
                    otro.Write(texto, 0, texto.Length)
                End Using
                Assert.True(Ui.Esperar(Function() Not ModComunicaciones.mvarConectadoxBT, 5000))
                Assert.True(Ui.Esperar(Function() Ui.Mensajes.Contains(Ui.Texto(849)), 5000))
                Assert.Equal("START", Ui.Run(Function() Ui.Main.btnBTConectarMain.Tag))
            Finally
                Ui.Run(Sub() Ui.Main.Inicializar_BotonBlueTooth())
            End Try
        End Using
    End Sub

    ''' <summary>A silent beacon: the read times out, the probe starts, and a click on its label
    ''' stops it at once; the read ends with the program's time-out message. Then the probe after a
    ''' WHO that named an unknown model.</summary>
    <Fact>
    Public Sub SilentBeaconProbeStopsOnTheLabelClick()
        Using p As New EnlaceSerie(), b As New Baliza("--serial " & OTRO_EXTREMO & " --silent", "open at")
            Dim desde = Ui.Mensajes.Count
            ModConstantes.PRIMER_INTENTO_DE_CONEXION = True
            Dim lectura = Ui.Main.BeginInvoke(New Func(Of Boolean)(AddressOf Leer))
            Assert.True(Ui.Esperar(Function() Ui.Main.lblOtrosDispositivos.Visible, 30000))
            Dim clic = Date.Now
            Ui.Run(Sub() GetType(frmMain).GetMethod("LblOtrosDispositivos_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ui.Main, {Ui.Main.lblOtrosDispositivos, EventArgs.Empty}))
            Assert.False(CBool(Ui.Main.EndInvoke(lectura)))
            Assert.True((Date.Now - clic).TotalSeconds < 5)
            Assert.Contains(Ui.Texto(530), Ui.Mensajes.Skip(desde))

            ' After a WHO that named a model with no probe of its own, the 9600 baud probe opens
            ' the port at 9600.
            Try
                ModConstantes.PRIMER_INTENTO_DE_CONEXION = True
                ModComunicaciones.mvarTipoDispositivoSegunTramaWho = "XYZ"
                Dim sonda = Ui.Main.BeginInvoke(New Func(Of String)(AddressOf ModComunicaciones.Comprobacion_Otros_Dispositivos))
                Assert.True(Ui.Esperar(Function() Ui.Main.comActivo.IsOpen AndAlso Ui.Main.comActivo.BaudRate = 9600, 30000))
                Ui.Run(Sub() GetType(frmMain).GetMethod("LblOtrosDispositivos_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ui.Main, {Ui.Main.lblOtrosDispositivos, EventArgs.Empty}))
                Ui.Main.EndInvoke(sonda)
            Finally
                ModComunicaciones.mvarTipoDispositivoSegunTramaWho = ""
            End Try
        End Using
    End Sub

End Class
