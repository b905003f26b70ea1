' Checks that the connected device reports a compatible firmware and software version before the
' form works with it, and shows or hides the IoT SSL option to match. EnviarTrama_WHO sends a WHO
' frame and, if that fails, falls back to a status read. It then passes the reported versions to
' VersionValidaSoftware and VersionValidaFirmware and stores the result in mvarFirmwareBaliza.
' VisualizarControles_Telecontrol_IOT_SSL_SegunFirmware reads that stored value, so it must run
' after the WHO exchange. The other handlers only set flags or open the console form.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Enum Opciones_Controles
        Configuracion = 0
        Com_4GIOT = 1
        Com_Radio = 2
        Remotas = 3
        Telemandos = 4
    End Enum

    Public Function EnviarTrama_WHO() As Boolean
        Try
            Dim mvarVersionFirmware As String = ""
            ' Over MQTT no WHO exchange happens and the check passes. Once a firmware without WHO
            ' support has been accepted, mvarEsFwSinWho skips every later exchange.
            If mvarConectadoxMQTT Then Return True
            If Not VerificarConexionBluetooth() Then Return False
            If mvarEsFwSinWho Then Return True

            Dim VersionOk As Boolean = False
            Dim FirmwareOK As Boolean = True
            Dim mvarVersionBalizaBaja As String = "", MvarVersionBalizaAlta As String = "", mVersionFirmwareBaliza As String = ""
            Dim mBalizasOK As Boolean = False

            ' The wait cursor and disabled buttons are restored on both the normal path and the
            ' exception path; the early returns above leave them untouched.
            Me.Cursor = Cursors.WaitCursor
            HabilitarBotones(False)

            ' Cleared on each call so a type mismatch from an earlier device does not linger; only
            ' the COORD check below sets it again.
            mvarTipoDispositivoSegunTramaWho = ""

            Dim RecepcionBytes As Byte()
            Dim respuesta_w As String = ""
            RecepcionBytes = EnviarTrama_EsperarRespuesta(MontarTramaWho(), respuesta_w, 3100, 2)

            ''Para el FW 2.0 aviso previo: El Firmware está obsoleto
            If respuesta_w <> "Ok" Then
                Dim comando_det As New List(Of Byte())
                Dim trama_sol_write As Byte()
                Dim respuesta_sol As String = ""
                ' When WHO is not answered "Ok", the status part 1 read is used instead. A reply
                ' containing "DISPOSITIVO_" sends the same request once more. In an "Ok" reply,
                ' bytes 53–58 hold the low version string and bytes 59–64 the high one.
                trama_sol_write = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.ESTADO_PARTE_1, 0, 0)
                comando_det.Add(ArrayCopy(trama_sol_write))
                Dim recepcionBytes_det As Byte() = EnviarTrama_EsperarRespuesta(comando_det(0), respuesta_sol, 2000, 2)
                If InStr(respuesta_sol, "DISPOSITIVO_") > 0 Then
                    comando_det.Clear()
                    trama_sol_write = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.ESTADO_PARTE_1, 0, 0)
                    comando_det.Add(ArrayCopy(trama_sol_write))
                    recepcionBytes_det = EnviarTrama_EsperarRespuesta(comando_det(0), respuesta_sol, 2000, 2)
                End If
                If respuesta_sol = "Ok" Then
                    Try
                        mvarVersionBalizaBaja = BytesToString(recepcionBytes_det, 53, 6)
                        MvarVersionBalizaAlta = BytesToString(recepcionBytes_det, 59, 6)
                        mvarVersionFirmware = mvarVersionBalizaBaja
                    Catch ex As Exception
                    End Try
                End If
                ' The fallback outcome replaces the WHO outcome, so the common response check
                ' below judges whichever exchange was used last.
                respuesta_w = respuesta_sol
            End If

            'Respuesta de Who de la baliza Correcta
            If ProcesadoComun_RespuestaValorada(respuesta_w) Then
                If Not IsNothing(RecepcionBytes) Then
                    ' The WHO reply is ASCII text with NULs stripped and fields separated by
                    ' commas. Fields 1 to 4 are the type, hardware, firmware and minimum software.
                    ' Five or more fields are needed, otherwise VersionOk stays False and the
                    ' warning is shown.
                    Dim RespuestaReg() As String = Split(System.Text.Encoding.ASCII.GetString(RecepcionBytes).Replace(vbNullChar, ""), ",")
                    Dim TipoComId As String = "", Version_Hw As String = "", VersionFirmware As String = "", mVersionSoftwareMinimo As String = ""
                    If RespuestaReg.Length > 4 Then
                        TipoComId = RespuestaReg(1)
                        Version_Hw = RespuestaReg(2)
                        VersionFirmware = RespuestaReg(3)
                        mVersionSoftwareMinimo = RespuestaReg(4)

                        mvarVersionFirmware = VersionFirmware

                        '2.6 se añade la validación de que el tipo de dispositivo de la trama WHO sea COORD. Esto solo se hace cuándo el tipo seleccionado es BCR
                        If mvarTipoBaliza = CTE_TIPO_BALIZA_COORD And TipoComId <> "COORD" Then
                            mvarTipoDispositivoSegunTramaWho = TipoComId
                            FirmwareOK = False
                        End If
                        Dim VersionSwOK As Boolean = VersionValidaSoftware(mVersionSoftwareMinimo)
                        Dim EsFirmwareLimiteOk As Boolean = VersionValidaFirmware(VersionFirmware)
                        VersionOk = VersionSwOK And EsFirmwareLimiteOk
                        mVersionFirmwareBaliza = IIf(VersionFirmware = "", "", " [Fw=" & VersionFirmware & ", Hw=" & Version_Hw & ",minSw=" & mVersionSoftwareMinimo & "]")
                    End If
                Else
                    'Firmware <2.0 que no responde con trama WHO correcta
                    Dim strFirm As String = RevisarFw_Numeric(mvarVersionBalizaBaja)
                    If strFirm <> "" Then
                        If VersionValidaFirmware(strFirm) Then
                            VersionOk = True
                            mvarEsFwSinWho = True
                        End If
                    End If
                    mVersionFirmwareBaliza = IIf(mvarVersionBalizaBaja = "", "", " [Fw=" & mvarVersionBalizaBaja & ", Hw=" & MvarVersionBalizaAlta & "]")
                End If

                ' A type mismatch takes precedence: the function returns True with no version
                ' warning, and the caller is left to act on mvarTipoDispositivoSegunTramaWho.
                If Not FirmwareOK Then
                    mBalizasOK = True
                ElseIf Not VersionOk Then
                    ' Translated warning text with the "[Fw=…, Hw=…]" summary appended, when one
                    ' was built.
                    MsgBoxOni(mvarCadenaTraduccion(615) & mVersionFirmwareBaliza, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Me)
                    mBalizasOK = False
                Else
                    mBalizasOK = True
                End If

            End If
            mvarFirmwareBaliza = mvarVersionFirmware
            ' The "0.00" default keeps the value numeric, so the SSL visibility step below still
            ' runs when no version was read.
            If mvarFirmwareBaliza = "" Then mvarFirmwareBaliza = "0.00"
            VisualizarControles_Telecontrol_IOT_SSL_SegunFirmware()

            HabilitarBotones(True)
            ' The link is closed after every WHO check, whether it succeeds or throws.
            DesconectarCom()
            Me.Cursor = Cursors.Default
            Return mBalizasOK
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            HabilitarBotones(True)
            DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        End Try
    End Function

    Public Sub VisualizarControles_Telecontrol_IOT_SSL_SegunFirmware()
        Try
            ' A value with more than one dot, such as "2.8.1", is not numeric, so the checkbox is
            ' left as it was.
            If Not IsNumeric(mvarFirmwareBaliza) Then Exit Sub

            If mvarTipoBaliza = CTE_TIPO_BALIZA_COORD Then 'COORDINADORES
                ' Major and minor are compared as whole numbers, so "2.10" is above 2.9.
                ' "0.00" always hides and unchecks SSL.
                Dim VersionFw As String() = Split(mvarFirmwareBaliza & ".0", ".")
                If IsNumeric(mvarFirmwareBaliza) AndAlso (Val(VersionFw(0)) < 2 OrElse (Val(VersionFw(0)) = 2 AndAlso Val(VersionFw(1)) < 9)) Then
                    fIOT.chkIotSSL.Checked = False
                    fIOT.chkIotSSL.Visible = False
                Else
                    ' Here the checkbox is only shown; its checked state is kept from before.
                    fIOT.chkIotSSL.Visible = True
                End If
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    Public Delegate Sub Delegado_EscribirLogBT(ByVal TextoIn As String)
    Public Delegate Sub Delegado_EscribirLogBT_Panel(ByVal TextoIn As String)
    Public Delegate Sub Delegado_EscribirReintentos(ByVal TextoIn As String)
    Public Delegate Sub Delegado_InicializarBotonBT()
    Public Delegate Sub Delegado_MostrarTextoConsola_v2(ByVal texto As String)
    Delegate Sub Delegate_CerrarConexion()
    Delegate Sub Delegate_CerrarConexion_ConexionIP()
    Delegate Sub Delegate_ConexionConIP()
    Delegate Sub Delegate_ConexionConPasarelaGPRS()
    Delegate Sub Delegate_ImportarFichero(ByVal RutaFichero As String)


    ''' <summary>
    ''' Returns False when this program's own version (CTE_VERSION) is below the minimum software
    ''' version SwIn reported by the device. An empty SwIn passes. A one-field SwIn is not padded,
    ''' so it skips the comparison and passes. Any conversion error returns False. Example: program
    ''' 1.5 against minimum "1.6" gives SwB=1, SwM=5 &lt; 6, so False.
    ''' </summary>
    Private Function VersionValidaSoftware(ByVal SwIn As String) As Boolean
        Try
            Dim VersionBase As String() = Split(Trim(RevisarFw_Numeric(CTE_VERSION)), ".")
            ' CTE_VERSION must have at least two fields, or the index throws and the result is
            ' False.
            Dim SwB As Integer = VersionBase(0), SwM As Integer = VersionBase(1)
            Dim SwmB As Integer = 0, SwM2 As Integer = 0
            If VersionBase.Length > 2 Then If IsNumeric(VersionBase(2)) Then SwmB = VersionBase(2)
            If VersionBase.Length > 3 Then If IsNumeric(VersionBase(3)) Then SwM2 = VersionBase(3)

            If Trim(SwIn) <> "" Then
                Dim VersionTest As String() = Split(SwIn, ".")
                ' Missing trailing fields are padded with 0, so "1.6" compares as 1.6.0.0.
                If VersionTest.Length = 2 Then  'Dos campos dada de alta cualquier tercer campo es mayor
                    ReDim Preserve VersionTest(3)
                    VersionTest(2) = 0
                    VersionTest(3) = 0
                ElseIf VersionTest.Length = 3 Then  '3 campos cualquier cuarto campo es mayor
                    ReDim Preserve VersionTest(3)
                    VersionTest(3) = 0
                End If
                If VersionTest.Length >= 3 Then
                    ' Comparison runs field by field from the most significant. Each test returns
                    ' False on the first lower field while all earlier fields are equal; an equal
                    ' or higher version falls through to True.
                    If SwB < VersionTest(0) Then Return False
                    If SwB = VersionTest(0) And SwM < VersionTest(1) Then Return False
                    If SwB = VersionTest(0) And SwM = VersionTest(1) And SwmB < VersionTest(2) Then Return False
                    If SwB = VersionTest(0) And SwM = VersionTest(1) And SwmB = VersionTest(2) And SwM2 < VersionTest(3) Then Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False when FwIn is below CTE_FIRMWARE_MINIMO_VALIDO_COORD; missing or non-numeric
    ''' trailing fields of FwIn count as 0. Example: minimum "2.5" and firmware "2.4.9" give FwB=2,
    ''' FwM=4 &lt; 5, so False; firmware "3" passes at the first field.
    ''' </summary>
    Private Function VersionValidaFirmware(ByVal FwIn As String) As Boolean
        Try
            Dim mFirmwareMinimoCoord As String = CTE_FIRMWARE_MINIMO_VALIDO_COORD
            Dim VersionBase As String() = Split(Trim(RevisarFw_Numeric(FwIn)), ".")
            Dim FwB As Integer = VersionBase(0), FwM As Integer = 0, FwmB As Integer = 0, Fwm2 As Integer = 0
            If VersionBase.Length > 1 Then If IsNumeric(VersionBase(1)) Then FwM = VersionBase(1)
            If VersionBase.Length > 2 Then If IsNumeric(VersionBase(2)) Then FwmB = VersionBase(2)
            If VersionBase.Length > 3 Then If IsNumeric(VersionBase(3)) Then Fwm2 = VersionBase(3)

            If Trim(mFirmwareMinimoCoord) <> "" Then
                Dim VersionTest As String() = Split(mFirmwareMinimoCoord, ".")
                ' Here a one-field minimum is padded too, unlike in VersionValidaSoftware, so "2"
                ' compares as 2.0.0.0.
                If VersionTest.Length = 1 Then  '1 campo cualquier 2.... es mayor
                    ReDim Preserve VersionTest(3)
                    VersionTest(1) = 0
                    VersionTest(2) = 0
                    VersionTest(3) = 0
                ElseIf VersionTest.Length = 2 Then  'Dos campos cualquier tercer campo es mayor
                    ReDim Preserve VersionTest(3)
                    VersionTest(2) = 0
                    VersionTest(3) = 0
                ElseIf VersionTest.Length = 3 Then  '3 campos cualquier cuarto campo es mayor
                    ReDim Preserve VersionTest(3)
                    VersionTest(3) = 0
                End If
                If VersionTest.Length >= 3 Then
                    If FwB < VersionTest(0) Then Return False
                    If FwB = VersionTest(0) And FwM < VersionTest(1) Then Return False
                    If FwB = VersionTest(0) And FwM = VersionTest(1) And FwmB < VersionTest(2) Then Return False
                    If FwB = VersionTest(0) And FwM = VersionTest(1) And FwmB = VersionTest(2) And Fwm2 < VersionTest(3) Then Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub LblOtrosDispositivos_Click(sender As Object, e As EventArgs) Handles lblOtrosDispositivos.Click
        ' This only raises the stop flag; nothing in this handler halts any running work itself.
        mvarDetenerManualmente_BusquedaOtrosDispositivos = True
    End Sub

#Region "Programar Buttons"

    Private Sub BtnConsola_Click(sender As Object, e As EventArgs) Handles btnConsola.Click
        Try
            ' Forms are matched by Name, so when the console is already open this returns without
            ' showing or focusing it again.
            For Each Form_i As Form In My.Application.OpenForms
                If Form_i.Name = "frmConsola" Then
                    Exit Sub
                End If
            Next
            ' The flag is set before Show so the console sees it from the start; any exception
            ' here is silently ignored.
            mvarMostrarInfoConsolaBT = True
            frmConsola.Show()
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
