Imports elnevo

''' <summary>
''' The configuration panel's note, written to the beacon stand-in over the IP link and read back,
''' and the console button of the same panel.
''' </summary>
Public Class NoteTests

    ''' <summary>Chooses IP, connects to the stand-in on this port as a user does, runs the test,
    ''' then disconnects and puts the port choice and its settings back.</summary>
    Private Shared Sub ConEnlaceIP(puerto As Integer, prueba As Action)
        Ui.Form()
        Dim ajustes = Ui.Run(Function() ModSettings.MySettings)
        Dim antes = Ui.Run(Function() Ui.Main.cmbPuertos.SelectedIndex)
        Try
            Ui.Run(Sub()
                       Ui.Main.cmbPuertos.SelectedItem = "IP"
                       Ui.Main.txtConIpIP.Text = "127.0.0.1"
                       Ui.Main.nudConIpPuerto.Value = puerto
                       Ui.Main.btnConIpConectar.PerformClick()
                   End Sub)
            Assert.True(Ui.Run(Function() ModComunicaciones.mvarConectadoxIP))
            prueba()
        Finally
            Ui.Run(Sub()
                       If ModComunicaciones.mvarConectadoxIP Then Ui.Main.btnConIpConectar.PerformClick()
                       Ui.Main.cmbPuertos.SelectedIndex = antes
                       ModSettings.MySettings = ajustes
                       ModSettings.MySettings.Save()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ANoteWrittenToTheBeaconIsReadBackIntoTheNotePanel()
        Dim f = ModConstantes.fConfiguracion
        Using b As New Baliza("--ip 47131")
            ConEnlaceIP(47131,
                Sub()
                    ' The stand-in has no note: the read says so through the marker.
                    Ui.Run(Sub()
                               Ui.Main.btnConfiguracion.PerformClick()
                               f.mvarExisteNota = True
                               Ui.Main.SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_PARTE_1, 2000, 2)
                               f.AvisoExistecia_NotaPro()
                           End Sub)
                    Assert.False(Ui.Run(Function() f.mvarExisteNota OrElse f.picExisteNota.Visible))

                    Ui.Run(Sub() f.btnConfNotaInfo.PerformClick())
                    Assert.True(Ui.Run(Function() f.pnlConfNotaInterna.Visible))
                    Dim mensajes = Ui.MensajesDe(Sub()
                                                     f.txtConfNota.Text = "Lamp changed, next check in March"
                                                     f.btnConfGrabarNota.PerformClick()
                                                 End Sub)
                    Assert.Equal({Ui.Texto(422)}, mensajes)
                    Assert.True(b.Esperar("Lamp changed, next check in March"))
                    Assert.True(Ui.Run(Function() f.picExisteNota.Visible))

                    Ui.Run(Sub()
                               f.btnCerrar2.PerformClick()
                               f.txtConfNota.Text = ""
                           End Sub)
                    Assert.False(Ui.Run(Function() f.pnlConfNotaInterna.Visible))
                    Ui.Run(Sub() f.btnConfNotaInfo.PerformClick())
                    Assert.Equal("Lamp changed, next check in March", Ui.Run(Function() f.txtConfNota.Text))
                    Ui.Run(Sub() f.btnCerrar2.PerformClick())
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub TheConsoleOpensOnceFromTheConfigurationPanel()
        Dim abiertas = Ui.Run(Function()
                                  Ui.Main.btnConfiguracion.PerformClick()
                                  ModConstantes.fConfiguracion.btnShowConsola.PerformClick()
                                  ModConstantes.fConfiguracion.btnShowConsola.PerformClick()
                                  Dim n = Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Name = "frmConsola" AndAlso x.Visible)
                                  elnevo.My.MyProject.Forms.frmConsola.btnCerrar2.PerformClick()
                                  Return n
                              End Function)
        Assert.Equal(1, abiertas)
    End Sub

End Class
