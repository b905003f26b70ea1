Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports elnevo

''' <summary>
''' The main window as the program starts it: texts, panels, the menu, the language and port
''' combos, the close question; and the language loader and settings file they rest on.
''' </summary>
Public Class StartTests

    ''' <summary>The value the settings file on disk holds for a key.</summary>
    Private Shared Function Guardado(clave As String) As String
        Dim mapa As New ExeConfigurationFileMap With {.ExeConfigFilename = ModSettings.sConfig.FilePath}
        Return ConfigurationManager.OpenMappedExeConfiguration(mapa, ConfigurationUserLevel.None).AppSettings.Settings(clave).Value
    End Function

    Private Shared Function Controles(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(h) {h}.Concat(Controles(h)))
    End Function

    <Fact>
    Public Sub StartShowsTheEnglishWindowWithTheGeneralPanelAndWritesTheSettings()
        Dim f = Ui.Form()
        Ui.Run(Sub()
                   Assert.True(f.Visible)
                   Assert.Equal(ModConstantes.mvarCadenaTraduccion(260) & " " & ModConstantes.CTE_VERSION, f.lnkVersionSw.Text)
                   Assert.Equal("REMOTES", f.btnRemotas.Text)
                   Assert.Equal("UTC time zone", ModConstantes.fConfiguracion.Label10.Text)
                   Assert.True(ModConstantes.fConfiguracion.Visible)
                   Assert.Equal(ModConstantes.COLOR_AZUL_TELSAREX, f.btnConfiguracion.BackColor)
                   ' Mono draws no text in a label lower than its font.
                   Assert.Empty(Controles(f).OfType(Of Label)().Where(Function(l) l.Visible AndAlso l.Text <> "" AndAlso Not l.AutoSize AndAlso l.Height < l.Font.GetHeight() + 1).Select(Function(l) l.Name))
               End Sub)
        ' Listing the languages, as the start does, says nothing.
        Assert.Empty(Ui.MensajesDe(Sub() f.Cargar_Seleccion_Idiomas()))
        Dim fichero = Path.Combine(Application.StartupPath, "smartcom.config.exe")
        Assert.True(File.GetLastWriteTime(fichero) >= Process.GetCurrentProcess().StartTime)
        Assert.Equal("ENG", Guardado("Idioma"))
    End Sub

    <Fact>
    Public Sub EachMenuButtonShowsItsPanelAndIsHighlighted()
        Dim f = Ui.Form()
        Ui.Run(Sub()
                   Dim paneles As New Dictionary(Of Control, Form) From {
                       {f.btnCom4GIOT, ModConstantes.fIOT}, {f.btnComRadio, ModConstantes.fRadio},
                       {f.btnRemotas, ModConstantes.fRemotas}, {f.btnConfiguracion, ModConstantes.fConfiguracion}}
                   For Each boton In paneles.Keys
                       CType(boton, Button).PerformClick()
                       For Each otro In paneles.Keys
                           Assert.Equal(otro Is boton, paneles(otro).Visible)
                           Assert.Equal(If(otro Is boton, ModConstantes.COLOR_AZUL_TELSAREX, Drawing.Color.White), otro.BackColor)
                       Next
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' The Bluetooth and MQTT panels are dragged by a press on their titles; the pointer only
    ''' passing over a title starts no drag. (Under Mono the drag, user32's ReleaseCapture and
    ''' SendMessage, throws, so a drag started by the move fails this test.)
    ''' </summary>
    <Fact>
    Public Sub ThePointerPassingOverAPanelTitleStartsNoDrag()
        Dim mover = GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance)
        Ui.Run(Sub()
                   For Each titulo As Control In {Ui.Main.pnlTituloGrid, Ui.Main.lblTituloMqtt}
                       mover.Invoke(titulo, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0)})
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' Puts a second language file TST (ENG with its own text 561) beside ENG and lists it as the
    ''' program does at start; afterwards removes it, lists again and goes back to ENG.
    ''' </summary>
    Private Shared Sub ConSegundoIdioma(accion As Action(Of String))
        Dim carpeta = Path.Combine(Application.StartupPath, "lng")
        Dim fichero = Path.Combine(carpeta, "TST.lng")
        Dim lineas = File.ReadAllLines(Path.Combine(carpeta, "ENG.lng"))
        lineas(561) = "TST 561"
        File.WriteAllLines(fichero, lineas, System.Text.Encoding.UTF8)
        Try
            Ui.Run(Sub() Ui.Main.Cargar_Seleccion_Idiomas())
            accion(fichero)
        Finally
            File.Delete(fichero)
            Ui.MensajesDe(Sub()
                              Ui.Main.cmbIdiomas.SelectedItem = "ENG"
                              Ui.Main.Cargar_Seleccion_Idiomas()
                          End Sub)
        End Try
        Assert.Equal("ENG", ModSettings.MySettings.Idioma)
    End Sub

    <Fact>
    Public Sub ChoosingALanguageLoadsItSavesItAndSaysSo()
        ConSegundoIdioma(Sub(fichero)
                             Assert.Contains("TST", Ui.Run(Function() CType(Ui.Main.cmbIdiomas.DataSource, List(Of String))))
                             Dim mensajes = Ui.MensajesDe(Sub() Ui.Main.cmbIdiomas.SelectedItem = "TST")
                             Assert.Equal({"TST 561"}, mensajes)
                             Assert.Equal("TST 561", Ui.Texto(561))
                             Assert.Equal("TST", Guardado("Idioma"))
                         End Sub)
        Assert.Equal("Language changed.", Ui.Texto(561))
    End Sub

    <Fact>
    Public Sub ChoosingALanguageWithoutItsFileChangesNothing()
        ConSegundoIdioma(Sub(fichero)
                             File.Delete(fichero)
                             Dim mensajes = Ui.MensajesDe(Sub() Ui.Main.cmbIdiomas.SelectedItem = "TST")
                             Assert.Empty(mensajes)
                             Assert.Equal("Language changed.", Ui.Texto(561))
                             Assert.Equal("ENG", Guardado("Idioma"))
                         End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAPortShowsItsPanelAndSavesIt()
        Dim f = Ui.Form()
        Dim puerto = ModSettings.MySettings.PuertoCOM
        Dim bluetooth = Ui.Run(Function() f.chkMainBluetooth.Visible)
        Try
            Ui.Run(Sub()
                       ' The list as Windows gives it: Mono names its serial ports /dev/tty…
                       f.cmbPuertos.DataSource = New List(Of String) From {"COM7", "MQTT"}
                       f.cmbPuertos.SelectedItem = "MQTT"
                       Assert.True(f.pnlMQTT.Visible)
                       Assert.False(f.pnlIP.Visible OrElse f.pnlGPRS.Visible)
                   End Sub)
            Assert.Equal("MQTT", Guardado("PuertoCOM"))
            Ui.Run(Sub()
                       f.cmbPuertos.SelectedItem = "COM7"
                       Assert.False(f.pnlMQTT.Visible)
                   End Sub)
            Assert.Equal("COM7", Guardado("PuertoCOM"))
        Finally
            Ui.Run(Sub()
                       ModComunicaciones.RellenarComboComs_V2(f.cmbPuertos)
                       f.pnlMQTT.Visible = False
                       f.chkMainBluetooth.Visible = bluetooth
                       ModSettings.MySettings.PuertoCOM = puerto
                       ModSettings.MySettings.Save()
                   End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Only the question is tried: answered No, the shared window stays. Closing itself (Yes, or
    ''' no port open) ends the program and is left to the manual check. The port opened is the
    ''' first one the machine lists (Mono cannot open a pseudo-terminal as a serial port).
    ''' </summary>
    <Fact>
    Public Sub CloseAsksFirstWhenThePortIsOpenAndNoKeepsTheWindow()
        Dim f = Ui.Form()
        Dim nombre = Ui.Run(Function() f.comActivo.PortName)
        Ui.Run(Sub()
                   f.comActivo.PortName = IO.Ports.SerialPort.GetPortNames().OrderBy(Function(p) p).First()
                   f.comActivo.Open()
               End Sub)
        Ui.Respuesta = MsgBoxResult.No
        Try
            Assert.Equal({Ui.Texto(413)}, Ui.MensajesDe(Sub() f.btnCerrar2.PerformClick()))
            Assert.False(Ui.Run(Function() f.IsDisposed))
            Assert.True(Ui.Run(Function() f.comActivo.IsOpen))
        Finally
            Ui.Respuesta = MsgBoxResult.Yes
            Ui.Run(Sub()
                       f.comActivo.Close()
                       f.comActivo.PortName = nombre
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub LanguageLoaderReadsLineNAsTextNAndPadsTo1000()
        Dim corto = Path.GetTempFileName()
        File.WriteAllLines(corto, {"cero", "uno", "dos ñ"}, System.Text.Encoding.UTF8)
        Try
            Ui.Run(Sub() ModToolTip.Cargar_Lista_Idiomas_General(corto))
            Assert.Equal({"cero", "uno", "dos ñ", ""}, Enumerable.Range(0, 4).Select(Function(i) Ui.Texto(i)))
            Assert.Equal("", Ui.Texto(1000))
        Finally
            File.Delete(corto)
            Ui.Run(Sub() ModToolTip.Cargar_Lista_Idiomas_General(Path.Combine(Application.StartupPath, "lng", "ENG.lng")))
        End Try
        Assert.Equal("Language changed.", Ui.Texto(561))
    End Sub

    <Fact>
    Public Sub SettingsSavedAreReadBackFromTheFile()
        Dim antes = ModSettings.MySettings
        Try
            Ui.Run(Sub()
                       ModSettings.MySettings.PuertoCOM = "COM9"
                       ModSettings.MySettings.ActualizacionAuto = False
                       ModSettings.MySettings.ConexionMQTT_Ssl = 3
                       ModSettings.MySettings.ConexionMQTT_Pass = "clave ñ"
                       ModSettings.MySettings.Save()
                       ModSettings.Establecer_Fichero_Configuracion()
                   End Sub)
            Assert.Equal("COM9", ModSettings.MySettings.PuertoCOM)
            Assert.False(ModSettings.MySettings.ActualizacionAuto)
            Assert.Equal(3, ModSettings.MySettings.ConexionMQTT_Ssl)
            Assert.Equal("clave ñ", ModSettings.MySettings.ConexionMQTT_Pass)
            Assert.Equal("ENG", ModSettings.MySettings.Idioma)
        Finally
            Ui.Run(Sub()
                       ModSettings.MySettings = antes
                       ModSettings.MySettings.Save()
                   End Sub)
        End Try
    End Sub

End Class
