' Handles the main window's buttons and title area: it switches which of five child forms is
' visible, moves, resizes and closes the window, saves and loads the configuration as a text file,
' and writes the configuration to the device. Each navigation click records its constant in
' mvarUltimoBotonPulsado, which VolverAlUltimo_FormularioSeleccionado later reads to replay that
' click. Closing reads the connection flags mvarConectadoxIP, mvarConectadoxGPRS and
' mvarConectadoxBT to decide which links to shut. Importing turns off
' mvarPermitirCambioDeColorControles and mvarModificandoUsuario while controls are filled from a
' file, and turns them back on after.
Imports System.Windows.Forms
Imports System.Drawing
Imports elnevo.ModConstantes
Imports elnevo.ModComun
Imports elnevo.ModControles
Imports elnevo.ModMsgBox
Imports elnevo.ModToolTip
Imports elnevo.ModComunicaciones

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only in BtnEscribirBaliza_Click, from nudTimeoutConexionGPRS read as minutes:
    ''' TimeSpan(0, m, 0) means hours, minutes, seconds, so a value of 5 gives 5 minutes.
    ''' </summary>
    Public mvartmsTimeoutGPRS As TimeSpan

    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    ''' <summary>
    ''' Declared as a Sub, so whatever the API call returns is discarded.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    ''' <summary>
    ''' Hides all five child forms first, so at most one is visible afterwards. It then sets the
    ''' panel's scroll area for the chosen one. Exceptions are swallowed with no message.
    ''' </summary>
    Private Sub OpenChildForm(ByVal formulario As Opciones_Controles)
        Try
            fConfiguracion.Visible = False
            fIOT.Visible = False
            fRadio.Visible = False
            fTelemandos.Visible = False
            fRemotas.Visible = False
            ' Default scroll size, kept only when formulario matches none of the cases below; in
            ' that case every child form stays hidden.
            pnlContenedorFormularios.AutoScrollMinSize = New Point(915, 627)
            Select Case formulario
                Case Opciones_Controles.Configuracion
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 570)
                    fConfiguracion.Visible = True
                Case Opciones_Controles.Com_4GIOT
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 560)
                    fIOT.Visible = True
                Case Opciones_Controles.Com_Radio
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 560)
                    fRadio.Visible = True
                Case Opciones_Controles.Remotas
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 560)
                    fRemotas.Visible = True
                Case Opciones_Controles.Telemandos
                    pnlContenedorFormularios.AutoScrollMinSize = New Point(890, 560)
                    fTelemandos.Visible = True
            End Select
            ' With display scaling above 1, the size of fIOT replaces whatever size the Select
            ' chose, whichever form is being shown.
            If mvarEscalaDPI > 1 Then
                pnlContenedorFormularios.AutoScrollMinSize = fIOT.Size
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hides every child form after DisableButton. Unlike OpenChildForm, it leaves
    ''' AutoScrollMinSize as it was.
    ''' </summary>
    Sub Reset_Panel_Controles()
        Try
            Call DisableButton()
            fTelemandos.Visible = False
            fConfiguracion.Visible = False
            fRadio.Visible = False
            fIOT.Visible = False
            fRemotas.Visible = False
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves the logo, the title label and both logo panels, so pressing on any of
    ''' them starts the same window move.
    ''' </summary>
    Private Sub lblTitulo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogoTELSAREXInv.MouseDown, lblMovimiento.MouseDown, pnlLogoApp2.MouseDown, pnlLogoApp.MouseDown
        ' Capture is released from the clicked control before the message is sent to the form's
        ' own Handle, not to the control.
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    ''' <summary>
    ''' All navigation handlers follow the same order. They store the button constant, then
    ''' highlight the sender through ActivateButton, then show the form. The constant is stored
    ''' first, so a later replay reopens this form even if a later step throws.
    ''' </summary>
    Private Sub btnConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracion.Click
        Try
            mvarUltimoBotonPulsado = CTE_BOTON_CONFIGURACION
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Configuracion)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Private Sub btnCom4GIOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCom4GIOT.Click
        Try
            mvarUltimoBotonPulsado = CTE_BOTON_COM_4GIOT
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Com_4GIOT)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Private Sub btnComRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComRadio.Click
        Try
            mvarUltimoBotonPulsado = CTE_BOTON_COM_RADIO
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Com_Radio)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    Private Sub btnRemotas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemotas.Click
        Try
            mvarUltimoBotonPulsado = CTE_BOTON_REMOTAS
            ActivateButton(sender)
            OpenChildForm(Opciones_Controles.Remotas)
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Maximized windows lose their border. Every other state, minimized included, gets a sizable
    ''' border back.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If
    End Sub
    ''' <summary>
    ''' Replays the click stored in mvarUltimoBotonPulsado. Remotas and Telemandos do nothing
    ''' here.
    ''' </summary>
    Private Sub VolverAlUltimo_FormularioSeleccionado()
        Try
            Select Case mvarUltimoBotonPulsado
                Case CTE_BOTON_CONFIGURACION
                    ' The real button is passed as sender so that ActivateButton highlights the
                    ' right one. e is Nothing, which these handlers never read. Any value of
                    ' mvarUltimoBotonPulsado not listed falls through and does nothing.
                    Call btnConfiguracion_Click(btnConfiguracion, Nothing)
                Case CTE_BOTON_COM_4GIOT
                    Call btnCom4GIOT_Click(btnCom4GIOT, Nothing)
                Case CTE_BOTON_COM_RADIO
                    Call btnComRadio_Click(btnComRadio, Nothing)
                Case CTE_BOTON_REMOTAS
                Case CTE_BOTON_TELEMANDOS
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both close buttons. Answering No to the open-port question cancels the whole close
    ''' and leaves every connection as it is. Otherwise the port and each flagged connection are
    ''' closed in turn before the form is disposed and the application exits.
    ''' </summary>
    Private Sub BtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar2.Click, btnCerrar.Click
        Try
            If comActivo.IsOpen Then
                If (MsgBoxOni(mvarCadenaTraduccion(413), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No) Then
                    Exit Sub
                Else
                    ' Only the question path closes comActivo; a port that is not open skips
                    ' straight to the other connections.
                    comActivo.Close()
                End If
            End If
            If mvarConectadoxIP Then
                Call CierreConexionIP()
            End If
            If mvarConectadoxGPRS Then
                Call CierreConexionGPRS()
            End If
            If mvarConectadoxBT Then
                Call RealizarReset_ModuloBluetooth()
            End If
            Dispose()
            Application.Exit()
            Exit Sub
        Catch ex As Exception
            ' Any exception during cleanup still disposes and exits, so a failing close never
            ' keeps the application running.
            Dispose()
            Application.Exit()
        End Try
    End Sub
    Private Sub btnMinimizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinimizar2.Click, btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub btnMaximizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaximizar2.Click, btnMaximizar.Click
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    ''' <summary>
    ''' Handles DoubleClick despite its name. It only reveals btnConsola, and nothing in this file
    ''' hides it again.
    ''' </summary>
    Private Sub picLogoTELSAREX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLogoTelsarex.DoubleClick
        Try
            btnConsola.Visible = True
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Validation of all tabs must pass before any dialog is shown. If the collected text is empty,
    ''' nothing is written and no message appears.
    ''' </summary>
    Private Sub BtnGuardarFichero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEscribirFichero.Click
        Try
            Dim Datos As String = ""

            If Not RevisionPreviaDeDatos(True, CTE_TAB.TODOS) Then Exit Sub
            Dim SaveFileDialog1 As New SaveFileDialog
            Dim fileName As String = ""
            ' The coordinator type is restricted to .coord files; every other type may save under
            ' any name.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_COORD Then
                SaveFileDialog1.Filter = "coord Files (*.coord)|*.coord"
            Else
                SaveFileDialog1.Filter = "all Files (*.*)|*.*"
            End If

            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                fileName = SaveFileDialog1.FileName
                Datos = RecopiarDatos_TodasTabs()
                Me.Cursor = Cursors.Default
                '---------------------- Quiere decir que hay datos que copiar al fichero----------------------
                If Datos <> "" Then
                    ' The False argument overwrites an existing file instead of appending to it.
                    My.Computer.FileSystem.WriteAllText(fileName, Datos, False)
                    MsgBoxOni(mvarCadenaTraduccion(414), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If

        Catch ex As Exception
            ' Any failure, including a write error, shows translated text 415 with the exception
            ' message appended.
            MsgBoxOni(mvarCadenaTraduccion(415) & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fills one string per section through RecopilarDatosForm_FILE, then joins them in a fixed
    ''' order that differs from the collection order. For example, ConfigPro text is always first
    ''' and IOT text always last. Any exception returns "", which makes the save silently write
    ''' nothing.
    ''' </summary>
    Private Function RecopiarDatos_TodasTabs() As String
        Try
            Dim DatosComunicacion As String = ""
            Dim DatosFotocelula As String = ""
            Dim InformacionGPS As String = ""
            Dim DatosIOT As String = ""
            Dim DatosRemotas As String = ""
            Dim DatosTelemandos As String = ""
            Dim DatosRadio As String = ""
            Dim DatosProgramacionRF_As_Slave As String = ""
            Dim DatosLuces_Acceso As String = ""
            Dim DatosConfiguracionProgramada As String = ""
            Dim DatosConsumoBaliza As String = ""

            Call RecopilarDatosForm_FILE("ConfigPro", DatosConfiguracionProgramada)
            Call RecopilarDatosForm_FILE("Comunicacion", DatosComunicacion)
            Call RecopilarDatosForm_FILE("Fotocelula", DatosFotocelula)
            Call RecopilarDatosForm_FILE("GPS", InformacionGPS)
            ' Receives the same InformacionGPS variable as the line before, so whatever both calls
            ' leave there lands between the Fotocelula and Radio text.
            Call RecopilarDatosForm_FILE("EstGPSp3", InformacionGPS)
            Call RecopilarDatosForm_FILE("Radio", DatosRadio)
            Call RecopilarDatosForm_FILE("IOT", DatosIOT)

            Me.Refresh()

            '---------------------- Quiere decir que hay datos que copiar al fichero----------------------
            RecopiarDatos_TodasTabs = DatosConfiguracionProgramada & DatosComunicacion & DatosFotocelula _
            & InformacionGPS & DatosRemotas & DatosTelemandos & DatosLuces_Acceso & DatosProgramacionRF_As_Slave _
            & DatosConsumoBaliza & DatosRadio & DatosIOT

        Catch ex As Exception
            RecopiarDatos_TodasTabs = ""
        End Try
    End Function
    ''' <summary>
    ''' Recursively returns every descendant of control, but not control itself. At each level the
    ''' grandchildren come before the children: a form holding panel P that holds button B yields B,
    ''' then P. The sequence is built lazily each time it is enumerated.
    ''' </summary>
    Function GetAll(control As Control) As IEnumerable(Of Control)
        Dim controls = control.Controls.Cast(Of Control)
        Return controls.SelectMany(Function(ctrl) GetAll(ctrl)).Concat(controls)
    End Function

    Private Sub BtnAbrirFichero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLeerFichero.Click
        Try
            Dim openFileDialog1 As New OpenFileDialog()
            openFileDialog1.InitialDirectory = "c:\\"
            ' Only the coordinator gets a filter. For the rest, the dialog opens without one.
            If mvarTipoBaliza = CTE_TIPO_BALIZA_COORD Then
                openFileDialog1.Filter = "telsarex files (*.coord)|*.coord|All files (*.*)|*.*"
            End If
            openFileDialog1.FilterIndex = 1
            ' Puts the process's current directory back after the dialog closes.
            openFileDialog1.RestoreDirectory = True
            Dim SelectedPath As String
            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                SelectedPath = openFileDialog1.FileName
                Call ImportarFichero(SelectedPath)
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Can be called from any thread. Off the UI thread it queues itself with BeginInvoke and
    ''' returns at once, so the caller does not wait for the import or its message. On the UI thread
    ''' it reads the file as UTF-8 and hands the text to Rellenar_Controles.
    ''' </summary>
    Sub ImportarFichero(ByVal RutaFichero As String)
        Try
            If InvokeRequired Then
                Dim d As New Delegate_ImportarFichero(AddressOf ImportarFichero)
                Me.BeginInvoke(d, New Object() {[RutaFichero]})
            Else
                Try
                    ' A missing file shows no message; the two flags are still set back to true
                    ' below.
                    If System.IO.File.Exists(RutaFichero) = True Then
                        ' Both flags stay false only while Rellenar_Controles runs. The normal
                        ' path and the inner Catch each restore them to true.
                        mvarPermitirCambioDeColorControles = False
                        mvarModificandoUsuario = False
                        If Rellenar_Controles(System.IO.File.ReadAllText(RutaFichero, System.Text.Encoding.UTF8), "") Then
                            MsgBoxOni(mvarCadenaTraduccion(416), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                        Else
                            MsgBoxOni(mvarCadenaTraduccion(569), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        End If
                    End If
                    mvarPermitirCambioDeColorControles = True
                    mvarModificandoUsuario = True
                Catch ex As Exception
                    mvarPermitirCambioDeColorControles = True
                    mvarModificandoUsuario = True
                    MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
                End Try
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub BtnEscribirBaliza_Click(sender As System.Object, e As System.EventArgs) Handles btnEscribirBaliza.Click
        Try
            ' The port text must contain one of four tags; the comparison is case-sensitive under
            ' the default Option Compare Binary. "COM3" passes, while a text with none of the tags
            ' shows message 417 and stops.
            If InStr(cmbPuertos.Text, "COM") = 0 And _
             InStr(cmbPuertos.Text, "GPRS") = 0 And _
             InStr(cmbPuertos.Text, "IP") = 0 And _
             InStr(cmbPuertos.Text, "MQTT") = 0 Then
                MsgBoxOni(mvarCadenaTraduccion(417), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                Exit Sub
            End If
            If InStr(cmbPuertos.Text, "GPRS") <> 0 Then
                ' The GPRS timeout is stored before the connection check, so it changes even when
                ' the write is refused for lack of a connection.
                mvartmsTimeoutGPRS = New System.TimeSpan(0, Convert.ToInt32(nudTimeoutConexionGPRS.Value), 0)
                If mvarConectadoxGPRS = False Then
                    MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                    Exit Sub
                End If
            End If

            If InStr(cmbPuertos.Text, "IP") <> 0 Then
                If mvarConectadoxIP = False Then
                    MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                    Exit Sub
                End If
            End If
            If InStr(cmbPuertos.Text, "MQTT") <> 0 Then
                If mvarConectadoxMQTT = False Then
                    MsgBoxOni(mvarCadenaTraduccion(684), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(685), Nothing)
                    Exit Sub
                End If
            End If

            ' Declining the confirmation resets the write indicator, buttons and cursor the same
            ' way a failed validation does below.
            If MsgBoxOni(mvarCadenaTraduccion(420), MsgBoxStyle.Question, MsgBoxStyle.YesNo, "", Nothing) = MsgBoxResult.No Then
                Call ActivarBaliza_Escritura(False)
                Call HabilitarBotones(True)
                Me.Cursor = Cursors.Default

                Exit Sub
            End If
            If Not RevisionPreviaDeDatos(False, CTE_TAB.TODOS) Then
                Call ActivarBaliza_Escritura(False)
                Call HabilitarBotones(True)
                Me.Cursor = Cursors.Default

                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' From here until the cleanup, the write indicator is on and the buttons are disabled
            ' so that no second action can start mid-send.
            Call ActivarBaliza_Escritura(True)
            Call HabilitarBotones(False)
            If EnviarConfiguracion_Baliza(SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, "") Then
                ' Moves the progress bar up by 100 and reports success only when
                ' EnviarConfiguracion_Baliza returns True.
                progBarMain.Value = progBarMain.Value + 100
                MsgBoxOni(mvarCadenaTraduccion(422), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            ' This cleanup runs whether the send succeeded or not. The port is always disconnected
            ' at the end of a write.
            Call Controles_ForeColor_Black()
            Call HabilitarBotones(True)
            Call ActivarBaliza_Escritura(False)
            Call DesconectarCom()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The error path restores the cursor, indicator and buttons and disconnects just like
            ' the normal path, but skips Controles_ForeColor_Black.
            Me.Cursor = Cursors.Default
            Call ActivarBaliza_Escritura(False)
            Call HabilitarBotones(True)
            MsgBoxOni(mvarCadenaTraduccion(423), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Call DesconectarCom()
        End Try
    End Sub

End Class
