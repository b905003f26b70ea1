' Startup and loading logic for the main window: the Load handler sets translated texts, styles
' the menu buttons, opens the configuration panel, applies the saved communication method, shows
' the form and finally checks for updates. Cargar_Baliza_360 embeds five child forms as
' borderless, docked, hidden children of one container panel and stacks the connection panels in
' pnlMenu on top of each other. Language handling picks a .lng file from settings or from the lng
' folder, fills cmbIdiomas and loads the file into memory, and the combo's change handler repeats
' that load. ActivateButton and DisableButton keep exactly one highlighted menu button, tracked in
' currentBtn. Nearly every method has an empty Catch, so an error ends it silently part-way
' through.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Threading
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.WinForms.ListView.Enums

Partial Public Class frmMain : Inherits Form

    ''' <summary>
    ''' Sets the response header text and panel colour, then shows the device-specific controls.
    ''' When asked, it opens the configuration panel by calling its click handler directly with
    ''' Nothing as the event args, and only then initialises fConfiguracion.
    ''' </summary>
    Sub Cargar_Parametros_Segun_TipoBaliza(Optional ByVal InicializarFrmConfiguracion As Boolean = False)
        Try
            '--- Cargar cadena de alarmas (grafica)
            mvarCabeceraTramaRespuesta = "#CRD"
            pnlB360.BackColor = Color.FromArgb(236, 173, 29)

            '--- Mostrar los controles adecuados segun tipo de baliza
            MostrarControles_SegunTipoBaliza()

            '--- VENTANA "FRAME_CONFIGURACION"
            If InicializarFrmConfiguracion = True Then
                '--- Mostramos el formulario transparente y cargamos sus parámetros iniciales
                btnConfiguracion_Click(btnConfiguracion, Nothing)
                fConfiguracion.Inicializar_Formulario()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The three labels and three test text boxes are made visible on every call, with no
    ''' condition. The alarm tooltip is built from translation entry 318 plus a colon, followed by
    ''' ten entries, one per line, in the listed order (not ascending). The text is kept in
    ''' mvarCadenaAlarmasInformativa as well as attached to picTeleInfo.
    ''' </summary>
    Private Sub MostrarControles_SegunTipoBaliza()
        Try
            '... DATOS TESTEO

            fTelemandos.Label13.Visible = True
            fTelemandos.Label23.Visible = True
            fTelemandos.Label24.Visible = True

            fTelemandos.txtTestCorrientePanelSolar.Visible = True
            fTelemandos.txtTestCorrienteAcumuladaAh.Visible = True
            fTelemandos.txtTestTemperatura.Visible = True

            '... TOOLTIPS INFORMATIVOS

            '... Cadena alarmas
            mvarCadenaAlarmasInformativa = mvarCadenaTraduccion(318) + ": " & vbNewLine &
                mvarCadenaTraduccion(227) & vbNewLine &
                mvarCadenaTraduccion(228) & vbNewLine &
                mvarCadenaTraduccion(232) & vbNewLine &
                mvarCadenaTraduccion(231) & vbNewLine &
                mvarCadenaTraduccion(229) & vbNewLine &
                mvarCadenaTraduccion(233) & vbNewLine &
                mvarCadenaTraduccion(230) & vbNewLine &
                mvarCadenaTraduccion(572) & vbNewLine &
                mvarCadenaTraduccion(573) & vbNewLine &
                mvarCadenaTraduccion(574)
            AddNewToolTip(fTelemandos.picTeleInfo, mvarCadenaAlarmasInformativa)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The Bluetooth checkbox is hidden first and becomes visible again only in the Bluetooth
    ''' branch, or in the serial branch when the port combo text contains "COM". The GPRS, MQTT and
    ''' IP branches choose the combo entry by its text, and Radio only ticks chkMainRadio. Any other
    ''' value of mvarTipoComunicacion changes nothing except hiding the checkbox.
    ''' </summary>
    Private Sub SeleccionarMetodoDeComunicacion()
        Try
            '... Visibilidad boton conectar bluetooth
            chkMainBluetooth.Visible = False

            '... Seleccionar tipo de comunicacion
            If mvarTipoComunicacion = enumTipoComunicacion.CONEXION_GPRS Then
                cmbPuertos.SelectedItem = "GPRS"
                cmbPuertos.Refresh()

            ElseIf mvarTipoComunicacion = enumTipoComunicacion.CONEXION_MQTT Then
                cmbPuertos.SelectedItem = "MQTT"
                cmbPuertos.Refresh()

            ElseIf mvarTipoComunicacion = enumTipoComunicacion.CONEXION_IP Then
                cmbPuertos.SelectedItem = "IP"
                cmbPuertos.Refresh()

            ElseIf mvarTipoComunicacion = enumTipoComunicacion.CONEXION_RADIO Then
                chkMainRadio.Checked = True

            ElseIf mvarTipoComunicacion = enumTipoComunicacion.CONEXION_BLUETOOTH Then
                chkMainBluetooth.Visible = True
                chkMainBluetooth.Checked = True
                ' The form is made visible before ConexionBluetooth(1, True) starts the Bluetooth
                ' connection.
                Me.Show()
                ConexionBluetooth(1, True)

            ElseIf mvarTipoComunicacion = enumTipoComunicacion.CONEXION_SERIE Then
                '--- Cargar COMs
                If InStr(cmbPuertos.Text, "COM") > 0 Then
                    chkMainBluetooth.Visible = True
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' All three ByRef outputs are cleared first, so a caller gets empty strings whenever the
    ''' folder or file is not found or a value is absent. The Catch clears them again, so a failure
    ''' part-way never returns a partial result.
    ''' </summary>
    Private Sub ExtraerConfiguracionMF07(ByRef mIdioma As String, ByRef mPuerto As String, ByRef mTipoUsuario As String)
        Try
            Dim lastWriteTime As DateTime

            Dim mContenido As String

            mIdioma = ""
            mPuerto = ""
            mTipoUsuario = ""

            '--- Extraer fichero de configuracion
            Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\TELSAREX"
            Dim fichero As String

            Dim pathEncontrado As String = ""

            '--- Path más reciente
            For Each fichero In My.Computer.FileSystem.GetDirectories(path).OrderBy(Function(d) New DirectoryInfo(d).CreationTime).ToArray.Reverse

                If InStr(fichero, "smartcomMF07.exe_Url") > 0 Then
                    pathEncontrado = fichero
                    lastWriteTime = Directory.GetLastWriteTime(fichero)
                    Exit For
                End If
            Next

            '--- Fichero "user.config"
            fichero = pathEncontrado & "\1.0.0.0\user.config"
            If File.Exists(fichero) Then
                Dim objReader As New StreamReader(fichero)
                mContenido = objReader.ReadToEnd
                objReader.Close()

                '--- Idioma
                If InStr(mContenido, "Idioma") > 0 Then
                    ' Takes the text after the first "Idioma", splits it on ">" and keeps piece 2
                    ' up to the next "<". For example, `" serializeAs="String">` newline
                    ' `<value>ES</value>` gives pieces `" serializeAs="String"`, `<value`,
                    ' `ES</value`, so the result is "ES". Puerto and TipoUsuario below use the
                    ' same scheme.
                    Dim splitIdioma() As String = Split(Split(mContenido, "Idioma")(1), ">")
                    If splitIdioma.Length >= 2 Then
                        mIdioma = Split(splitIdioma(2), "<")(0)
                    End If
                End If

                '--- Puerto
                If InStr(mContenido, "PuertoCOM") > 0 Then
                    Dim splitPuerto() As String = Split(Split(mContenido, "PuertoCOM")(1), ">")
                    If splitPuerto.Length >= 2 Then
                        mPuerto = Split(splitPuerto(2), "<")(0)
                    End If
                End If

                '--- Tipo Usuario
                If InStr(mContenido, "TipoUsuario") > 0 Then
                    Dim splitUsuario() As String = Split(Split(mContenido, "TipoUsuario")(1), ">")
                    If splitUsuario.Length >= 2 Then
                        mTipoUsuario = Split(splitUsuario(2), "<")(0)
                    End If
                End If

            End If

        Catch ex As Exception
            mIdioma = ""
            mPuerto = ""
            mTipoUsuario = ""
        End Try
    End Sub

    ''' <summary>
    ''' Resets the panel, then configures each child form, adds it to the container and initialises
    ''' it, in that order. WinForms does not allow a top-level form to be added to a Controls
    ''' collection, so Configurar_Formulario must run before Controls.Add. Errors are written to the
    ''' console with a "Main_New [1]" prefix rather than shown to the user.
    ''' </summary>
    Private Sub Cargar_Baliza_360()

        Try
            '--- Inicializar 
            Reset_Panel_Controles()

            '--- Configurar formularios
            Configurar_Formulario(fRadio)
            Configurar_Formulario(fTelemandos)
            Configurar_Formulario(fConfiguracion)
            Configurar_Formulario(fIOT)
            Configurar_Formulario(fRemotas)

            '--- Agregar a los contenedores
            pnlContenedorFormularios.Controls.Add(fRadio)
            pnlContenedorFormularios.Controls.Add(fTelemandos)
            pnlContenedorFormularios.Controls.Add(fConfiguracion)
            pnlContenedorFormularios.Controls.Add(fIOT)
            pnlContenedorFormularios.Controls.Add(fRemotas)

            '--- Inicializar los formularios y mostrar los controles adecuados para cada baliza
            fRadio.Inicializar_Formulario()
            fTelemandos.Inicializar_Formulario()
            fConfiguracion.Inicializar_Formulario()
            fIOT.Inicializar_Formulario()
            fRemotas.Inicializar_Formulario()

            '... Ocultar el panel flotante del Iridio
            fRadio.gboxIridiumPro.Visible = False
            ' The Iridium group is hidden, and the radio info group takes the width of the radio
            ' config group with a fixed height of 119.
            fRadio.gboxRadioInfo.Size = New Point(fRadio.gboxRadioConfig.Width, 119)

            '--- Agregar los botones del menu para cada tipo de baliza
            pnlRADIO.Parent = pnlMenu
            pnlRADIO.Top = pnlGPRS.Top
            pnlRADIO.Left = pnlGPRS.Left
            pnlRADIO.BorderStyle = BorderStyle.None

            pnlIP.Parent = pnlMenu
            pnlIP.Top = pnlGPRS.Top
            pnlIP.Left = pnlGPRS.Left

            pnlMQTT.Parent = pnlMenu
            pnlMQTT.Top = pnlGPRS.Top
            pnlMQTT.Left = pnlGPRS.Left

            pnlBT.Parent = pnlMenu
            pnlBT.Top = pnlGPRS.Top
            pnlBT.Left = pnlGPRS.Left

            '--- Configurar botones de Telemando
            DarFormato_BordeBotones(btnConectarPasarelaGPRS)
            DarFormato_BordeBotones(btnConIpConectar)
            DarFormato_BordeBotones(btnBTConectarMain)
            DarFormato_BordeBotones(btnConMQTTConectar)

        Catch ex As Exception
            Console.WriteLine("Main_New [1]: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' TopLevel = False lets the form live inside a panel. Dock Fill and no border make it fill
    ''' that panel, and Visible = False leaves the choice of which form to show to the caller.
    ''' </summary>
    Private Sub Configurar_Formulario(ByVal FormIn As Form)
        Try
            '--- SUBFORMS
            FormIn.TopLevel = False
            FormIn.TopMost = False
            FormIn.Dock = DockStyle.Fill
            FormIn.FormBorderStyle = FormBorderStyle.None
            FormIn.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Normalises the saved port and selects it if the combo's list contains it. "COM7" and "7"
    ''' both become "COM7", while a non-numeric value such as "BT" leaves the selection unchanged.
    ''' </summary>
    Sub LeerConfiguracion_Puerto()
        Try

            Dim mPuerto As String = MySettings.PuertoCOM
            Dim mIndex As Integer
            '----------------------------------------------------------------------------------------
            mPuerto = mPuerto.Replace("COM", "")
            If IsNumeric(mPuerto) Then
                mPuerto = "COM" & mPuerto
                '--- Seleccionar Puerto COM
                Dim listadoPuertosEnlazados As New List(Of String)
                ' DataSource is assumed to be a List(Of String). Any other type fails the
                ' assignment, and the Catch ends the method with no selection made.
                listadoPuertosEnlazados = cmbPuertos.DataSource
                mIndex = listadoPuertosEnlazados.IndexOf(mPuerto)
                If mIndex > -1 Then
                    cmbPuertos.SelectedIndex = mIndex
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Disconnects the GPRS socket client and drops the reference before disposing the main form.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            '--- Desconectar cliente socket de baliza
            ClienteGPRS.Desconectar()
            ClienteGPRS = Nothing

            '--- Cerrar aplicacion completa
            Me.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: texts and styles are set before the configuration panel and communication
    ''' method are applied, and the form is shown before the MQTT strings are built. The update
    ''' check comes last because it may open a modal download dialog. Any exception is shown in a
    ''' critical message box.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            '--- Inicializar textos e idioma de los formularios
            Inicializar_Textos_Formulario()

            '--- Iniciar cambios visuales
            Formatear_Botones_Menu()

            '--- Carga de todos los tooltips
            Cargar_ToolTips()

            Console.WriteLine("INICIO")

            '--- Panel de configuracion
            btnConfiguracion_Click(btnConfiguracion, Nothing)
            SeleccionarMetodoDeComunicacion()
            DarFormato_BordeBotones(btnConsola)

            '--- Mostrar Form
            Me.Show()

            MontarCadenasMQTT()

            ' An imported file path from the selection form is handed to ImportarFichero on a
            ' separate thread, off the UI thread. The field is then cleared so that a later Load
            ' does not import the same file again.
            If mvarRutaFicheroImportadoDesdeFrmSeleccion <> "" Then
                Dim tImportarFichero = New Thread(AddressOf ImportarFichero)
                tImportarFichero.Start(mvarRutaFicheroImportadoDesdeFrmSeleccion)
                mvarRutaFicheroImportadoDesdeFrmSeleccion = ""
            End If

            '--- Comprueba si hay actualizacion disponible
            Comprobar_Actualizaciones()

        Catch ex As Exception
            MsgBoxOni("Load Error Main: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the ActualizacionAuto setting is True. BuscarActualizaciones compares the
    ''' remote log with CTE_VERSION. "VERSION_ACTUALIZADA_OK" and "ERROR_CHANGELOG" mean no
    ''' download; any other result is taken as a file name, appended to the same folder URL and
    ''' opened modally in frmDownload.
    ''' </summary>
    Sub Comprobar_Actualizaciones()
        Try

            If MySettings.ActualizacionAuto = True Then
                Dim carpeta As String = "https://updates.example/COORD/ESTABLE/"
                Dim cResultado As String = BuscarActualizaciones(carpeta & "smartcom_coord.log", CTE_VERSION, True)
                If cResultado <> "VERSION_ACTUALIZADA_OK" AndAlso cResultado <> "ERROR_CHANGELOG" Then
                    '--- Mostrar el formulario de descarga
                    frmDownload.URL_DESCARGA = carpeta & cResultado
                    frmDownload.ShowDialog()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Sub Inicializar_Textos_Formulario()
        ' On Error Resume Next makes each assignment independent, so a missing translation index
        ' or control skips only that one line.
        On Error Resume Next


        '--- MAIN 
        lnkVersionSw.Text = mvarCadenaTraduccion(260) & " " & CTE_VERSION

        lnkPuertos.Text = mvarCadenaTraduccion(139)

        lblTitulo.Text = mvarCadenaTraduccion(140)

        progBarMain.Text = mvarCadenaTraduccion(143)

        mnuContextual.Text = mvarCadenaTraduccion(163)
        mnuOpcion1.Text = mvarCadenaTraduccion(164)
        ToolStripMenuItem1.Text = mvarCadenaTraduccion(165)

        lblIPpublica.Text = mvarCadenaTraduccion(696)

        lblEstadoConexion.Text = mvarCadenaTraduccion(697) & ": " & mvarCadenaTraduccion(698)
        Label10.Text = mvarCadenaTraduccion(700)
        Label11.Text = mvarCadenaTraduccion(701)
        btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(702)

        lblIpEstadoConexion.Text = mvarCadenaTraduccion(697) & ": " & mvarCadenaTraduccion(698)
        Label17.Text = mvarCadenaTraduccion(700)
        ' The connect buttons reuse translation 702 and swap "GPRS" for the transport name. This
        ' only changes the text when the translated string contains "GPRS".
        btnConIpConectar.Text = mvarCadenaTraduccion(702).Replace("GPRS", "IP")

        lblMQTTEstadoConexion.Text = mvarCadenaTraduccion(697) & ": " & mvarCadenaTraduccion(698)
        Label18.Text = mvarCadenaTraduccion(700)
        btnConMQTTConectar.Text = mvarCadenaTraduccion(702).Replace("GPRS", "MQTT")

        DarFormato_BordeBotones(btnMQTTGuardar)
        btnMQTTGuardar.Text = mvarCadenaTraduccion(869)
        Label19.Text = mvarCadenaTraduccion(876)
        Label22.Text = mvarCadenaTraduccion(836)
        Label21.Text = mvarCadenaTraduccion(837)
        ' Label18 was already set from entry 700 above; this later assignment from 838 is the text
        ' that remains.
        Label18.Text = mvarCadenaTraduccion(838)
        Label27.Text = mvarCadenaTraduccion(839)
        txtLogBT.Text = ""

        warningIP.Text = mvarCadenaTraduccion(702).Replace("GPRS", "IP") & ": " & mvarCadenaTraduccion(854)

        DarFormato_BordeBotones(btnBTCancelar)
        DarFormato_BordeBotones(btnBTConectar)
        DarFormato_BordeBotones(btnBTRefrescar)
        DarFormato_BordeBotones(btnBTConectarMain)
        lblTituloGrid.Text = mvarCadenaTraduccion(631)
        lblBTEstadoConexion.Text = mvarCadenaTraduccion(697) & ": " & mvarCadenaTraduccion(698)
        btnBTConectarMain.Text = mvarCadenaTraduccion(702).Replace("GPRS", "BLUETOOTH")

        btnBTRefrescar.Text = mvarCadenaTraduccion(633)
        btnBTConectar.Text = mvarCadenaTraduccion(634)
        btnBTCancelar.Text = mvarCadenaTraduccion(178)

        dgvDispBT.Columns("cProducto").HeaderText = mvarCadenaTraduccion(628)
        dgvDispBT.Columns("cMAC").HeaderText = "MAC"
        dgvDispBT.Columns("cInfo").HeaderText = "dbm"

        btnRemotas.Text = mvarCadenaTraduccion(953)

        ' Gives the grid equal margins on both sides. For example, Left 10 and Width 400 give a
        ' panel width of 420.
        pnlGridBluetooth.Width = (dgvDispBT.Left * 2) + dgvDispBT.Width

        '--- Si no hay puertos COM
        If InStr(cmbPuertos.Text, "COM") = 0 Then
            cmbPuertos.Text = mvarCadenaTraduccion(142)
        End If

        '--- MAIN  - TODOS LOS TIPOS  
        Label13.Text = mvarCadenaTraduccion(721) & " (s)"
        Label12.Text = mvarCadenaTraduccion(713)
        lblMainbRadioEsperando.Text = " " & mvarCadenaTraduccion(181)

        Label14.Text = mvarCadenaTraduccion(720)
        lblOtrosDispositivos.Text = mvarCadenaTraduccion(747)
        cmbIdiomas.Font = New Font("Roboto", 9.75, FontStyle.Regular)
        cmbPuertos.Font = New Font("Roboto", 9.75, FontStyle.Regular)

        AddNewToolTip(picMainMQTTInfo, mvarCadenaTraduccion(873))
    End Sub

    ''' <summary>
    ''' Returns True only when a language file exists and has been loaded. On every False path, and
    ''' on any exception, the Idioma setting is cleared and saved.
    ''' </summary>
    Function Cargar_Seleccion_Idiomas() As Boolean
        Dim cRet As Boolean
        Try
            Dim lista2 As ReadOnlyCollection(Of String)
            Dim idiomaFile As String = ""

            Dim idiomaFileContenido As String = ""
            Dim idiomaSeleccionado As String = ""

            lista2 = My.Computer.FileSystem.GetFiles(System.Windows.Forms.Application.StartupPath & "\lng",
                                    Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.lng")

            '--- Idioma actual puesto en programa
            If MySettings.Idioma <> "" Then
                idiomaFileContenido = System.Windows.Forms.Application.StartupPath & "\lng\" & MySettings.Idioma & ".lng"
                idiomaSeleccionado = MySettings.Idioma
            Else
                If lista2.Count = 0 Then
                    MySettings.Idioma = ""
                    MySettings.Save()
                    Return False
                Else
                    idiomaFileContenido = lista2(0)
                    idiomaSeleccionado = Path.GetFileNameWithoutExtension(idiomaFileContenido)
                End If
            End If
            mvarIdiomaActual = idiomaSeleccionado

            '--- Si hay ficheros de idioma
            If Not IsNothing(cmbIdiomas) Then
                Dim lFicheros As New List(Of String)

                For Each fi As String In lista2
                    ' Combo entries are the file names without extension and with any "lng" text
                    ' removed.
                    idiomaFile = Path.GetFileNameWithoutExtension(fi).Replace("lng", "")
                    lFicheros.Add(idiomaFile)

                Next

                '--- Configuramos el itemheight del dropdown que se va a crear
                cmbIdiomas.DropDownListView.ItemHeight = 23

                cmbIdiomas.DataSource = lFicheros

            End If

            '--- Verificar que el archivo existe
            If File.Exists(idiomaFileContenido) = False Then
                MySettings.Idioma = ""
                MySettings.Save()
                Return False
            Else

                '--- Set combo
                Try

                    cmbIdiomas.Text = idiomaSeleccionado
                Catch ex As Exception
                End Try

                MySettings.Idioma = idiomaSeleccionado
                MySettings.Save()

                '--- Cargar idioma en memoria
                Cargar_Lista_Idiomas_General(idiomaFileContenido)
                cRet = True
            End If
        Catch ex As Exception
            MySettings.Idioma = ""
            MySettings.Save()
            Return False
        End Try

        Return cRet
    End Function

    ''' <summary>
    ''' Ignores a selection that has no matching .lng file. Otherwise it saves the choice and
    ''' reloads the language, and the confirmation text (entry 561) is read after that load.
    ''' </summary>
    Private Sub cmbIdiomas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIdiomas.SelectedIndexChanged
        Try
            Dim fIdioma As String

            '--- Idioma actual puesto en programa
            fIdioma = Application.StartupPath & "\lng\" & cmbIdiomas.Text & ".lng"

            If File.Exists(fIdioma) = False Then
                Exit Sub
            End If

            MySettings.Idioma = cmbIdiomas.Text
            MySettings.Save()

            '--- Cargar idioma en memoria
            Cargar_Lista_Idiomas_General(fIdioma)

            '--- Idioma cargado
            MsgBoxOni(mvarCadenaTraduccion(561), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each control is typed as Object, so the Style members are late-bound and reached only after
    ''' the SfButton type check. Clearing all four border states removes the outline in normal,
    ''' hover, focus and pressed states.
    ''' </summary>
    Private Sub Formatear_Botones_Menu()
        Try
            For Each ct As Object In pnlMenu.Controls
                If TypeOf ct Is SfButton Then

                    ct.Style.Border = Nothing
                    ct.Style.HoverBorder = Nothing

                    ct.Style.FocusedBorder = Nothing

                    ct.Style.PressedBorder = Nothing
                End If
            Next

            ' The background panel ends exactly where btnCom4GIOT begins.
            pnlFondoBotonesMain.Height = btnCom4GIOT.Top

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Refills the COM port list in cmbListaPuertos2 when the link is clicked.
    ''' </summary>
    Private Sub LnkPuertos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPuertos.LinkClicked
        RellenarComboComs(cmbListaPuertos2)
    End Sub

    ''' <summary>
    ''' The previous button is restored first, then the new one gets the blue/white scheme in the
    ''' normal, hover, pressed and focused states, so its colour stays fixed under mouse and
    ''' keyboard interaction. The sender is late-bound and needs BackColor, ForeColor and Style
    ''' members. A Nothing sender leaves the current highlight untouched, and there is no Try here,
    ''' so errors reach the caller.
    ''' </summary>
    Private Sub ActivateButton(ByVal senderBtn As Object)

        If senderBtn IsNot Nothing Then
            DisableButton()

            senderBtn.BackColor = COLOR_AZUL_TELSAREX
            senderBtn.ForeColor = Color.White

            senderBtn.Style.HoverBackColor = COLOR_AZUL_TELSAREX
            senderBtn.Style.HoverForeColor = Color.White

            senderBtn.Style.PressedBackColor = COLOR_AZUL_TELSAREX
            senderBtn.Style.PressedForeColor = Color.White

            senderBtn.Style.FocusedBackColor = COLOR_AZUL_TELSAREX
            senderBtn.Style.FocusedForeColor = Color.White

            currentBtn = senderBtn
        End If

    End Sub

    ''' <summary>
    ''' Applies the inverse white/blue scheme to currentBtn and does nothing when it is Nothing.
    ''' currentBtn is not cleared here; ActivateButton replaces it.
    ''' </summary>
    Private Sub DisableButton()

        If currentBtn IsNot Nothing Then
            currentBtn.BackColor = Color.White
            currentBtn.ForeColor = COLOR_AZUL_TELSAREX

            currentBtn.Style.HoverBackColor = Color.White
            currentBtn.Style.HoverForeColor = COLOR_AZUL_TELSAREX

            currentBtn.Style.PressedBackColor = Color.White
            currentBtn.Style.PressedForeColor = COLOR_AZUL_TELSAREX

            currentBtn.Style.FocusedBackColor = Color.White
            currentBtn.Style.FocusedForeColor = COLOR_AZUL_TELSAREX

        End If

    End Sub


End Class
