' Builds and wires up the main window at startup. The constructor reads the display scale and
' fixes the beacon type, then loads the configuration file, the user mode and the language texts.
' It then fills the serial-port, GPRS, IP and MQTT controls from saved settings and finally loads
' the general control list. Settings flow only from MySettings into controls, except the selected
' COM port, which is written back and saved. A failed language load or a non-coordinator beacon
' type ends the process, while any other exception during construction is only written to the
' console. The class also lets the Bluetooth device grid be dragged by its title and closed, which
' stops the device search and, when no Bluetooth link is up, disconnects the port.
Imports elnevo.ModConstantes
Imports elnevo.ModComunicaciones
Imports elnevo.ModControles

' Main : Menu Principal. Formularios hijos internos.

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents IconButton6 As FontAwesome.Sharp.IconButton
    Friend WithEvents IconButton7 As FontAwesome.Sharp.IconButton
    Friend WithEvents IconButton8 As FontAwesome.Sharp.IconButton
    Friend WithEvents pnlMQTT As System.Windows.Forms.Panel
    Friend WithEvents btnMQTTConfig As FontAwesome.Sharp.IconButton
    Friend WithEvents lblMQTTEstadoConexion As System.Windows.Forms.Label
    Friend WithEvents btnConMQTTConectar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pboxConMQTTEstadoConexion As System.Windows.Forms.PictureBox
    Friend WithEvents pnlMQTTconf As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblTituloMqtt As System.Windows.Forms.Label
    Friend WithEvents btnMQTTConfigCerrar As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbConMQTT_Ssl As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents txtConMQTT_Password As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtConMQTT_Usuario As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtConMQTT_Direccion As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtMqttTopic As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnMQTTGuardar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents nudConMQTT_Puerto As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents nudConMQTT_TimeOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlMQTT_TimeOut As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblMQTT_TimeOut As System.Windows.Forms.Label
    Friend WithEvents tmrConexionMQTT As System.Windows.Forms.Timer
    Friend WithEvents btnMQTT_Cancelar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents picMainMQTTInfo As System.Windows.Forms.PictureBox
    Friend WithEvents btnComRadio As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnConsola As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pnlLogoApp As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Declared WithEvents so that handlers in this class can attach to the GPRS and IP client
    ''' events through Handles clauses.
    ''' </summary>
    Public WithEvents ClienteGPRS As clsCliente
    Public WithEvents ClienteIP As clsCliente

    Private mvarResultadoLecturaRitmosPersonales As Integer = 2
    Private mvarkeygprs As String = ""

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' The extended style bit is OR-ed onto the base parameters so that every style the
            ' base form already sets is kept.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub lblTituloGrid_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloGrid.MouseDown, pnlTituloGrid.MouseDown
        ' Mouse capture is released before the message is sent, so the grid panel's window, not
        ' the label or title panel that was clicked, handles the drag that follows. The same
        ' handler serves both title controls.
        ReleaseCapture()
        SendMessage(pnlGridBluetooth.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub btnPanelBT_Click(sender As Object, e As EventArgs) Handles btnPanelBTcerrar.Click
        Try
            Cursor = Cursors.Default
            ' Both branches stop the device search and hide the grid. Only when no Bluetooth
            ' connection is active is the Bluetooth button reset and the port disconnected, so
            ' closing the grid never drops a live link.
            If Not mvarConectadoxBT Then
                mvarDetenerBusquedaDispositivos = True
                pnlGridBluetooth.Visible = False
                'nuevo 12 enero
                Inicializar_BotonBlueTooth()
                'desconectamos el socket
                DesconectarCom()
            Else
                mvarDetenerBusquedaDispositivos = True
                pnlGridBluetooth.Visible = False
            End If
            btnBTConectarMain.Enabled = True
        Catch ex As Exception
            ' The main connect button is re-enabled on the error path too, so a failure while
            ' closing cannot leave it disabled.
            btnBTConectarMain.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    Public Sub New()

        MyBase.New()
        Try

            ' The display scale is read before InitializeComponent, ahead of any control creation.
            mvarEscalaDPI = GetEscala()

            ' Fixed to the coordinator here. The check below accepts only the coordinator, and any
            ' other value ends the application.
            mvarTipoBaliza = CTE_TIPO_BALIZA_COORD

            ' fichero de configuracion
            Establecer_Fichero_Configuracion()

            'tipo de usuario (normal o experto). Leer de fichero de settings
            mvarModoUsuario = MySettings.TipoUsuario

            InitializeComponent()

            'cargar definición de Lenguaje (idiomas FR, EN, ES)
            If Cargar_Seleccion_Idiomas() Then
                ' Runs only after InitializeComponent, so the form's controls already exist when
                ' it runs.
                Cargar_idioma_Formularios()
            Else
                'error carga idiomas
                MsgBoxOni("Translation error. Files are missing.", vbExclamation, vbOKCancel, "", Nothing)
                End
            End If

            'parametros de baliza seleccionados... lo cargamos del fichero de settings
            If mvarTipoBaliza = CTE_TIPO_BALIZA_COORD Then
                Cargar_Parametros_Segun_TipoBaliza(False)
                Cargar_Baliza_360()
            Else
                'nuevo baliza
                'actualizar baliza a la actual
                MsgBoxOni(ModConstantes.mvarCadenaTraduccion(615), vbExclamation, vbOKCancel, "", Nothing)
                MyBase.Dispose()
                Application.Exit()
                End
            End If

            'nuevo 
            RellenarComboComs_V2(cmbPuertos)
            LeerConfiguracion_Puerto()
            ' After the stored port configuration is read, a non-empty selection is shown in the
            ' combo and saved back to settings. An empty one is replaced by whatever port the
            ' combo shows after being filled, for example the first port listed, and that choice
            ' is not saved.
            If PUERTO_COM_SELECCION_ACTUAL <> "" Then
                cmbPuertos.Text = PUERTO_COM_SELECCION_ACTUAL
                MySettings.PuertoCOM = PUERTO_COM_SELECCION_ACTUAL
                'lo guardamos
                MySettings.Save()
            Else
                PUERTO_COM_SELECCION_ACTUAL = cmbPuertos.Text
            End If

            Text = String.Empty
            ControlBox = False
            DoubleBuffered = True
            ' Limiting the maximized size to the primary screen's working area keeps a maximized
            ' window without a control box from covering the taskbar.
            MaximizedBounds = Screen.PrimaryScreen.WorkingArea

            'establece el simbólo decimal
            Detectar_Simbolo_Decimal()

            'nuevo 5.1.0 . ip y puerto del servidor GPRS del fichero de configuracion
            If MySettings.ConexionGPRS_IP <> "" Then
                txtDireccionPasarelaGRPS.Text = MySettings.ConexionGPRS_IP
            End If
            'puerto
            If MySettings.ConexionGPRS_Puerto <> "" Then
                If IsNumeric(MySettings.ConexionGPRS_Puerto) Then
                    ' IsNumeric guards the conversion, but a number outside the control's Minimum
                    ' and Maximum makes Value throw. That jumps to the Catch and skips every later
                    ' setting, including the IP and MQTT fields.
                    nudServerPort.Value = CDec(MySettings.ConexionGPRS_Puerto)
                End If
            End If

            'Conexion IP . ip y puerto del servidor IP del fichero de configuracion
            If MySettings.ConexionIP_IP <> "" Then
                txtConIpIP.Text = MySettings.ConexionIP_IP
            End If
            'puerto
            If MySettings.ConexionIP_Puerto <> "" Then
                If IsNumeric(MySettings.ConexionIP_Puerto) Then
                    nudConIpPuerto.Value = CDec(MySettings.ConexionIP_Puerto)
                End If
            End If

            'mqtt
            'cargar los controles segun la configuracion
            'rellenos los valores por defecto
            Dim vLista As New List(Of String)
            vLista.Add("None")
            vLista.Add("SSLv3")
            vLista.Add("TLSv1_0")
            vLista.Add("TLSv1_1")
            vLista.Add("TLSv1_2")
            cmbConMQTT_Ssl.DropDownListView.ItemHeight = 23
            cmbConMQTT_Ssl.DataSource = vLista
            ' Index 0 selects "None" as the default until a stored value replaces it.
            cmbConMQTT_Ssl.SelectedIndex = 0

            txtMqttTopic.Text = MySettings.ConexionMQTT_Topic
            txtConMQTT_Direccion.Text = MySettings.ConexionMQTT_Direccion
            txtConMQTT_Usuario.Text = MySettings.ConexionMQTT_Usuario
            txtConMQTT_Password.Text = MySettings.ConexionMQTT_Pass

            If MySettings.ConexionMQTT_Ssl < 5 Then
                ' Stored values 0 to 4 index the list above in order, so 4 selects TLSv1_2. Any
                ' value of 5 or more leaves "None" selected.
                cmbConMQTT_Ssl.SelectedIndex = MySettings.ConexionMQTT_Ssl
            End If

            'timeOut
            If IsNumeric(MySettings.TimeOut) AndAlso MySettings.TimeOut <= Byte.MaxValue Then
                ' Only numeric values up to 255 are applied; otherwise the control keeps its
                ' designer value.
                nudConMQTT_TimeOut.Value = MySettings.TimeOut
            End If

            'puerto
            If MySettings.ConexionMQTT_Puerto <> "" Then
                If IsNumeric(MySettings.ConexionMQTT_Puerto) Then
                    nudConMQTT_Puerto.Value = CDec(MySettings.ConexionMQTT_Puerto)
                End If
            End If

            'cargamos las propiedades y controles
            CargarListaControlesGeneral()

            'si el modo usuario es normal ocultamos el boton de mostrar consola
            If mvarModoUsuario = MODO_USUARIO.BASICO Then
                ' The console button is shown for every user mode except the basic one.
                btnConsola.Visible = False
            Else
                btnConsola.Visible = True
            End If

        Catch ex As Exception
            ' Any exception is only logged here. The constructor still returns, and the form keeps
            ' whatever steps finished before the failure.
            Console.WriteLine("Main_New: " + ex.Message)
        End Try

    End Sub

End Class
