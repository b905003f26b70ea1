' Gives the application's forms their translated text and tooltips, and works out a display scale
' factor. Cargar_Lista_Idiomas_General reads a language file into the shared mvarCadenaTraduccion
' array, one string per line, and pads it to at least 1001 entries. Cargar_idioma_Formularios and
' Lista_Cadenas then read that array by fixed index, so the file must be loaded before either
' runs. Cargar_ToolTips pairs the controls from Lista_Controles with the strings from
' Lista_Cadenas by position and attaches a bordered tooltip to each. GetEscala derives the screen
' scale from the user's applied DPI in the registry.
Imports Microsoft.Win32
Imports Syncfusion.WinForms.Controls
Imports System.IO


Module ModToolTip

#Region "Variables"
    Public mvarIdiomaActual As String
    ''' <summary>
    ''' Message-box button captions. These defaults stay in effect until Cargar_idioma_Formularios
    ''' overwrites them from translation entries 314, 304, 273 and 319.
    ''' </summary>
    Public mvarMsgBoxButton_OK As String = "OK"
    Public mvarMsgBoxButton_SI As String = "SI"
    Public mvarMsgBoxButton_NO As String = "NO"
    Public mvarMsgBoxButton_ACEPTAR As String = "ACEPTAR"

    ''' <summary>
    ''' Screen scale factor, where 1 means 100 percent. GetEscala computes such a value but does not
    ''' assign this field.
    ''' </summary>
    Public mvarEscalaDPI As Single = 1
#End Region

