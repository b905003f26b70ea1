Imports System.Reflection
Imports elnevo

''' <summary>
''' Saving the panels to a .coord file and opening it again. The save button shows its file dialog
''' itself, so the save is driven through the routines it calls around the dialog.
''' </summary>
Public Class CoordFileTests

    ''' <summary>
    ''' Calls a non-public instance method of frmMain, found by name, on the form held in Ui.Main
    ''' with the given arguments. It returns the result untyped, so callers cast it.
    ''' </summary>
    Private Shared Function Privado(nombre As String, ParamArray args() As Object) As Object
        Return GetType(frmMain).GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ui.Main, args)
    End Function

    ''' <summary>
    ''' Gives the panels as text through frmMain's RecopiarDatos_TodasTabs. As the save test reads
    ''' it, the text has one CR LF line per input control, with the control name and its value
    ''' joined by }#{.
    ''' </summary>
    Private Shared Function Recopilar() As String
        Return Ui.Run(Function() CStr(Privado("RecopiarDatos_TodasTabs")))
    End Function

    ''' <summary>Opens a file with these lines through frmMain.ImportarFichero; gives the boxes shown.</summary>
    Private Shared Function Abrir(ParamArray lineas() As String) As List(Of String)
        ' The lines go into a fresh temp file, joined by CR LF with one trailing CR LF. The
        ' Finally deletes the file even when the open throws.
        Dim ruta = IO.Path.GetTempFileName()
        IO.File.WriteAllText(ruta, String.Join(vbCrLf, lineas) & vbCrLf)
        Try
            Return Ui.MensajesDe(Sub() Ui.Main.ImportarFichero(ruta))
        Finally
            IO.File.Delete(ruta)
        End Try
    End Function

    ''' <summary>Runs a test and puts the panels back as they were.</summary>
    Private Shared Sub ConPanelesRestaurados(prueba As Action)
        Ui.Form()
        ' The panels are captured before the test runs. The Finally then writes them back through
        ' Rellenar_Controles, whether the test passed, failed or changed them.
        Dim antes = Recopilar()
        Try
            prueba()
        Finally
            Ui.Run(Sub() ModControles.Rellenar_Controles(antes))
        End Try
    End Sub

    ''' <summary>
    ''' Fills values in all three panels that the save test needs to pass RevisionPreviaDeDatos.
    ''' Changing one of them can make that check show a box and fail the test.
    ''' </summary>
    Private Shared Sub RellenarPanelesValidos()
        Ui.Run(Sub()
                   With ModConstantes.fConfiguracion
                       .txtInfoNombre.Text = "Faro Norte"
                       .txtGsmPass.Text = "5678"
                       .txtComBluetoothPass.Text = "4321"
                       ' The save test later looks for this exact value in the saved text, as
                       ' nudProAlarmaBateriaON}#{12.5.
                       .nudProAlarmaBateriaON.Value = 12.5D
                       .nudGsmNumEstacion.Value = 12
                       .cmbGpsZonasHorarias.SelectedIndex = 4
                       .chkGpsConZonaVerano.Checked = False
                   End With
                   With ModConstantes.fIOT
                       .cmbGsmHardwardPeriferico.SelectedIndex = 2
                       .txtGsmPIN.Text = "1111"
                       .txtGsmPUK.Text = "22223333"
                       .txtGsmAPN.Text = "iot.apn.test"
                       .txtGsmServ_Direccion.Text = "127.0.0.1"
                       .nudGsmServ_Puerto.Value = 1883
                       .txtIdMQTT.Text = "coord-01"
                       .txtGsmServ_RutaMQTT.Text = "faros/linea1"
                       .cmbGsmAutenticarAPN.SelectedIndex = 2
                       .chkIotSSL.Checked = True
                       .rbtnIoT_Off.Checked = True
                   End With
                   With ModConstantes.fRadio
                       .txtRadioPIN.Text = "4242"
                       .cmbRadioPotencia.SelectedIndex = 2
                       .nudRadioIdRed.Value = 9
                       .cmbRadioExt1_Funcionalidad.SelectedIndex = 1
                       .cmbRadioExt1_Nombre.Text = "Boya 1"
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub SavedPanelsComeBackWhenTheFileIsOpened()
        ConPanelesRestaurados(
            Sub()
                RellenarPanelesValidos()
                Dim valido As Boolean
                Assert.Empty(Ui.MensajesDe(Sub() valido = CBool(Privado("RevisionPreviaDeDatos", True, ModConstantes.CTE_TAB.TODOS))))
                Assert.True(valido)
                Dim guardado = Recopilar()
                ' The control name of each saved line is the part before the first }#{. The names
                ' are kept in file order so they can be compared in sequence.
                Dim nombres = guardado.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Split({"}#{"}, StringSplitOptions.None)(0)).ToList()
                ' One line per input control of the groups; the version labels in ConfigPro are no input.
                Dim esperados = Ui.Run(Function() {"ConfigPro", "GPS", "Radio", "IOT"}.SelectMany(Function(g) ModControles.GetListaControles(g).Keys) _
                                           .Where(Function(n) Not TypeOf Ui.Main.Controls.Find(n, True)(0) Is Label).ToList())
                ' The saved names must equal the control lists of the four groups, in the same
                ' order, with any control that is a Label left out.
                Assert.Equal(esperados, nombres)
                Assert.Contains("txtGsmServ_Direccion}#{127.0.0.1" & vbCrLf, guardado)
                Assert.Contains("nudProAlarmaBateriaON}#{12.5" & vbCrLf, guardado)

                Ui.Run(Sub()
                           ' Resetting the controls and making four more edits leaves the panels
                           ' different from the saved text. This is checked on the next line, so
                           ' the open has something to restore.
                           ModControles.Inicializar_Controles()
                           ModConstantes.fIOT.txtGsmAPN.Text = "otro"
                           ModConstantes.fIOT.cmbGsmHardwardPeriferico.SelectedIndex = 1
                           ModConstantes.fIOT.chkIotSSL.Checked = False
                           ModConstantes.fConfiguracion.txtGsmPass.Text = ""
                       End Sub)
                Assert.NotEqual(guardado, Recopilar())
                ' The trailing CR LF is trimmed because Abrir adds its own. Opening must then show
                ' text 416 and nothing else.
                Assert.Equal({Ui.Texto(416)}, Abrir(guardado.TrimEnd()))
                ' This completes the round trip: collecting the panels after the open must give
                ' back exactly the saved text.
                Assert.Equal(guardado, Recopilar())
            End Sub)
    End Sub

    <Fact>
    Public Sub OpeningSkipsUnknownAndBrokenLinesAndLoadsTheRest()
        ConPanelesRestaurados(
            Sub()
                ' Of the four lines, two name known controls, one names no control and one has no
                ' separator. Only the two known ones may load, and the only box is 416.
                Dim mensajes = Abrir("txtInfoNombre}#{Faro Sur", "noExiste}#{5", "una linea rota", "txtRadioPIN}#{777")
                Assert.Equal({Ui.Texto(416)}, mensajes)
                Assert.Equal("Faro Sur", Ui.Run(Function() ModConstantes.fConfiguracion.txtInfoNombre.Text))
                Assert.Equal("777", Ui.Run(Function() ModConstantes.fRadio.txtRadioPIN.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub AComboIndexPastItsListSelectsTheFirstItemAndSaysSo()
        ConPanelesRestaurados(
            Sub()
                ' Index 2 is set first, so that falling back to index 0 shows up as a change.
                Ui.Run(Sub() ModConstantes.fRadio.cmbRadioPotencia.SelectedIndex = 2)
                ' Index 9 lies beyond the combo's items. The open shows a box starting with text
                ' 681, then the usual 416, and selects index 0.
                Dim mensajes = Abrir("cmbRadioPotencia}#{9")
                Assert.Equal(2, mensajes.Count)
                Assert.StartsWith(Ui.Texto(681), mensajes(0))
                Assert.Equal(Ui.Texto(416), mensajes(1))
                Assert.Equal(0, Ui.Run(Function() ModConstantes.fRadio.cmbRadioPotencia.SelectedIndex))
            End Sub)
    End Sub

    <Fact>
    Public Sub AFileWithNothingToLoadSays569()
        ' A single line with no separator loads nothing, so the open shows text 569 alone instead
        ' of 416.
        ConPanelesRestaurados(Sub() Assert.Equal({Ui.Texto(569)}, Abrir("nada que cargar")))
    End Sub

    <Fact>
    Public Sub SavingWithAnEmptyGsmPasswordSaysSoAndOpensNoDialog()
        ConPanelesRestaurados(
            Sub()
                RellenarPanelesValidos()
                Ui.Run(Sub() ModConstantes.fConfiguracion.txtGsmPass.Text = "")
                ' Should the dialog open all the same, it is cancelled, so the test fails instead of hanging.
                Dim guarda As New Timer With {.Interval = 3000}
                AddHandler guarda.Tick, Sub()
                                            ' The list is copied with ToList before any form is
                                            ' closed, because closing a form changes
                                            ' Application.OpenForms while it is being walked. Open
                                            ' frmMsgbox boxes are left alone.
                                            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not TypeOf x Is frmMsgbox).ToList()
                                                f.Close()
                                            Next
                                        End Sub
                Ui.Run(Sub() guarda.Start())
                ' The click runs the real save handler. With txtGsmPass empty it must stop at its
                ' check and show one box: text 662, then text 643, then (IOT).
                Dim mensajes = Ui.MensajesDe(Sub() Ui.Main.btnEscribirFichero.PerformClick())
                ' Disposing the timer stops it, so its tick cannot close forms during later tests.
                Ui.Run(Sub() guarda.Dispose())
                Assert.Equal({Ui.Texto(662) & ": " & Ui.Texto(643) & " (IOT)"}, mensajes)
            End Sub)
    End Sub

End Class
