Imports elnevo

''' <summary>
''' The configuration panel's note, written to the beacon stand-in over the IP link and read back,
''' and the console button of the same panel.
''' </summary>
Public Class NoteTests

    <Fact>
    Public Sub ANoteWrittenToTheBeaconIsReadBackIntoTheNotePanel()
        Dim f = ModConstantes.fConfiguracion
        IpLinkTests.ConBaliza("--ip 47131",
                Sub(b)
                    Assert.Empty(IpLinkTests.Conectar(47131))
                    Assert.True(Ui.Run(Function() ModComunicaciones.mvarConectadoxIP))
                    ' The stand-in has no note: the read button's read says so through the marker.
                    Ui.Run(Sub()
                               ' The flag is set to True after the panel opens, so that the read
                               ' clearing it can be seen.
                               Ui.Main.btnConfiguracion.PerformClick()
                               f.mvarExisteNota = True
                           End Sub)
                    Assert.Equal({Ui.Texto(444)}, Ui.MensajesDe(Sub() Ui.Main.btnLeerBaliza.PerformClick()))
                    ' The read must clear both the flag and the marker picture.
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
                               ' The box is emptied after closing, so reopening proves the text is
                               ' filled in again rather than left over from before.
                               f.txtConfNota.Text = ""
                           End Sub)
                    Assert.False(Ui.Run(Function() f.pnlConfNotaInterna.Visible))
                    Ui.Run(Sub() f.btnConfNotaInfo.PerformClick())
                    Assert.Equal("Lamp changed, next check in March", Ui.Run(Function() f.txtConfNota.Text))
                    Ui.Run(Sub() f.btnCerrar2.PerformClick())
                End Sub)
    End Sub

    <Fact>
    Public Sub TheConsoleOpensOnceFromTheConfigurationPanel()
        Dim abiertas = Ui.Run(Function()
                                  Ui.Main.btnConfiguracion.PerformClick()
                                  ' Clicking twice must not open a second console. The count takes
                                  ' only visible forms named frmConsola, and the console is closed
                                  ' before returning so later tests start without it.
                                  ModConstantes.fConfiguracion.btnShowConsola.PerformClick()
                                  ModConstantes.fConfiguracion.btnShowConsola.PerformClick()
                                  Dim n = Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Name = "frmConsola" AndAlso x.Visible)
                                  elnevo.My.MyProject.Forms.frmConsola.btnCerrar2.PerformClick()
                                  Return n
                              End Function)
        Assert.Equal(1, abiertas)
    End Sub

End Class