#Region "ToolTips"

    Public Sub Cargar_ToolTips()
        Try
            frmMain.SfToolTip1.ShadowVisible = False
            ' If either helper fails, it returns Nothing. The Count or Item access below then
            ' throws into the Catch, so no tooltips are set.
            Dim ListaControles As List(Of Control) = Lista_Controles()
            Dim ListaCadenas As List(Of String) = Lista_Cadenas()
            Dim toolInfo As ToolTipInfo
            Dim objToolTip As ToolTipItem
            ' Item x of the control list gets string x, so both lists must keep the same order and
            ' length. A string list shorter than the control list throws on Item, and the Catch
            ' logs it, which leaves the remaining controls without tooltips.
            For x As Integer = 0 To ListaControles.Count - 1
                objToolTip = New ToolTipItem
                objToolTip.Text = ListaCadenas.Item(x)
                toolInfo = New ToolTipInfo
                toolInfo.BorderColor = COLOR_TELSAREX_NARANJA
                toolInfo.BorderThickness = 2
                toolInfo.Items.Add(objToolTip)
                frmMain.SfToolTip1.SetToolTipInfo(ListaControles(x), toolInfo)
            Next
        Catch ex As Exception
            ' Errors are only written to the console. The application carries on with whatever
            ' tooltips were set before the failure.
            Console.WriteLine("Cargar_ToolTips: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the tooltip on one control with a new one styled like those from Cargar_ToolTips.
    ''' The earlier tooltip is removed before the new one is set. Any exception is swallowed without
    ''' logging.
    ''' </summary>
    Public Sub AddNewToolTip(ControlIn As Control, TextoIn As String)
        Try
            frmMain.SfToolTip1.RemoveToolTip(ControlIn)
            frmMain.SfToolTip1.ShadowVisible = False
            Dim toolInfo As ToolTipInfo
            Dim objToolTip As ToolTipItem
            objToolTip = New ToolTipItem
            objToolTip.Text = TextoIn
            toolInfo = New ToolTipInfo
            toolInfo.BorderColor = COLOR_TELSAREX_NARANJA
            toolInfo.BorderThickness = 2
            toolInfo.Items.Add(objToolTip)
            frmMain.SfToolTip1.SetToolTipInfo(ControlIn, toolInfo)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Controls that receive tooltips, in the same order as the strings in Lista_Cadenas.
    ''' Reordering one list without the other puts text on the wrong control.
    ''' </summary>
    Private Function Lista_Controles() As List(Of Control)
        Try
            Return New List(Of Control) From {frmMain.btnLeerFichero,
                                              frmMain.btnEscribirFichero,
                                              frmMain.btnLeerBaliza,
                                              frmMain.btnEscribirBaliza,
                                              frmMain.btnAyuda,
                                              fConfiguracion.picFotoOrtoOcasoMinutosOffset,
                                              fConfiguracion.picExisteNota,
                                              fConfiguracion.txtInfoNombre,
                                              fIOT.picIOT,
                                              fTelemandos.picTeleInfo}
        Catch ex As Exception
            Console.WriteLine("Lista_Controles: " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Tooltip texts, read by index from the loaded translation array, so
    ''' Cargar_Lista_Idiomas_General must run first. The last entry comes from
    ''' mvarCadenaAlarmasInformativa rather than from the array.
    ''' </summary>
    Private Function Lista_Cadenas() As List(Of String)
        Try
            Return New List(Of String) From {mvarCadenaTraduccion(373), ' 373 0 Tooltip: Botón Leer Fichero: Lee fichero de configuracion.
                                                  mvarCadenaTraduccion(374), ' 374 0 Tooltip: Botón Escribir Fichero: Actualiza la configuracion del dispositivo conectado, a partir del fichero de configuracion seleccionado.
                                                  mvarCadenaTraduccion(375), ' 375 0 Tooltip: Botón Leer Dispositivo: Lee configuracion del dispositivo conectado.
                                                  mvarCadenaTraduccion(376), ' 376 0 Tooltip: Botón Escribir Dispositivo: Actualiza la configuracion del dispositivo conectado. (luminaria, detector, mando)
                                                  mvarCadenaTraduccion(377), ' 377 0 Tooltip: Botón Ayuda: Muestra la guía de usuario.
                                                  mvarCadenaTraduccion(74),
                                                  mvarCadenaTraduccion(771),
                                                  mvarCadenaTraduccion(395).Replace(":", ":×÷£€¿¡"),
                                                  mvarCadenaTraduccion(843),
                                                  mvarCadenaAlarmasInformativa}
        Catch ex As Exception
            Console.WriteLine("Lista_Cadenas: " & ex.Message)
            Return Nothing
        End Try
    End Function
#End Region

#Region "Traduccion"
    Public Sub Cargar_Lista_Idiomas_General(RutaIn As String)
        Try

            ' Line n of the file, counting from zero, becomes translation index n. The file's line
            ' order is therefore the key behind every mvarCadenaTraduccion lookup.
            mvarCadenaTraduccion = File.ReadAllLines(RutaIn, System.Text.Encoding.UTF8)
            Dim nCadenas As Integer = mvarCadenaTraduccion.Length
            ' ReDim Preserve to upper bound 1000 gives 1001 entries, enough for every index used
            ' in this module (the highest is 954). Files with 1000 or more lines keep their own
            ' length. For example, an 850-line file gives nCadenas 850, and indices 850 to 1000
            ' become padding.
            If mvarCadenaTraduccion.Length < 1000 Then ReDim Preserve mvarCadenaTraduccion(1000)
            ' Slots added by ReDim start as Nothing, so this loop sets them to empty strings. When
            ' no padding happened, nCadenas equals Length and the loop runs zero times.
            For x As Integer = nCadenas To mvarCadenaTraduccion.Length - 1
                mvarCadenaTraduccion(x) = ""
            Next
        Catch ex As Exception
            ' If reading fails, the array keeps whatever it held before and is only padded here.
            ' The new slots then stay Nothing rather than empty strings.
            If mvarCadenaTraduccion.Length < 1000 Then ReDim Preserve mvarCadenaTraduccion(1000)
        End Try
    End Sub

    Public Sub Cargar_idioma_Formularios()
        ' With Resume Next, any assignment that throws is skipped and the rest still runs. An
        ' example is an index past the array's end.
        On Error Resume Next

        mvarMsgBoxButton_OK = mvarCadenaTraduccion(314)
        mvarMsgBoxButton_SI = mvarCadenaTraduccion(304)
        mvarMsgBoxButton_NO = mvarCadenaTraduccion(273)
        mvarMsgBoxButton_ACEPTAR = mvarCadenaTraduccion(319)

        With frmAcercaDe
            ' Label1 below gets fixed text instead of a translated entry, so it does not change
            ' with the language.
            .lblTitulo.Text = mvarCadenaTraduccion(0)
            .lnkCondicionesUso.Text = mvarCadenaTraduccion(1)
            .Label4.Text = mvarCadenaTraduccion(2)
            .lblVersionSw.Text = mvarCadenaTraduccion(3)
            .Label3.Text = mvarCadenaTraduccion(4)
            .Label2.Text = mvarCadenaTraduccion(5)
            .Label1.Text = "Coordinador"
        End With

        ' Several fConfiguracion controls are assigned more than once in this method: lblTitulo
        ' three times, and Label10, Label21 and Label22 twice each. The last assignment is the one
        ' that stays, so lblTitulo ends with entry 78 and Label22 with entry 124.
        With fConfiguracion
            .Label25.Text = mvarCadenaTraduccion(657)
            .Label34.Text = mvarCadenaTraduccion(295)
            .Label29.Text = mvarCadenaTraduccion(73)
            .Label32.Text = mvarCadenaTraduccion(570)

            .Label18.Text = mvarCadenaTraduccion(52)
            .Label17.Text = mvarCadenaTraduccion(51) 'Segundos

            .lblTitulo.Text = mvarCadenaTraduccion(102)
            .lblInfoVersion.Text = mvarCadenaTraduccion(120)
            .Label10.Text = mvarCadenaTraduccion(124)
            .Label22.Text = mvarCadenaTraduccion(135)

            .lblTitulo.Text = mvarCadenaTraduccion(30)
            .btnShowConsola.Text = mvarCadenaTraduccion(32)

            .Label12.Text = mvarCadenaTraduccion(135)
            .Label22.Text = mvarCadenaTraduccion(124)

            .Label27.Text = mvarCadenaTraduccion(20)
            .Label23.Text = mvarCadenaTraduccion(55)
            .Label24.Text = mvarCadenaTraduccion(56)
            .Label21.Text = mvarCadenaTraduccion(57)

            ' Units such as lux, seconds, mW and min are appended outside the translated text, so
            ' they appear the same in every language.
            .Label31.Text = mvarCadenaTraduccion(574) & " (lx)"
            .btnConfLeerNota.Text = mvarCadenaTraduccion(734)
            .lblConfNotaTitulo.Text = UCase(mvarCadenaTraduccion(734))

            .btnConfNotaInfo.Text = mvarCadenaTraduccion(734)
            .Label28.Text = mvarCadenaTraduccion(739)
            .Label30.Text = mvarCadenaTraduccion(740)
            .btnConfGrabarNota.Text = mvarCadenaTraduccion(736)
            .Label33.Text = mvarCadenaTraduccion(735)

            .Label15.Text = mvarCadenaTraduccion(48)
            .Label16.Text = mvarCadenaTraduccion(50)
        End With

        With fTelemandos
            .btnTelemandoBorrarMemoriaDispositivo.Text = mvarCadenaTraduccion(729)
            .btnTelemandoCrearRespaldo.Text = mvarCadenaTraduccion(731)
            .btnTelemandoRecuperarRespaldo.Text = mvarCadenaTraduccion(732)
        End With

        With fConfiguracion
            .lblTitulo.Text = mvarCadenaTraduccion(78)
            .Label8.Text = mvarCadenaTraduccion(79)
            .Label9.Text = mvarCadenaTraduccion(80)

            .Label1.Text = mvarCadenaTraduccion(81)
            .Label2.Text = mvarCadenaTraduccion(82)
            .Label3.Text = mvarCadenaTraduccion(83)
            .Label4.Text = mvarCadenaTraduccion(84)

            .RatingControlGPS.Text = mvarCadenaTraduccion(85)
            .Label5.Text = mvarCadenaTraduccion(87)
            .Label6.Text = mvarCadenaTraduccion(88)
            .chkGpsConZonaVerano.Text = mvarCadenaTraduccion(89)
            .Label10.Text = mvarCadenaTraduccion(90)

            .Label19.Text = mvarCadenaTraduccion(99)
            .Label20.Text = mvarCadenaTraduccion(100)
            .Label21.Text = mvarCadenaTraduccion(101)
            .Label13.Text = mvarCadenaTraduccion(643)
            .Label14.Text = mvarCadenaTraduccion(624)

            frmMsgbox.btnUno.Text = mvarCadenaTraduccion(167)
        End With

        With fTelemandos
            .lblTitulo.Text = mvarCadenaTraduccion(217)
            .btnTestLecturaParametros.Text = mvarCadenaTraduccion(218)
            .Label20.Text = mvarCadenaTraduccion(219)
            ' The colon is stripped from entry 155 before the lux unit is appended.
            .Label21.Text = mvarCadenaTraduccion(155).Replace(":", "") & " (lx)"
            .Label22.Text = mvarCadenaTraduccion(221)
            .Label23.Text = mvarCadenaTraduccion(222)

            ' Each reading box is placed 10 pixels past Label23's right edge. This runs after
            ' Label23 gets its translated text, so the boxes follow wherever the label now ends.
            .txtTestTensionBateria.Left = .Label23.Right + 10
            .txtTestCorrienteLeds.Left = .Label23.Right + 10
            .txtTestCorrientePanelSolar.Left = .Label23.Right + 10
            .txtTestCorrienteAcumuladaAh.Left = .Label23.Right + 10
            .txtTestTemperatura.Left = .Label23.Right + 10
            .txtTestFotocelulaLux.Left = .Label23.Right + 10
            .txtPWMAplicadoLeds.Left = .Label23.Right + 10


            .Label24.Text = mvarCadenaTraduccion(223)
            .Label13.Text = mvarCadenaTraduccion(224)
            .Label25.Text = mvarCadenaTraduccion(225)
            .Label26.Text = mvarCadenaTraduccion(226)

            .Label1.Text = "(" & mvarCadenaTraduccion(766) & ")"
            .lblTelePWMtest.Text = mvarCadenaTraduccion(236)

            .btnTeleTestOpticoPorcentaje.Text = mvarCadenaTraduccion(237)
            .btnTelemandoDesactivarEmergencia.Text = mvarCadenaTraduccion(238)
            .btnTelemandoActivarEmergencia.Text = mvarCadenaTraduccion(239)
            .btnTelemandoReset.Text = mvarCadenaTraduccion(240)
            .btnTeleTestOpticoConfig.Text = mvarCadenaTraduccion(241)
            .btnTelemandoFotocelula.Text = mvarCadenaTraduccion(242)
            .btnTelemandoForzarEncendido.Text = mvarCadenaTraduccion(243)
            .btnTelemandoForzarApagado.Text = mvarCadenaTraduccion(244)
            .btnTelemandoFechaMantenimiento.Text = mvarCadenaTraduccion(764)
            .btnEmparejar.Text = mvarCadenaTraduccion(815)

            ' The three buttons copy btnTelemandoForzarEncendido's width after all button texts
            ' are assigned, so the row shares one width.
            .btnTelemandoForzarApagado.Width = .btnTelemandoForzarEncendido.Width
            .btnTelemandoFotocelula.Width = .btnTelemandoForzarEncendido.Width
            .btnTelemandoReset.Width = .btnTelemandoForzarEncendido.Width


        End With

        ' fRadio and fIOT each reuse entries 596 to 598 for three label groups, with the seconds
        ' unit added to the first label of each group.
        With fRadio
            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label12.Text = mvarCadenaTraduccion(597)
            .Label2.Text = mvarCadenaTraduccion(598)

            .Label9.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label8.Text = mvarCadenaTraduccion(597)
            .Label6.Text = mvarCadenaTraduccion(598)

            .Label17.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label16.Text = mvarCadenaTraduccion(597)
            .Label11.Text = mvarCadenaTraduccion(598)

            .Label28.Text = mvarCadenaTraduccion(657)
            .Label43.Text = mvarCadenaTraduccion(657)
            .Label44.Text = mvarCadenaTraduccion(657)

            .Label19.Text = mvarCadenaTraduccion(603)
            .Label15.Text = mvarCadenaTraduccion(722)

            .Label1.Text = mvarCadenaTraduccion(713)
            .Label21.Text = mvarCadenaTraduccion(714) & " (mW)"
            .Label22.Text = mvarCadenaTraduccion(715) & " (min)"
            .Label23.Text = mvarCadenaTraduccion(717)

            .Label14.Text = mvarCadenaTraduccion(727)
            .Label18.Text = mvarCadenaTraduccion(728)

        End With

        With fIOT
            .Label13.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label14.Text = mvarCadenaTraduccion(597)
            .Label15.Text = mvarCadenaTraduccion(598)

            .Label16.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label17.Text = mvarCadenaTraduccion(597)
            .Label18.Text = mvarCadenaTraduccion(598)

            .Label19.Text = mvarCadenaTraduccion(596) & " (s)"
            .Label24.Text = mvarCadenaTraduccion(597)
            .Label25.Text = mvarCadenaTraduccion(598)

            .Label20.Text = mvarCadenaTraduccion(600)

            .Label22.Text = mvarCadenaTraduccion(645)
            .Label3.Text = mvarCadenaTraduccion(646)
            .Label4.Text = mvarCadenaTraduccion(647)
            .Label5.Text = mvarCadenaTraduccion(648)
            ' On this form, GPRS and GSM in entries 649 to 652 are swapped for APN and LTE, and
            ' hyphens in entry 650 become spaces.
            .Label6.Text = mvarCadenaTraduccion(649).Replace("GPRS", "APN")

            .Label8.Text = mvarCadenaTraduccion(650).Replace("GPRS", "APN").Replace("-", " ")
            .Label9.Text = mvarCadenaTraduccion(651).Replace("GSM", "LTE")
            .Label11.Text = mvarCadenaTraduccion(652).Replace("GSM", "LTE")
            .Label28.Text = mvarCadenaTraduccion(657)
            .Label43.Text = mvarCadenaTraduccion(657)
            .Label44.Text = mvarCadenaTraduccion(657)

            .Label1.Text = mvarCadenaTraduccion(835)
            .Label7.Text = mvarCadenaTraduccion(836)
            .Label10.Text = mvarCadenaTraduccion(837)
            .Label2.Text = mvarCadenaTraduccion(838)
            .Label27.Text = mvarCadenaTraduccion(839)
            .Label29.Text = mvarCadenaTraduccion(840)
            .Label30.Text = mvarCadenaTraduccion(841)
            .Label31.Text = mvarCadenaTraduccion(842)
            .rbtnIoT_Auto.Text = mvarCadenaTraduccion(847)
            .rbtnIoT_Off.Text = mvarCadenaTraduccion(845)
            .Label32.Text = mvarCadenaTraduccion(846) & ":"
        End With

        With fRemotas
            ' Entry 954 is the highest index read here and still falls within the 1001 padded
            ' entries.
            .btnLeerRemotasDelCoordinador.Text = mvarCadenaTraduccion(954)
        End With

    End Sub

#End Region

#Region "Escala"

    ''' <summary>
    ''' Returns the user's applied DPI divided by 96, the 100 percent baseline, so 144 gives 1.5 and
    ''' 120 gives 1.25. The Double quotient is narrowed to Single on return.
    ''' </summary>
    Public Function GetEscala() As Single
        Try
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop\WindowMetrics")
                ' A missing key or value gives 1, meaning no scaling. So does any exception, such
                ' as a value that CInt cannot convert.
                If key IsNot Nothing Then
                    Dim value As Object = key.GetValue("AppliedDPI")
                    If value IsNot Nothing Then
                        Return CInt(value) / 96.0
                    End If
                End If
            End Using
            Return 1
        Catch ex As Exception
            Return 1
        End Try
    End Function

#End Region

End Module
