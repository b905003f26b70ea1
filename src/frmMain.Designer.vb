Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.warningIP = New System.Windows.Forms.Label()
        Me.pnlLogoApp = New System.Windows.Forms.PictureBox()
        Me.pnlB360 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbIdiomas = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnEscribirFichero = New FontAwesome.Sharp.IconButton()
        Me.btnLeerFichero = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMinimizar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMaximizar2 = New FontAwesome.Sharp.IconButton()
        Me.btnAyuda = New FontAwesome.Sharp.IconButton()
        Me.lblMovimiento = New System.Windows.Forms.Label()
        Me.pnlLogoApp2 = New System.Windows.Forms.PictureBox()
        Me.btnMinimizar = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar = New FontAwesome.Sharp.IconButton()
        Me.btnMaximizar = New FontAwesome.Sharp.IconButton()
        Me.picLogoTELSAREXInv = New System.Windows.Forms.PictureBox()
        Me.lnkPuertos = New System.Windows.Forms.LinkLabel()
        Me.cmbListaPuertos2 = New System.Windows.Forms.ComboBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.btnConsola = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnComRadio = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnCom4GIOT = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblOtrosDispositivos = New System.Windows.Forms.Label()
        Me.pnlGPRS = New System.Windows.Forms.Panel()
        Me.lblEstadoConexion = New System.Windows.Forms.Label()
        Me.nudTimeoutConexionGPRS = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnConectarPasarelaGPRS = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxEstadoConexionGPRS = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDireccionPasarelaGRPS = New System.Windows.Forms.MaskedTextBox()
        Me.lblIPpublica = New System.Windows.Forms.Label()
        Me.lblTimeoutComunicaciones = New System.Windows.Forms.Label()
        Me.nudServerPort = New System.Windows.Forms.NumericUpDown()
        Me.lnkVersionSw = New System.Windows.Forms.LinkLabel()
        Me.pnlPuerto = New System.Windows.Forms.Panel()
        Me.cmbPuertos = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.chkMainRadio = New System.Windows.Forms.CheckBox()
        Me.chkMainBluetooth = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.progBarMain = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.btnLeerBaliza = New FontAwesome.Sharp.IconButton()
        Me.btnEscribirBaliza = New FontAwesome.Sharp.IconButton()
        Me.btnRemotas = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConfiguracion = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.picLogoTelsarex = New System.Windows.Forms.PictureBox()
        Me.pnlFondoBotonesMain = New System.Windows.Forms.Panel()
        Me.lblInfoModoTest = New System.Windows.Forms.Label()
        Me.pnlAcciones = New System.Windows.Forms.Panel()
        Me.pnlConfiguracion = New System.Windows.Forms.Panel()
        Me.pnlContenedorFormularios = New System.Windows.Forms.Panel()
        Me.pnlMQTTconf = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblTituloMqtt = New System.Windows.Forms.Label()
        Me.btnMQTTConfigCerrar = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudConMQTT_TimeOut = New System.Windows.Forms.NumericUpDown()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbConMQTT_Ssl = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.txtConMQTT_Password = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtConMQTT_Usuario = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtConMQTT_Direccion = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMqttTopic = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnMQTTGuardar = New Syncfusion.WinForms.Controls.SfButton()
        Me.nudConMQTT_Puerto = New System.Windows.Forms.NumericUpDown()
        Me.pnlMQTT = New System.Windows.Forms.Panel()
        Me.pnlMQTT_TimeOut = New System.Windows.Forms.Panel()
        Me.picMainMQTTInfo = New System.Windows.Forms.PictureBox()
        Me.btnMQTT_Cancelar2 = New FontAwesome.Sharp.IconButton()
        Me.lblMQTT_TimeOut = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnMQTTConfig = New FontAwesome.Sharp.IconButton()
        Me.lblMQTTEstadoConexion = New System.Windows.Forms.Label()
        Me.btnConMQTTConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConMQTTEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.IconButton7 = New FontAwesome.Sharp.IconButton()
        Me.IconButton8 = New FontAwesome.Sharp.IconButton()
        Me.IconButton4 = New FontAwesome.Sharp.IconButton()
        Me.IconButton6 = New FontAwesome.Sharp.IconButton()
        Me.IconButton3 = New FontAwesome.Sharp.IconButton()
        Me.IconButton5 = New FontAwesome.Sharp.IconButton()
        Me.IconButton2 = New FontAwesome.Sharp.IconButton()
        Me.IconButton1 = New FontAwesome.Sharp.IconButton()
        Me.pnlGridBluetooth = New System.Windows.Forms.Panel()
        Me.pnlTituloGrid = New System.Windows.Forms.Panel()
        Me.lblTituloGrid = New System.Windows.Forms.Label()
        Me.btnPanelBTcerrar = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtLogBTPanel = New System.Windows.Forms.TextBox()
        Me.pnlProgressbarFondo = New System.Windows.Forms.Panel()
        Me.pnlProgressbar = New System.Windows.Forms.Panel()
        Me.pbarBluetooth = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.lblReintentosBT = New System.Windows.Forms.Label()
        Me.btnBTCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnBTConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnBTRefrescar = New Syncfusion.WinForms.Controls.SfButton()
        Me.dgvDispBT = New System.Windows.Forms.DataGridView()
        Me.cProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nudPINBT = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlBT = New System.Windows.Forms.Panel()
        Me.txtLogBT = New System.Windows.Forms.Label()
        Me.lblBTEstadoConexion = New System.Windows.Forms.Label()
        Me.btnBTConectarMain = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConBTEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.pnlIP = New System.Windows.Forms.Panel()
        Me.lblIpEstadoConexion = New System.Windows.Forms.Label()
        Me.btnConIpConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConIpEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtConIpIP = New System.Windows.Forms.MaskedTextBox()
        Me.nudConIpPuerto = New System.Windows.Forms.NumericUpDown()
        Me.pnlRADIO = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblMainRadioReintentos = New System.Windows.Forms.Label()
        Me.nudMainRadioTimeOut = New System.Windows.Forms.NumericUpDown()
        Me.nudMainRadioNumEstacion = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMainbRadioEsperando = New System.Windows.Forms.Label()
        Me.mnuContextual = New Syncfusion.Windows.Forms.Tools.ContextMenuStripEx()
        Me.mnuOpcion1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.SfScrollFrame1 = New Syncfusion.WinForms.Controls.SfScrollFrame()
        Me.comActivo = New System.IO.Ports.SerialPort(Me.components)
        Me.ImageListFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrConexionGPRS = New System.Windows.Forms.Timer(Me.components)
        Me.tmrpbarBT = New System.Windows.Forms.Timer(Me.components)
        Me.tmrConexionMQTT = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTitulo.SuspendLayout()
        CType(Me.pnlLogoApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIdiomas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLogoApp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoTELSAREXInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.pnlGPRS.SuspendLayout()
        CType(Me.nudTimeoutConexionGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxEstadoConexionGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudServerPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPuerto.SuspendLayout()
        CType(Me.cmbPuertos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.progBarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogo.SuspendLayout()
        CType(Me.picLogoTelsarex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfiguracion.SuspendLayout()
        Me.pnlContenedorFormularios.SuspendLayout()
        Me.pnlMQTTconf.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.nudConMQTT_TimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConMQTT_Ssl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConMQTT_Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConMQTT_Usuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConMQTT_Direccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMqttTopic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConMQTT_Puerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMQTT.SuspendLayout()
        Me.pnlMQTT_TimeOut.SuspendLayout()
        CType(Me.picMainMQTTInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pboxConMQTTEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridBluetooth.SuspendLayout()
        Me.pnlTituloGrid.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlProgressbarFondo.SuspendLayout()
        Me.pnlProgressbar.SuspendLayout()
        CType(Me.pbarBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPINBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBT.SuspendLayout()
        CType(Me.pboxConBTEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIP.SuspendLayout()
        CType(Me.pboxConIpEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConIpPuerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRADIO.SuspendLayout()
        CType(Me.nudMainRadioTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMainRadioNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuContextual.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitulo
        '
        Me.pnlTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlTitulo.Controls.Add(Me.pnlLogoApp)
        Me.pnlTitulo.Controls.Add(Me.pnlB360)
        Me.pnlTitulo.Controls.Add(Me.Panel1)
        Me.pnlTitulo.Controls.Add(Me.cmbIdiomas)
        Me.pnlTitulo.Controls.Add(Me.btnEscribirFichero)
        Me.pnlTitulo.Controls.Add(Me.btnLeerFichero)
        Me.pnlTitulo.Controls.Add(Me.btnCerrar2)
        Me.pnlTitulo.Controls.Add(Me.btnMinimizar2)
        Me.pnlTitulo.Controls.Add(Me.btnMaximizar2)
        Me.pnlTitulo.Controls.Add(Me.btnAyuda)
        Me.pnlTitulo.Controls.Add(Me.lblMovimiento)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(1119, 60)
        Me.pnlTitulo.TabIndex = 0
        '
        'pnlLogoApp
        '
        Me.pnlLogoApp.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogoApp.Image = My.Resources.Resources.Logo_Smartcoord
        Me.pnlLogoApp.Location = New System.Drawing.Point(200, 5)
        Me.pnlLogoApp.Name = "pnlLogoApp"
        Me.pnlLogoApp.Size = New System.Drawing.Size(628, 44)
        Me.pnlLogoApp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pnlLogoApp.TabIndex = 109
        Me.pnlLogoApp.TabStop = False
        '
        'pnlB360
        '
        Me.pnlB360.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlB360.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.pnlB360.Location = New System.Drawing.Point(0, 57)
        Me.pnlB360.Name = "pnlB360"
        Me.pnlB360.Size = New System.Drawing.Size(1119, 3)
        Me.pnlB360.TabIndex = 215
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1119, 3)
        Me.Panel1.TabIndex = 214
        '
        'cmbIdiomas
        '
        Me.cmbIdiomas.AllowDropDownResize = False
        Me.cmbIdiomas.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIdiomas.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.Location = New System.Drawing.Point(33, 20)
        Me.cmbIdiomas.MaxDropDownItems = 3
        Me.cmbIdiomas.Name = "cmbIdiomas"
        Me.cmbIdiomas.Size = New System.Drawing.Size(70, 18)
        Me.cmbIdiomas.Style.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cmbIdiomas.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIdiomas.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIdiomas.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.75!)
        Me.cmbIdiomas.TabIndex = 212
        '
        'btnEscribirFichero
        '
        Me.btnEscribirFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirFichero.AutoEllipsis = True
        Me.btnEscribirFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFichero.BackgroundImage = My.Resources.Resources.pngEscribirFichero25
        Me.btnEscribirFichero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnEscribirFichero.FlatAppearance.BorderSize = 0
        Me.btnEscribirFichero.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnEscribirFichero.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnEscribirFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirFichero.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEscribirFichero.ForeColor = System.Drawing.Color.White
        Me.btnEscribirFichero.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnEscribirFichero.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFichero.IconSize = 30
        Me.btnEscribirFichero.Location = New System.Drawing.Point(888, 12)
        Me.btnEscribirFichero.Name = "btnEscribirFichero"
        Me.btnEscribirFichero.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnEscribirFichero.Rotation = 0.0R
        Me.btnEscribirFichero.Size = New System.Drawing.Size(30, 30)
        Me.btnEscribirFichero.TabIndex = 43
        Me.btnEscribirFichero.UseVisualStyleBackColor = False
        '
        'btnLeerFichero
        '
        Me.btnLeerFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerFichero.AutoEllipsis = True
        Me.btnLeerFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFichero.BackgroundImage = My.Resources.Resources.pngLeerFichero25
        Me.btnLeerFichero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLeerFichero.FlatAppearance.BorderSize = 0
        Me.btnLeerFichero.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnLeerFichero.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnLeerFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerFichero.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnLeerFichero.Font = New System.Drawing.Font("Century Gothic", 0.0001!)
        Me.btnLeerFichero.ForeColor = System.Drawing.Color.Transparent
        Me.btnLeerFichero.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnLeerFichero.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFichero.IconSize = 30
        Me.btnLeerFichero.Location = New System.Drawing.Point(840, 12)
        Me.btnLeerFichero.Name = "btnLeerFichero"
        Me.btnLeerFichero.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnLeerFichero.Rotation = 0.0R
        Me.btnLeerFichero.Size = New System.Drawing.Size(30, 30)
        Me.btnLeerFichero.TabIndex = 44
        Me.btnLeerFichero.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnLeerFichero.UseVisualStyleBackColor = False
        '
        'btnCerrar2
        '
        Me.btnCerrar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar2.AutoEllipsis = True
        Me.btnCerrar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar2.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnCerrar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCerrar2.FlatAppearance.BorderSize = 0
        Me.btnCerrar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar2.ForeColor = System.Drawing.Color.White
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 35
        Me.btnCerrar2.Location = New System.Drawing.Point(1070, 12)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0.0R
        Me.btnCerrar2.Size = New System.Drawing.Size(30, 30)
        Me.btnCerrar2.TabIndex = 113
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'btnMinimizar2
        '
        Me.btnMinimizar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar2.AutoEllipsis = True
        Me.btnMinimizar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMinimizar2.BackgroundImage = My.Resources.Resources.pngMini25
        Me.btnMinimizar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMinimizar2.FlatAppearance.BorderSize = 0
        Me.btnMinimizar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMinimizar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnMinimizar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMinimizar2.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMinimizar2.IconColor = System.Drawing.Color.White
        Me.btnMinimizar2.IconSize = 35
        Me.btnMinimizar2.Location = New System.Drawing.Point(988, 12)
        Me.btnMinimizar2.Name = "btnMinimizar2"
        Me.btnMinimizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar2.Rotation = 0.0R
        Me.btnMinimizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMinimizar2.TabIndex = 108
        Me.btnMinimizar2.UseVisualStyleBackColor = False
        '
        'btnMaximizar2
        '
        Me.btnMaximizar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar2.AutoEllipsis = True
        Me.btnMaximizar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMaximizar2.BackgroundImage = My.Resources.Resources.pngMaxi25
        Me.btnMaximizar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMaximizar2.FlatAppearance.BorderSize = 0
        Me.btnMaximizar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMaximizar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnMaximizar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMaximizar2.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMaximizar2.IconColor = System.Drawing.Color.White
        Me.btnMaximizar2.IconSize = 35
        Me.btnMaximizar2.Location = New System.Drawing.Point(1029, 12)
        Me.btnMaximizar2.Name = "btnMaximizar2"
        Me.btnMaximizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar2.Rotation = 0.0R
        Me.btnMaximizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMaximizar2.TabIndex = 107
        Me.btnMaximizar2.UseVisualStyleBackColor = False
        '
        'btnAyuda
        '
        Me.btnAyuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAyuda.AutoEllipsis = True
        Me.btnAyuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAyuda.BackgroundImage = My.Resources.Resources.pngHelp25
        Me.btnAyuda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAyuda.FlatAppearance.BorderSize = 0
        Me.btnAyuda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnAyuda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAyuda.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAyuda.ForeColor = System.Drawing.Color.White
        Me.btnAyuda.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnAyuda.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAyuda.IconSize = 30
        Me.btnAyuda.Location = New System.Drawing.Point(933, 12)
        Me.btnAyuda.Name = "btnAyuda"
        Me.btnAyuda.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnAyuda.Rotation = 0.0R
        Me.btnAyuda.Size = New System.Drawing.Size(30, 30)
        Me.btnAyuda.TabIndex = 16
        Me.btnAyuda.UseVisualStyleBackColor = False
        '
        'lblMovimiento
        '
        Me.lblMovimiento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMovimiento.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblMovimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMovimiento.Location = New System.Drawing.Point(5, 2)
        Me.lblMovimiento.Name = "lblMovimiento"
        Me.lblMovimiento.Size = New System.Drawing.Size(1111, 55)
        Me.lblMovimiento.TabIndex = 1
        Me.lblMovimiento.Text = "."
        Me.lblMovimiento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogoApp2
        '
        Me.pnlLogoApp2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlLogoApp2.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogoApp2.Image = My.Resources.Resources.smartcom360_marca__FONDO_AZUL_
        Me.pnlLogoApp2.Location = New System.Drawing.Point(894, 6)
        Me.pnlLogoApp2.Name = "pnlLogoApp2"
        Me.pnlLogoApp2.Size = New System.Drawing.Size(23, 44)
        Me.pnlLogoApp2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pnlLogoApp2.TabIndex = 109
        Me.pnlLogoApp2.TabStop = False
        Me.pnlLogoApp2.Visible = False
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.AutoEllipsis = True
        Me.btnMinimizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMinimizar.BackgroundImage = My.Resources.Resources.pngMini
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMinimizar.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMinimizar.IconColor = System.Drawing.Color.White
        Me.btnMinimizar.IconSize = 35
        Me.btnMinimizar.Location = New System.Drawing.Point(1139, 29)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar.Rotation = 0.0R
        Me.btnMinimizar.Size = New System.Drawing.Size(23, 23)
        Me.btnMinimizar.TabIndex = 112
        Me.btnMinimizar.UseVisualStyleBackColor = False
        Me.btnMinimizar.Visible = False
        '
        'btnCerrar
        '
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.AutoEllipsis = True
        Me.btnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar.BackgroundImage = My.Resources.Resources.pngCerrar
        Me.btnCerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCerrar.FlatAppearance.BorderSize = 0
        Me.btnCerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar.IconColor = System.Drawing.Color.White
        Me.btnCerrar.IconSize = 35
        Me.btnCerrar.Location = New System.Drawing.Point(1197, 29)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar.Rotation = 0.0R
        Me.btnCerrar.Size = New System.Drawing.Size(23, 23)
        Me.btnCerrar.TabIndex = 7
        Me.btnCerrar.UseVisualStyleBackColor = False
        Me.btnCerrar.Visible = False
        '
        'btnMaximizar
        '
        Me.btnMaximizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar.AutoEllipsis = True
        Me.btnMaximizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMaximizar.BackgroundImage = My.Resources.Resources.pngMaxi
        Me.btnMaximizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMaximizar.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMaximizar.IconColor = System.Drawing.Color.White
        Me.btnMaximizar.IconSize = 35
        Me.btnMaximizar.Location = New System.Drawing.Point(1168, 29)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar.Rotation = 0.0R
        Me.btnMaximizar.Size = New System.Drawing.Size(23, 23)
        Me.btnMaximizar.TabIndex = 5
        Me.btnMaximizar.UseVisualStyleBackColor = False
        Me.btnMaximizar.Visible = False
        '
        'picLogoTELSAREXInv
        '
        Me.picLogoTELSAREXInv.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picLogoTELSAREXInv.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.picLogoTELSAREXInv.BackgroundImage = My.Resources.Resources.logo_TELSAREX_invertido_300_dpi
        Me.picLogoTELSAREXInv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picLogoTELSAREXInv.Location = New System.Drawing.Point(964, 58)
        Me.picLogoTELSAREXInv.Name = "picLogoTELSAREXInv"
        Me.picLogoTELSAREXInv.Size = New System.Drawing.Size(116, 43)
        Me.picLogoTELSAREXInv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoTELSAREXInv.TabIndex = 107
        Me.picLogoTELSAREXInv.TabStop = False
        Me.picLogoTELSAREXInv.Visible = False
        '
        'lnkPuertos
        '
        Me.lnkPuertos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkPuertos.AutoSize = True
        Me.lnkPuertos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPuertos.ForeColor = System.Drawing.Color.White
        Me.lnkPuertos.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkPuertos.Location = New System.Drawing.Point(1084, 4)
        Me.lnkPuertos.Name = "lnkPuertos"
        Me.lnkPuertos.Size = New System.Drawing.Size(43, 14)
        Me.lnkPuertos.TabIndex = 108
        Me.lnkPuertos.TabStop = True
        Me.lnkPuertos.Text = "Puerto"
        Me.lnkPuertos.Visible = False
        '
        'cmbListaPuertos2
        '
        Me.cmbListaPuertos2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbListaPuertos2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos2.ForeColor = System.Drawing.Color.White
        Me.cmbListaPuertos2.FormattingEnabled = True
        Me.cmbListaPuertos2.Location = New System.Drawing.Point(1133, 1)
        Me.cmbListaPuertos2.Name = "cmbListaPuertos2"
        Me.cmbListaPuertos2.Size = New System.Drawing.Size(87, 22)
        Me.cmbListaPuertos2.TabIndex = 107
        Me.cmbListaPuertos2.Visible = False
        '
        'lblTitulo
        '
        Me.lblTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(23, 24)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(140, 20)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "smartcom360"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoScroll = True
        Me.pnlMenu.AutoScrollMinSize = New System.Drawing.Size(200, 600)
        Me.pnlMenu.BackColor = System.Drawing.Color.White
        Me.pnlMenu.Controls.Add(Me.btnConsola)
        Me.pnlMenu.Controls.Add(Me.btnComRadio)
        Me.pnlMenu.Controls.Add(Me.btnCom4GIOT)
        Me.pnlMenu.Controls.Add(Me.lblOtrosDispositivos)
        Me.pnlMenu.Controls.Add(Me.pnlGPRS)
        Me.pnlMenu.Controls.Add(Me.lnkVersionSw)
        Me.pnlMenu.Controls.Add(Me.pnlPuerto)
        Me.pnlMenu.Controls.Add(Me.Panel3)
        Me.pnlMenu.Controls.Add(Me.btnRemotas)
        Me.pnlMenu.Controls.Add(Me.btnConfiguracion)
        Me.pnlMenu.Controls.Add(Me.pnlLogo)
        Me.pnlMenu.Controls.Add(Me.pnlFondoBotonesMain)
        Me.pnlMenu.Controls.Add(Me.lblInfoModoTest)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(0, 60)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(208, 654)
        Me.pnlMenu.TabIndex = 1
        '
        'btnConsola
        '
        Me.btnConsola.AccessibleName = "Button"
        Me.btnConsola.BackColor = System.Drawing.Color.White
        Me.btnConsola.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsola.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConsola.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsola.Location = New System.Drawing.Point(14, 378)
        Me.btnConsola.Name = "btnConsola"
        Me.btnConsola.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConsola.Size = New System.Drawing.Size(181, 27)
        Me.btnConsola.Style.BackColor = System.Drawing.Color.White
        Me.btnConsola.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConsola.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConsola.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConsola.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConsola.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConsola.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConsola.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConsola.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConsola.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConsola.TabIndex = 206
        Me.btnConsola.Tag = ""
        Me.btnConsola.Text = "DEBUG"
        Me.btnConsola.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.btnConsola.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConsola.UseVisualStyleBackColor = False
        Me.btnConsola.Visible = False
        '
        'btnComRadio
        '
        Me.btnComRadio.AccessibleName = "Button"
        Me.btnComRadio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnComRadio.BackColor = System.Drawing.Color.White
        Me.btnComRadio.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComRadio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnComRadio.Location = New System.Drawing.Point(12, 260)
        Me.btnComRadio.Name = "btnComRadio"
        Me.btnComRadio.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnComRadio.Size = New System.Drawing.Size(183, 32)
        Me.btnComRadio.Style.BackColor = System.Drawing.Color.White
        Me.btnComRadio.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnComRadio.Style.DisabledForeColor = System.Drawing.Color.DarkGray
        Me.btnComRadio.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnComRadio.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComRadio.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComRadio.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnComRadio.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComRadio.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnComRadio.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComRadio.TabIndex = 4
        Me.btnComRadio.Text = "CONF.  RADIO"
        Me.btnComRadio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnComRadio.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnComRadio.UseVisualStyleBackColor = False
        '
        'btnCom4GIOT
        '
        Me.btnCom4GIOT.AccessibleName = "Button"
        Me.btnCom4GIOT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCom4GIOT.BackColor = System.Drawing.Color.White
        Me.btnCom4GIOT.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCom4GIOT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCom4GIOT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCom4GIOT.Location = New System.Drawing.Point(12, 227)
        Me.btnCom4GIOT.Name = "btnCom4GIOT"
        Me.btnCom4GIOT.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnCom4GIOT.Size = New System.Drawing.Size(183, 32)
        Me.btnCom4GIOT.Style.BackColor = System.Drawing.Color.White
        Me.btnCom4GIOT.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnCom4GIOT.Style.DisabledForeColor = System.Drawing.Color.DarkGray
        Me.btnCom4GIOT.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnCom4GIOT.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCom4GIOT.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCom4GIOT.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnCom4GIOT.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCom4GIOT.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnCom4GIOT.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCom4GIOT.TabIndex = 3
        Me.btnCom4GIOT.Text = "CONF.  4G IOT"
        Me.btnCom4GIOT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCom4GIOT.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnCom4GIOT.UseVisualStyleBackColor = False
        '
        'lblOtrosDispositivos
        '
        Me.lblOtrosDispositivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOtrosDispositivos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblOtrosDispositivos.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblOtrosDispositivos.ForeColor = System.Drawing.Color.White
        Me.lblOtrosDispositivos.Location = New System.Drawing.Point(3, 607)
        Me.lblOtrosDispositivos.Name = "lblOtrosDispositivos"
        Me.lblOtrosDispositivos.Size = New System.Drawing.Size(202, 21)
        Me.lblOtrosDispositivos.TabIndex = 205
        Me.lblOtrosDispositivos.Text = "Verificando dispositivo ..."
        Me.lblOtrosDispositivos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOtrosDispositivos.Visible = False
        '
        'pnlGPRS
        '
        Me.pnlGPRS.BackColor = System.Drawing.Color.White
        Me.pnlGPRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGPRS.Controls.Add(Me.lblEstadoConexion)
        Me.pnlGPRS.Controls.Add(Me.nudTimeoutConexionGPRS)
        Me.pnlGPRS.Controls.Add(Me.Label11)
        Me.pnlGPRS.Controls.Add(Me.btnConectarPasarelaGPRS)
        Me.pnlGPRS.Controls.Add(Me.pboxEstadoConexionGPRS)
        Me.pnlGPRS.Controls.Add(Me.Label10)
        Me.pnlGPRS.Controls.Add(Me.txtDireccionPasarelaGRPS)
        Me.pnlGPRS.Controls.Add(Me.lblIPpublica)
        Me.pnlGPRS.Controls.Add(Me.lblTimeoutComunicaciones)
        Me.pnlGPRS.Controls.Add(Me.nudServerPort)
        Me.pnlGPRS.Location = New System.Drawing.Point(2, 437)
        Me.pnlGPRS.Name = "pnlGPRS"
        Me.pnlGPRS.Size = New System.Drawing.Size(203, 161)
        Me.pnlGPRS.TabIndex = 204
        Me.pnlGPRS.Visible = False
        '
        'lblEstadoConexion
        '
        Me.lblEstadoConexion.AutoSize = True
        Me.lblEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoConexion.Location = New System.Drawing.Point(1, 35)
        Me.lblEstadoConexion.Name = "lblEstadoConexion"
        Me.lblEstadoConexion.Size = New System.Drawing.Size(110, 14)
        Me.lblEstadoConexion.TabIndex = 199
        Me.lblEstadoConexion.Text = "Conexión : Cerrado"
        Me.lblEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudTimeoutConexionGPRS
        '
        Me.nudTimeoutConexionGPRS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTimeoutConexionGPRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudTimeoutConexionGPRS.Location = New System.Drawing.Point(112, 93)
        Me.nudTimeoutConexionGPRS.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudTimeoutConexionGPRS.Name = "nudTimeoutConexionGPRS"
        Me.nudTimeoutConexionGPRS.Size = New System.Drawing.Size(46, 22)
        Me.nudTimeoutConexionGPRS.TabIndex = 201
        Me.nudTimeoutConexionGPRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTimeoutConexionGPRS.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(1, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 14)
        Me.Label11.TabIndex = 199
        Me.Label11.Text = "Timeout GPRS (m)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnConectarPasarelaGPRS
        '
        Me.btnConectarPasarelaGPRS.AccessibleName = "Button"
        Me.btnConectarPasarelaGPRS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConectarPasarelaGPRS.BackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConectarPasarelaGPRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConectarPasarelaGPRS.Location = New System.Drawing.Point(8, 121)
        Me.btnConectarPasarelaGPRS.Name = "btnConectarPasarelaGPRS"
        Me.btnConectarPasarelaGPRS.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConectarPasarelaGPRS.Size = New System.Drawing.Size(184, 32)
        Me.btnConectarPasarelaGPRS.Style.BackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConectarPasarelaGPRS.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConectarPasarelaGPRS.TabIndex = 202
        Me.btnConectarPasarelaGPRS.Tag = "START"
        Me.btnConectarPasarelaGPRS.Text = "Conexión GPRS"
        Me.btnConectarPasarelaGPRS.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConectarPasarelaGPRS.UseVisualStyleBackColor = False
        '
        'pboxEstadoConexionGPRS
        '
        Me.pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Resources.Rojo
        Me.pboxEstadoConexionGPRS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pboxEstadoConexionGPRS.Location = New System.Drawing.Point(175, 4)
        Me.pboxEstadoConexionGPRS.Name = "pboxEstadoConexionGPRS"
        Me.pboxEstadoConexionGPRS.Size = New System.Drawing.Size(25, 25)
        Me.pboxEstadoConexionGPRS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxEstadoConexionGPRS.TabIndex = 203
        Me.pboxEstadoConexionGPRS.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 14)
        Me.Label10.TabIndex = 199
        Me.Label10.Text = "IP"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDireccionPasarelaGRPS
        '
        Me.txtDireccionPasarelaGRPS.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtDireccionPasarelaGRPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtDireccionPasarelaGRPS.Location = New System.Drawing.Point(20, 62)
        Me.txtDireccionPasarelaGRPS.Name = "txtDireccionPasarelaGRPS"
        Me.txtDireccionPasarelaGRPS.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtDireccionPasarelaGRPS.Size = New System.Drawing.Size(116, 22)
        Me.txtDireccionPasarelaGRPS.TabIndex = 200
        Me.txtDireccionPasarelaGRPS.Text = "203.0.113.25"
        Me.txtDireccionPasarelaGRPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDireccionPasarelaGRPS.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblIPpublica
        '
        Me.lblIPpublica.AutoSize = True
        Me.lblIPpublica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIPpublica.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPpublica.Location = New System.Drawing.Point(1, 4)
        Me.lblIPpublica.Name = "lblIPpublica"
        Me.lblIPpublica.Size = New System.Drawing.Size(64, 14)
        Me.lblIPpublica.TabIndex = 199
        Me.lblIPpublica.Text = "IP pública:"
        Me.lblIPpublica.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTimeoutComunicaciones
        '
        Me.lblTimeoutComunicaciones.AutoSize = True
        Me.lblTimeoutComunicaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTimeoutComunicaciones.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeoutComunicaciones.Location = New System.Drawing.Point(164, 97)
        Me.lblTimeoutComunicaciones.Name = "lblTimeoutComunicaciones"
        Me.lblTimeoutComunicaciones.Size = New System.Drawing.Size(38, 14)
        Me.lblTimeoutComunicaciones.TabIndex = 199
        Me.lblTimeoutComunicaciones.Text = "30:00"
        Me.lblTimeoutComunicaciones.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudServerPort
        '
        Me.nudServerPort.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudServerPort.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudServerPort.Location = New System.Drawing.Point(142, 62)
        Me.nudServerPort.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudServerPort.Name = "nudServerPort"
        Me.nudServerPort.Size = New System.Drawing.Size(53, 22)
        Me.nudServerPort.TabIndex = 201
        Me.nudServerPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudServerPort.Value = New Decimal(New Integer() {4040, 0, 0, 0})
        '
        'lnkVersionSw
        '
        Me.lnkVersionSw.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lnkVersionSw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkVersionSw.AutoSize = True
        Me.lnkVersionSw.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVersionSw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkVersionSw.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkVersionSw.Location = New System.Drawing.Point(5, 634)
        Me.lnkVersionSw.Name = "lnkVersionSw"
        Me.lnkVersionSw.Size = New System.Drawing.Size(81, 14)
        Me.lnkVersionSw.TabIndex = 109
        Me.lnkVersionSw.TabStop = True
        Me.lnkVersionSw.Text = "Versión X.X.X"
        '
        'pnlPuerto
        '
        Me.pnlPuerto.Controls.Add(Me.cmbPuertos)
        Me.pnlPuerto.Controls.Add(Me.chkMainRadio)
        Me.pnlPuerto.Controls.Add(Me.chkMainBluetooth)
        Me.pnlPuerto.Location = New System.Drawing.Point(12, 326)
        Me.pnlPuerto.Name = "pnlPuerto"
        Me.pnlPuerto.Size = New System.Drawing.Size(183, 32)
        Me.pnlPuerto.TabIndex = 9
        '
        'cmbPuertos
        '
        Me.cmbPuertos.AllowDropDownResize = False
        Me.cmbPuertos.AllowNull = True
        Me.cmbPuertos.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbPuertos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Location = New System.Drawing.Point(9, 7)
        Me.cmbPuertos.Name = "cmbPuertos"
        Me.cmbPuertos.Size = New System.Drawing.Size(85, 18)
        Me.cmbPuertos.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbPuertos.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPuertos.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.DisabledBackColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.DisabledBorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.White
        Me.cmbPuertos.Style.ReadOnlyEditorStyle.WatermarkForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbPuertos.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbPuertos.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPuertos.TabIndex = 211
        Me.cmbPuertos.Text = "None"
        Me.cmbPuertos.Watermark = "PUERTO"
        '
        'chkMainRadio
        '
        Me.chkMainRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMainRadio.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMainRadio.BackColor = System.Drawing.Color.White
        Me.chkMainRadio.BackgroundImage = My.Resources.Resources.IcoRadioOff
        Me.chkMainRadio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chkMainRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMainRadio.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainRadio.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainRadio.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainRadio.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.chkMainRadio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMainRadio.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMainRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkMainRadio.Location = New System.Drawing.Point(121, 2)
        Me.chkMainRadio.Name = "chkMainRadio"
        Me.chkMainRadio.Size = New System.Drawing.Size(28, 28)
        Me.chkMainRadio.TabIndex = 221
        Me.chkMainRadio.Tag = "0"
        Me.chkMainRadio.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.chkMainRadio.UseVisualStyleBackColor = False
        Me.chkMainRadio.Visible = False
        '
        'chkMainBluetooth
        '
        Me.chkMainBluetooth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMainBluetooth.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMainBluetooth.BackColor = System.Drawing.Color.White
        Me.chkMainBluetooth.BackgroundImage = My.Resources.Resources.IcoBTOff
        Me.chkMainBluetooth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chkMainBluetooth.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMainBluetooth.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.chkMainBluetooth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMainBluetooth.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMainBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkMainBluetooth.Location = New System.Drawing.Point(152, 2)
        Me.chkMainBluetooth.Name = "chkMainBluetooth"
        Me.chkMainBluetooth.Size = New System.Drawing.Size(28, 28)
        Me.chkMainBluetooth.TabIndex = 221
        Me.chkMainBluetooth.Tag = "0"
        Me.chkMainBluetooth.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.chkMainBluetooth.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.progBarMain)
        Me.Panel3.Controls.Add(Me.btnLeerBaliza)
        Me.Panel3.Controls.Add(Me.btnEscribirBaliza)
        Me.Panel3.Location = New System.Drawing.Point(0, 103)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(208, 90)
        Me.Panel3.TabIndex = 107
        '
        'progBarMain
        '
        Me.progBarMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progBarMain.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.FromThemes
        Me.progBarMain.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progBarMain.BackSegments = False
        Me.progBarMain.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.progBarMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.progBarMain.CustomText = Nothing
        Me.progBarMain.CustomWaitingRender = False
        Me.progBarMain.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progBarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progBarMain.ForegroundImage = Nothing
        Me.progBarMain.Location = New System.Drawing.Point(13, 79)
        Me.progBarMain.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progBarMain.Name = "progBarMain"
        Me.progBarMain.ProgressFallbackStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Blocks
        Me.progBarMain.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WaitingGradient
        Me.progBarMain.SegmentWidth = 12
        Me.progBarMain.Size = New System.Drawing.Size(182, 5)
        Me.progBarMain.TabIndex = 216
        Me.progBarMain.Text = "ProgressBarAdv1"
        Me.progBarMain.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.BottomLeft
        Me.progBarMain.TextShadow = False
        Me.progBarMain.TextVisible = False
        Me.progBarMain.ThemeName = "Office2016Colorful"
        Me.progBarMain.Visible = False
        Me.progBarMain.WaitingGradientWidth = 400
        '
        'btnLeerBaliza
        '
        Me.btnLeerBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerBaliza.AutoEllipsis = True
        Me.btnLeerBaliza.BackColor = System.Drawing.Color.White
        Me.btnLeerBaliza.BackgroundImage = My.Resources.Resources.Leer_Baliza_Blanco_300
        Me.btnLeerBaliza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeerBaliza.FlatAppearance.BorderSize = 0
        Me.btnLeerBaliza.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnLeerBaliza.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnLeerBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerBaliza.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnLeerBaliza.ForeColor = System.Drawing.Color.White
        Me.btnLeerBaliza.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnLeerBaliza.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerBaliza.IconSize = 30
        Me.btnLeerBaliza.Location = New System.Drawing.Point(33, 16)
        Me.btnLeerBaliza.Name = "btnLeerBaliza"
        Me.btnLeerBaliza.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnLeerBaliza.Rotation = 0.0R
        Me.btnLeerBaliza.Size = New System.Drawing.Size(55, 55)
        Me.btnLeerBaliza.TabIndex = 21
        Me.btnLeerBaliza.UseVisualStyleBackColor = False
        '
        'btnEscribirBaliza
        '
        Me.btnEscribirBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirBaliza.AutoEllipsis = True
        Me.btnEscribirBaliza.BackColor = System.Drawing.Color.White
        Me.btnEscribirBaliza.BackgroundImage = My.Resources.Resources.Escribir_Baliza_Blanco_300
        Me.btnEscribirBaliza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscribirBaliza.FlatAppearance.BorderSize = 0
        Me.btnEscribirBaliza.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnEscribirBaliza.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEscribirBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirBaliza.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEscribirBaliza.ForeColor = System.Drawing.Color.White
        Me.btnEscribirBaliza.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnEscribirBaliza.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirBaliza.IconSize = 30
        Me.btnEscribirBaliza.Location = New System.Drawing.Point(120, 16)
        Me.btnEscribirBaliza.Name = "btnEscribirBaliza"
        Me.btnEscribirBaliza.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnEscribirBaliza.Rotation = 0.0R
        Me.btnEscribirBaliza.Size = New System.Drawing.Size(55, 55)
        Me.btnEscribirBaliza.TabIndex = 21
        Me.btnEscribirBaliza.UseVisualStyleBackColor = False
        '
        'btnRemotas
        '
        Me.btnRemotas.AccessibleName = "Button"
        Me.btnRemotas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemotas.BackColor = System.Drawing.Color.White
        Me.btnRemotas.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemotas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRemotas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemotas.Location = New System.Drawing.Point(12, 293)
        Me.btnRemotas.Name = "btnRemotas"
        Me.btnRemotas.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnRemotas.Size = New System.Drawing.Size(183, 32)
        Me.btnRemotas.Style.BackColor = System.Drawing.Color.White
        Me.btnRemotas.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnRemotas.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnRemotas.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRemotas.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRemotas.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRemotas.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnRemotas.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRemotas.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnRemotas.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRemotas.TabIndex = 6
        Me.btnRemotas.Text = "REMOTAS"
        Me.btnRemotas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemotas.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnRemotas.UseVisualStyleBackColor = False
        '
        'btnConfiguracion
        '
        Me.btnConfiguracion.AccessibleName = "Button"
        Me.btnConfiguracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfiguracion.BackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.Location = New System.Drawing.Point(12, 194)
        Me.btnConfiguracion.Name = "btnConfiguracion"
        Me.btnConfiguracion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConfiguracion.Size = New System.Drawing.Size(183, 32)
        Me.btnConfiguracion.Style.BackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.TabIndex = 5
        Me.btnConfiguracion.Text = "CONF.  GENERAL"
        Me.btnConfiguracion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConfiguracion.UseVisualStyleBackColor = False
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.White
        Me.pnlLogo.Controls.Add(Me.picLogoTelsarex)
        Me.pnlLogo.Controls.Add(Me.lblTitulo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLogo.Location = New System.Drawing.Point(0, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(208, 102)
        Me.pnlLogo.TabIndex = 0
        '
        'picLogoTelsarex
        '
        Me.picLogoTelsarex.BackColor = System.Drawing.Color.White
        Me.picLogoTelsarex.Image = My.Resources.Resources.TELSAREX_logo
        Me.picLogoTelsarex.Location = New System.Drawing.Point(11, 6)
        Me.picLogoTelsarex.Name = "picLogoTelsarex"
        Me.picLogoTelsarex.Size = New System.Drawing.Size(184, 90)
        Me.picLogoTelsarex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoTelsarex.TabIndex = 0
        Me.picLogoTelsarex.TabStop = False
        '
        'pnlFondoBotonesMain
        '
        Me.pnlFondoBotonesMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBotonesMain.Location = New System.Drawing.Point(12, 0)
        Me.pnlFondoBotonesMain.Name = "pnlFondoBotonesMain"
        Me.pnlFondoBotonesMain.Size = New System.Drawing.Size(183, 379)
        Me.pnlFondoBotonesMain.TabIndex = 9
        '
        'lblInfoModoTest
        '
        Me.lblInfoModoTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoModoTest.AutoSize = True
        Me.lblInfoModoTest.BackColor = System.Drawing.Color.White
        Me.lblInfoModoTest.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoModoTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.lblInfoModoTest.Location = New System.Drawing.Point(100, 634)
        Me.lblInfoModoTest.Name = "lblInfoModoTest"
        Me.lblInfoModoTest.Size = New System.Drawing.Size(15, 15)
        Me.lblInfoModoTest.TabIndex = 198
        Me.lblInfoModoTest.Text = " -"
        Me.lblInfoModoTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoModoTest.Visible = False
        '
        'pnlAcciones
        '
        Me.pnlAcciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAcciones.Location = New System.Drawing.Point(208, 60)
        Me.pnlAcciones.Name = "pnlAcciones"
        Me.pnlAcciones.Size = New System.Drawing.Size(911, 0)
        Me.pnlAcciones.TabIndex = 2
        '
        'pnlConfiguracion
        '
        Me.pnlConfiguracion.AutoScroll = True
        Me.pnlConfiguracion.BackColor = System.Drawing.Color.White
        Me.pnlConfiguracion.Controls.Add(Me.pnlContenedorFormularios)
        Me.pnlConfiguracion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguracion.Location = New System.Drawing.Point(208, 60)
        Me.pnlConfiguracion.Name = "pnlConfiguracion"
        Me.pnlConfiguracion.Size = New System.Drawing.Size(911, 654)
        Me.pnlConfiguracion.TabIndex = 3
        '
        'pnlContenedorFormularios
        '
        Me.pnlContenedorFormularios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContenedorFormularios.AutoScroll = True
        Me.pnlContenedorFormularios.AutoScrollMinSize = New System.Drawing.Size(890, 570)
        Me.pnlContenedorFormularios.BackColor = System.Drawing.Color.White
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlLogoApp2)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlMQTTconf)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlMQTT)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton7)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton8)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton4)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton6)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton3)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton5)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton2)
        Me.pnlContenedorFormularios.Controls.Add(Me.IconButton1)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlGridBluetooth)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlBT)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlIP)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlRADIO)
        Me.pnlContenedorFormularios.Controls.Add(Me.lnkPuertos)
        Me.pnlContenedorFormularios.Controls.Add(Me.cmbListaPuertos2)
        Me.pnlContenedorFormularios.Controls.Add(Me.btnCerrar)
        Me.pnlContenedorFormularios.Controls.Add(Me.btnMaximizar)
        Me.pnlContenedorFormularios.Controls.Add(Me.btnMinimizar)
        Me.pnlContenedorFormularios.Controls.Add(Me.picLogoTELSAREXInv)
        Me.pnlContenedorFormularios.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlContenedorFormularios.Location = New System.Drawing.Point(1, 1)
        Me.pnlContenedorFormularios.Name = "pnlContenedorFormularios"
        Me.pnlContenedorFormularios.Size = New System.Drawing.Size(915, 650)
        Me.pnlContenedorFormularios.TabIndex = 1
        '
        'pnlMQTTconf
        '
        Me.pnlMQTTconf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlMQTTconf.Controls.Add(Me.Panel4)
        Me.pnlMQTTconf.Controls.Add(Me.Panel6)
        Me.pnlMQTTconf.Location = New System.Drawing.Point(457, 150)
        Me.pnlMQTTconf.Name = "pnlMQTTconf"
        Me.pnlMQTTconf.Size = New System.Drawing.Size(478, 394)
        Me.pnlMQTTconf.TabIndex = 232
        Me.pnlMQTTconf.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lblTituloMqtt)
        Me.Panel4.Controls.Add(Me.btnMQTTConfigCerrar)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(478, 34)
        Me.Panel4.TabIndex = 7
        '
        'lblTituloMqtt
        '
        Me.lblTituloMqtt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTituloMqtt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTituloMqtt.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.lblTituloMqtt.ForeColor = System.Drawing.Color.White
        Me.lblTituloMqtt.Location = New System.Drawing.Point(6, 0)
        Me.lblTituloMqtt.Name = "lblTituloMqtt"
        Me.lblTituloMqtt.Size = New System.Drawing.Size(424, 34)
        Me.lblTituloMqtt.TabIndex = 161
        Me.lblTituloMqtt.Text = "MQTT"
        Me.lblTituloMqtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMQTTConfigCerrar
        '
        Me.btnMQTTConfigCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMQTTConfigCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnMQTTConfigCerrar.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnMQTTConfigCerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMQTTConfigCerrar.FlatAppearance.BorderSize = 0
        Me.btnMQTTConfigCerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnMQTTConfigCerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnMQTTConfigCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMQTTConfigCerrar.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnMQTTConfigCerrar.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnMQTTConfigCerrar.Location = New System.Drawing.Point(441, 4)
        Me.btnMQTTConfigCerrar.Name = "btnMQTTConfigCerrar"
        Me.btnMQTTConfigCerrar.Size = New System.Drawing.Size(31, 27)
        Me.btnMQTTConfigCerrar.TabIndex = 160
        Me.btnMQTTConfigCerrar.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.nudConMQTT_TimeOut)
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.cmbConMQTT_Ssl)
        Me.Panel6.Controls.Add(Me.txtConMQTT_Password)
        Me.Panel6.Controls.Add(Me.txtConMQTT_Usuario)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Controls.Add(Me.txtConMQTT_Direccion)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.txtMqttTopic)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.btnMQTTGuardar)
        Me.Panel6.Controls.Add(Me.nudConMQTT_Puerto)
        Me.Panel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(1, 36)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(476, 357)
        Me.Panel6.TabIndex = 116
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 313)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 20)
        Me.Label16.TabIndex = 250
        Me.Label16.Text = "Timeout (m)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudConMQTT_TimeOut
        '
        Me.nudConMQTT_TimeOut.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudConMQTT_TimeOut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudConMQTT_TimeOut.Location = New System.Drawing.Point(93, 313)
        Me.nudConMQTT_TimeOut.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudConMQTT_TimeOut.Name = "nudConMQTT_TimeOut"
        Me.nudConMQTT_TimeOut.Size = New System.Drawing.Size(53, 22)
        Me.nudConMQTT_TimeOut.TabIndex = 249
        Me.nudConMQTT_TimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudConMQTT_TimeOut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(38, 79)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 2)
        Me.Panel2.TabIndex = 248
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(208, 175)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(27, 14)
        Me.Label23.TabIndex = 247
        Me.Label23.Text = "SSL"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbConMQTT_Ssl
        '
        Me.cmbConMQTT_Ssl.AllowDropDownResize = False
        Me.cmbConMQTT_Ssl.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbConMQTT_Ssl.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConMQTT_Ssl.Location = New System.Drawing.Point(237, 171)
        Me.cmbConMQTT_Ssl.Name = "cmbConMQTT_Ssl"
        Me.cmbConMQTT_Ssl.Padding = New System.Windows.Forms.Padding(7, 7, 0, 0)
        Me.cmbConMQTT_Ssl.Size = New System.Drawing.Size(115, 22)
        Me.cmbConMQTT_Ssl.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbConMQTT_Ssl.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbConMQTT_Ssl.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbConMQTT_Ssl.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConMQTT_Ssl.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbConMQTT_Ssl.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConMQTT_Ssl.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbConMQTT_Ssl.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConMQTT_Ssl.TabIndex = 246
        '
        'txtConMQTT_Password
        '
        Me.txtConMQTT_Password.BeforeTouchSize = New System.Drawing.Size(460, 35)
        Me.txtConMQTT_Password.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtConMQTT_Password.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConMQTT_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConMQTT_Password.CanApplyTheme = False
        Me.txtConMQTT_Password.CanOverrideStyle = True
        Me.txtConMQTT_Password.CornerRadius = 3
        Me.txtConMQTT_Password.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtConMQTT_Password.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConMQTT_Password.Location = New System.Drawing.Point(10, 269)
        Me.txtConMQTT_Password.Margin = New System.Windows.Forms.Padding(5)
        Me.txtConMQTT_Password.MaxLength = 32
        Me.txtConMQTT_Password.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConMQTT_Password.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtConMQTT_Password.Name = "txtConMQTT_Password"
        Me.txtConMQTT_Password.Size = New System.Drawing.Size(458, 22)
        Me.txtConMQTT_Password.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtConMQTT_Password.TabIndex = 238
        Me.txtConMQTT_Password.ThemeName = "Metro"
        Me.txtConMQTT_Password.ThemesEnabled = False
        Me.txtConMQTT_Password.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtConMQTT_Password.ThemeStyle.CornerRadius = 3
        Me.txtConMQTT_Password.UseBorderColorOnFocus = True
        '
        'txtConMQTT_Usuario
        '
        Me.txtConMQTT_Usuario.BeforeTouchSize = New System.Drawing.Size(460, 35)
        Me.txtConMQTT_Usuario.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtConMQTT_Usuario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConMQTT_Usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConMQTT_Usuario.CanApplyTheme = False
        Me.txtConMQTT_Usuario.CanOverrideStyle = True
        Me.txtConMQTT_Usuario.CornerRadius = 3
        Me.txtConMQTT_Usuario.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtConMQTT_Usuario.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConMQTT_Usuario.Location = New System.Drawing.Point(10, 220)
        Me.txtConMQTT_Usuario.Margin = New System.Windows.Forms.Padding(5)
        Me.txtConMQTT_Usuario.MaxLength = 32
        Me.txtConMQTT_Usuario.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConMQTT_Usuario.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtConMQTT_Usuario.Name = "txtConMQTT_Usuario"
        Me.txtConMQTT_Usuario.Size = New System.Drawing.Size(458, 22)
        Me.txtConMQTT_Usuario.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtConMQTT_Usuario.TabIndex = 237
        Me.txtConMQTT_Usuario.ThemeName = "Metro"
        Me.txtConMQTT_Usuario.ThemesEnabled = False
        Me.txtConMQTT_Usuario.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtConMQTT_Usuario.ThemeStyle.CornerRadius = 3
        Me.txtConMQTT_Usuario.UseBorderColorOnFocus = True
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 247)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(143, 20)
        Me.Label27.TabIndex = 236
        Me.Label27.Text = "Password servidor"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 198)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 20)
        Me.Label18.TabIndex = 235
        Me.Label18.Text = "Usuario servidor"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 172)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 20)
        Me.Label21.TabIndex = 234
        Me.Label21.Text = "Puerto servidor"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConMQTT_Direccion
        '
        Me.txtConMQTT_Direccion.BeforeTouchSize = New System.Drawing.Size(460, 35)
        Me.txtConMQTT_Direccion.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtConMQTT_Direccion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConMQTT_Direccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConMQTT_Direccion.CanApplyTheme = False
        Me.txtConMQTT_Direccion.CanOverrideStyle = True
        Me.txtConMQTT_Direccion.CornerRadius = 3
        Me.txtConMQTT_Direccion.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtConMQTT_Direccion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConMQTT_Direccion.Location = New System.Drawing.Point(10, 116)
        Me.txtConMQTT_Direccion.Margin = New System.Windows.Forms.Padding(5)
        Me.txtConMQTT_Direccion.MaxLength = 200
        Me.txtConMQTT_Direccion.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConMQTT_Direccion.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtConMQTT_Direccion.Multiline = True
        Me.txtConMQTT_Direccion.Name = "txtConMQTT_Direccion"
        Me.txtConMQTT_Direccion.Size = New System.Drawing.Size(458, 49)
        Me.txtConMQTT_Direccion.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtConMQTT_Direccion.TabIndex = 232
        Me.txtConMQTT_Direccion.ThemeName = "Metro"
        Me.txtConMQTT_Direccion.ThemesEnabled = False
        Me.txtConMQTT_Direccion.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtConMQTT_Direccion.ThemeStyle.CornerRadius = 3
        Me.txtConMQTT_Direccion.UseBorderColorOnFocus = True
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 97)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(122, 20)
        Me.Label22.TabIndex = 233
        Me.Label22.Text = "Dirección servidor"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMqttTopic
        '
        Me.txtMqttTopic.BeforeTouchSize = New System.Drawing.Size(460, 35)
        Me.txtMqttTopic.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtMqttTopic.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMqttTopic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMqttTopic.CanApplyTheme = False
        Me.txtMqttTopic.CanOverrideStyle = True
        Me.txtMqttTopic.CornerRadius = 3
        Me.txtMqttTopic.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtMqttTopic.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMqttTopic.Location = New System.Drawing.Point(10, 26)
        Me.txtMqttTopic.Margin = New System.Windows.Forms.Padding(5)
        Me.txtMqttTopic.MaxLength = 900
        Me.txtMqttTopic.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtMqttTopic.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtMqttTopic.Multiline = True
        Me.txtMqttTopic.Name = "txtMqttTopic"
        Me.txtMqttTopic.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMqttTopic.Size = New System.Drawing.Size(460, 35)
        Me.txtMqttTopic.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtMqttTopic.TabIndex = 229
        Me.txtMqttTopic.ThemeName = "Metro"
        Me.txtMqttTopic.ThemesEnabled = False
        Me.txtMqttTopic.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtMqttTopic.ThemeStyle.CornerRadius = 3
        Me.txtMqttTopic.UseBorderColorOnFocus = True
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(125, 15)
        Me.Label19.TabIndex = 227
        Me.Label19.Text = "Topic escritura"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMQTTGuardar
        '
        Me.btnMQTTGuardar.AccessibleName = "Button"
        Me.btnMQTTGuardar.AutoSize = True
        Me.btnMQTTGuardar.BackColor = System.Drawing.Color.White
        Me.btnMQTTGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMQTTGuardar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMQTTGuardar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTTGuardar.Location = New System.Drawing.Point(360, 307)
        Me.btnMQTTGuardar.Name = "btnMQTTGuardar"
        Me.btnMQTTGuardar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnMQTTGuardar.Size = New System.Drawing.Size(104, 30)
        Me.btnMQTTGuardar.Style.BackColor = System.Drawing.Color.White
        Me.btnMQTTGuardar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnMQTTGuardar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTTGuardar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTTGuardar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMQTTGuardar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnMQTTGuardar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnMQTTGuardar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnMQTTGuardar.TabIndex = 226
        Me.btnMQTTGuardar.Text = "Guardar"
        Me.btnMQTTGuardar.UseVisualStyleBackColor = False
        '
        'nudConMQTT_Puerto
        '
        Me.nudConMQTT_Puerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudConMQTT_Puerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudConMQTT_Puerto.Location = New System.Drawing.Point(108, 171)
        Me.nudConMQTT_Puerto.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudConMQTT_Puerto.Name = "nudConMQTT_Puerto"
        Me.nudConMQTT_Puerto.Size = New System.Drawing.Size(53, 22)
        Me.nudConMQTT_Puerto.TabIndex = 201
        Me.nudConMQTT_Puerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudConMQTT_Puerto.Value = New Decimal(New Integer() {1883, 0, 0, 0})
        '
        'pnlMQTT
        '
        Me.pnlMQTT.BackColor = System.Drawing.Color.White
        Me.pnlMQTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMQTT.Controls.Add(Me.pnlMQTT_TimeOut)
        Me.pnlMQTT.Controls.Add(Me.btnMQTTConfig)
        Me.pnlMQTT.Controls.Add(Me.lblMQTTEstadoConexion)
        Me.pnlMQTT.Controls.Add(Me.btnConMQTTConectar)
        Me.pnlMQTT.Controls.Add(Me.pboxConMQTTEstadoConexion)
        Me.pnlMQTT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlMQTT.Location = New System.Drawing.Point(240, 363)
        Me.pnlMQTT.Name = "pnlMQTT"
        Me.pnlMQTT.Size = New System.Drawing.Size(203, 108)
        Me.pnlMQTT.TabIndex = 230
        Me.pnlMQTT.Visible = False
        '
        'pnlMQTT_TimeOut
        '
        Me.pnlMQTT_TimeOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMQTT_TimeOut.Controls.Add(Me.picMainMQTTInfo)
        Me.pnlMQTT_TimeOut.Controls.Add(Me.btnMQTT_Cancelar2)
        Me.pnlMQTT_TimeOut.Controls.Add(Me.lblMQTT_TimeOut)
        Me.pnlMQTT_TimeOut.Controls.Add(Me.Label24)
        Me.pnlMQTT_TimeOut.Location = New System.Drawing.Point(2, 79)
        Me.pnlMQTT_TimeOut.Name = "pnlMQTT_TimeOut"
        Me.pnlMQTT_TimeOut.Size = New System.Drawing.Size(197, 25)
        Me.pnlMQTT_TimeOut.TabIndex = 209
        Me.pnlMQTT_TimeOut.Visible = False
        '
        'picMainMQTTInfo
        '
        Me.picMainMQTTInfo.Image = My.Resources.Resources.icoAweInfo
        Me.picMainMQTTInfo.Location = New System.Drawing.Point(1, 1)
        Me.picMainMQTTInfo.Name = "picMainMQTTInfo"
        Me.picMainMQTTInfo.Size = New System.Drawing.Size(21, 21)
        Me.picMainMQTTInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainMQTTInfo.TabIndex = 251
        Me.picMainMQTTInfo.TabStop = False
        '
        'btnMQTT_Cancelar2
        '
        Me.btnMQTT_Cancelar2.AutoEllipsis = True
        Me.btnMQTT_Cancelar2.BackColor = System.Drawing.Color.White
        Me.btnMQTT_Cancelar2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnMQTT_Cancelar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMQTT_Cancelar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMQTT_Cancelar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMQTT_Cancelar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMQTT_Cancelar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTT_Cancelar2.IconChar = FontAwesome.Sharp.IconChar.Times
        Me.btnMQTT_Cancelar2.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTT_Cancelar2.IconSize = 25
        Me.btnMQTT_Cancelar2.Location = New System.Drawing.Point(172, 1)
        Me.btnMQTT_Cancelar2.Name = "btnMQTT_Cancelar2"
        Me.btnMQTT_Cancelar2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnMQTT_Cancelar2.Rotation = 0.0R
        Me.btnMQTT_Cancelar2.Size = New System.Drawing.Size(21, 21)
        Me.btnMQTT_Cancelar2.TabIndex = 234
        Me.btnMQTT_Cancelar2.UseVisualStyleBackColor = False
        '
        'lblMQTT_TimeOut
        '
        Me.lblMQTT_TimeOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMQTT_TimeOut.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblMQTT_TimeOut.Location = New System.Drawing.Point(115, 2)
        Me.lblMQTT_TimeOut.Name = "lblMQTT_TimeOut"
        Me.lblMQTT_TimeOut.Size = New System.Drawing.Size(50, 20)
        Me.lblMQTT_TimeOut.TabIndex = 252
        Me.lblMQTT_TimeOut.Text = "0"
        Me.lblMQTT_TimeOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label24.Location = New System.Drawing.Point(33, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 14)
        Me.Label24.TabIndex = 251
        Me.Label24.Text = "Timeout (m):"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMQTTConfig
        '
        Me.btnMQTTConfig.AutoEllipsis = True
        Me.btnMQTTConfig.BackColor = System.Drawing.Color.White
        Me.btnMQTTConfig.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnMQTTConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMQTTConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMQTTConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMQTTConfig.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMQTTConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTTConfig.IconChar = FontAwesome.Sharp.IconChar.Cog
        Me.btnMQTTConfig.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMQTTConfig.IconSize = 25
        Me.btnMQTTConfig.Location = New System.Drawing.Point(6, 40)
        Me.btnMQTTConfig.Name = "btnMQTTConfig"
        Me.btnMQTTConfig.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnMQTTConfig.Rotation = 0.0R
        Me.btnMQTTConfig.Size = New System.Drawing.Size(26, 32)
        Me.btnMQTTConfig.TabIndex = 208
        Me.btnMQTTConfig.UseVisualStyleBackColor = False
        '
        'lblMQTTEstadoConexion
        '
        Me.lblMQTTEstadoConexion.AutoSize = True
        Me.lblMQTTEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMQTTEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMQTTEstadoConexion.Location = New System.Drawing.Point(3, 9)
        Me.lblMQTTEstadoConexion.Name = "lblMQTTEstadoConexion"
        Me.lblMQTTEstadoConexion.Size = New System.Drawing.Size(110, 14)
        Me.lblMQTTEstadoConexion.TabIndex = 199
        Me.lblMQTTEstadoConexion.Text = "Conexión : Cerrado"
        Me.lblMQTTEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnConMQTTConectar
        '
        Me.btnConMQTTConectar.AccessibleName = "Button"
        Me.btnConMQTTConectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConMQTTConectar.BackColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConMQTTConectar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConMQTTConectar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConMQTTConectar.Location = New System.Drawing.Point(39, 40)
        Me.btnConMQTTConectar.Name = "btnConMQTTConectar"
        Me.btnConMQTTConectar.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConMQTTConectar.Size = New System.Drawing.Size(154, 32)
        Me.btnConMQTTConectar.Style.BackColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConMQTTConectar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConMQTTConectar.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConMQTTConectar.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConMQTTConectar.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConMQTTConectar.TabIndex = 202
        Me.btnConMQTTConectar.Tag = "START"
        Me.btnConMQTTConectar.Text = "Conexión MQTT"
        Me.btnConMQTTConectar.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConMQTTConectar.UseVisualStyleBackColor = False
        '
        'pboxConMQTTEstadoConexion
        '
        Me.pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Resources.Rojo
        Me.pboxConMQTTEstadoConexion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pboxConMQTTEstadoConexion.Location = New System.Drawing.Point(175, 4)
        Me.pboxConMQTTEstadoConexion.Name = "pboxConMQTTEstadoConexion"
        Me.pboxConMQTTEstadoConexion.Size = New System.Drawing.Size(25, 25)
        Me.pboxConMQTTEstadoConexion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxConMQTTEstadoConexion.TabIndex = 203
        Me.pboxConMQTTEstadoConexion.TabStop = False
        '
        'IconButton7
        '
        Me.IconButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton7.AutoEllipsis = True
        Me.IconButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.IconButton7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton7.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton7.ForeColor = System.Drawing.Color.White
        Me.IconButton7.IconChar = FontAwesome.Sharp.IconChar.BluetoothB
        Me.IconButton7.IconColor = System.Drawing.Color.White
        Me.IconButton7.IconSize = 30
        Me.IconButton7.Location = New System.Drawing.Point(1110, 153)
        Me.IconButton7.Name = "IconButton7"
        Me.IconButton7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton7.Rotation = 0.0R
        Me.IconButton7.Size = New System.Drawing.Size(30, 30)
        Me.IconButton7.TabIndex = 229
        Me.IconButton7.UseVisualStyleBackColor = False
        Me.IconButton7.Visible = False
        '
        'IconButton8
        '
        Me.IconButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton8.AutoEllipsis = True
        Me.IconButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.IconButton8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton8.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton8.ForeColor = System.Drawing.Color.White
        Me.IconButton8.IconChar = FontAwesome.Sharp.IconChar.BroadcastTower
        Me.IconButton8.IconColor = System.Drawing.Color.White
        Me.IconButton8.IconSize = 30
        Me.IconButton8.Location = New System.Drawing.Point(1072, 153)
        Me.IconButton8.Name = "IconButton8"
        Me.IconButton8.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton8.Rotation = 0.0R
        Me.IconButton8.Size = New System.Drawing.Size(30, 30)
        Me.IconButton8.TabIndex = 228
        Me.IconButton8.UseVisualStyleBackColor = False
        Me.IconButton8.Visible = False
        '
        'IconButton4
        '
        Me.IconButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton4.AutoEllipsis = True
        Me.IconButton4.BackColor = System.Drawing.Color.White
        Me.IconButton4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton4.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton4.IconChar = FontAwesome.Sharp.IconChar.BroadcastTower
        Me.IconButton4.IconColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.IconButton4.IconSize = 30
        Me.IconButton4.Location = New System.Drawing.Point(1072, 118)
        Me.IconButton4.Name = "IconButton4"
        Me.IconButton4.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton4.Rotation = 0.0R
        Me.IconButton4.Size = New System.Drawing.Size(30, 30)
        Me.IconButton4.TabIndex = 227
        Me.IconButton4.UseVisualStyleBackColor = False
        Me.IconButton4.Visible = False
        '
        'IconButton6
        '
        Me.IconButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton6.AutoEllipsis = True
        Me.IconButton6.BackColor = System.Drawing.Color.White
        Me.IconButton6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton6.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton6.IconChar = FontAwesome.Sharp.IconChar.BluetoothB
        Me.IconButton6.IconColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.IconButton6.IconSize = 30
        Me.IconButton6.Location = New System.Drawing.Point(1110, 118)
        Me.IconButton6.Name = "IconButton6"
        Me.IconButton6.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton6.Rotation = 0.0R
        Me.IconButton6.Size = New System.Drawing.Size(30, 30)
        Me.IconButton6.TabIndex = 226
        Me.IconButton6.UseVisualStyleBackColor = False
        Me.IconButton6.Visible = False
        '
        'IconButton3
        '
        Me.IconButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton3.AutoEllipsis = True
        Me.IconButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton3.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton3.ForeColor = System.Drawing.Color.White
        Me.IconButton3.IconChar = FontAwesome.Sharp.IconChar.BluetoothB
        Me.IconButton3.IconColor = System.Drawing.Color.White
        Me.IconButton3.IconSize = 30
        Me.IconButton3.Location = New System.Drawing.Point(1186, 153)
        Me.IconButton3.Name = "IconButton3"
        Me.IconButton3.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton3.Rotation = 0.0R
        Me.IconButton3.Size = New System.Drawing.Size(30, 30)
        Me.IconButton3.TabIndex = 225
        Me.IconButton3.UseVisualStyleBackColor = False
        Me.IconButton3.Visible = False
        '
        'IconButton5
        '
        Me.IconButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton5.AutoEllipsis = True
        Me.IconButton5.BackColor = System.Drawing.Color.White
        Me.IconButton5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton5.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton5.IconChar = FontAwesome.Sharp.IconChar.BroadcastTower
        Me.IconButton5.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton5.IconSize = 30
        Me.IconButton5.Location = New System.Drawing.Point(1148, 118)
        Me.IconButton5.Name = "IconButton5"
        Me.IconButton5.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton5.Rotation = 0.0R
        Me.IconButton5.Size = New System.Drawing.Size(30, 30)
        Me.IconButton5.TabIndex = 224
        Me.IconButton5.UseVisualStyleBackColor = False
        Me.IconButton5.Visible = False
        '
        'IconButton2
        '
        Me.IconButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton2.AutoEllipsis = True
        Me.IconButton2.BackColor = System.Drawing.Color.White
        Me.IconButton2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton2.IconChar = FontAwesome.Sharp.IconChar.BluetoothB
        Me.IconButton2.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton2.IconSize = 30
        Me.IconButton2.Location = New System.Drawing.Point(1186, 118)
        Me.IconButton2.Name = "IconButton2"
        Me.IconButton2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton2.Rotation = 0.0R
        Me.IconButton2.Size = New System.Drawing.Size(30, 30)
        Me.IconButton2.TabIndex = 223
        Me.IconButton2.UseVisualStyleBackColor = False
        Me.IconButton2.Visible = False
        '
        'IconButton1
        '
        Me.IconButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton1.AutoEllipsis = True
        Me.IconButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.IconButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton1.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton1.ForeColor = System.Drawing.Color.White
        Me.IconButton1.IconChar = FontAwesome.Sharp.IconChar.BroadcastTower
        Me.IconButton1.IconColor = System.Drawing.Color.White
        Me.IconButton1.IconSize = 30
        Me.IconButton1.Location = New System.Drawing.Point(1148, 153)
        Me.IconButton1.Name = "IconButton1"
        Me.IconButton1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.IconButton1.Rotation = 0.0R
        Me.IconButton1.Size = New System.Drawing.Size(30, 30)
        Me.IconButton1.TabIndex = 223
        Me.IconButton1.UseVisualStyleBackColor = False
        Me.IconButton1.Visible = False
        '
        'pnlGridBluetooth
        '
        Me.pnlGridBluetooth.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlGridBluetooth.Controls.Add(Me.pnlTituloGrid)
        Me.pnlGridBluetooth.Controls.Add(Me.Panel5)
        Me.pnlGridBluetooth.Location = New System.Drawing.Point(12, 6)
        Me.pnlGridBluetooth.Name = "pnlGridBluetooth"
        Me.pnlGridBluetooth.Size = New System.Drawing.Size(756, 285)
        Me.pnlGridBluetooth.TabIndex = 220
        Me.pnlGridBluetooth.Visible = False
        '
        'pnlTituloGrid
        '
        Me.pnlTituloGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlTituloGrid.Controls.Add(Me.lblTituloGrid)
        Me.pnlTituloGrid.Controls.Add(Me.btnPanelBTcerrar)
        Me.pnlTituloGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTituloGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnlTituloGrid.Name = "pnlTituloGrid"
        Me.pnlTituloGrid.Size = New System.Drawing.Size(756, 34)
        Me.pnlTituloGrid.TabIndex = 7
        '
        'lblTituloGrid
        '
        Me.lblTituloGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTituloGrid.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.lblTituloGrid.ForeColor = System.Drawing.Color.White
        Me.lblTituloGrid.Location = New System.Drawing.Point(6, 0)
        Me.lblTituloGrid.Name = "lblTituloGrid"
        Me.lblTituloGrid.Size = New System.Drawing.Size(399, 34)
        Me.lblTituloGrid.TabIndex = 161
        Me.lblTituloGrid.Text = "Select and connect a device"
        Me.lblTituloGrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPanelBTcerrar
        '
        Me.btnPanelBTcerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPanelBTcerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnPanelBTcerrar.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnPanelBTcerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPanelBTcerrar.FlatAppearance.BorderSize = 0
        Me.btnPanelBTcerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnPanelBTcerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnPanelBTcerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPanelBTcerrar.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPanelBTcerrar.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPanelBTcerrar.Location = New System.Drawing.Point(719, 4)
        Me.btnPanelBTcerrar.Name = "btnPanelBTcerrar"
        Me.btnPanelBTcerrar.Size = New System.Drawing.Size(31, 27)
        Me.btnPanelBTcerrar.TabIndex = 160
        Me.btnPanelBTcerrar.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.txtLogBTPanel)
        Me.Panel5.Controls.Add(Me.pnlProgressbarFondo)
        Me.Panel5.Controls.Add(Me.btnBTConectar)
        Me.Panel5.Controls.Add(Me.btnBTRefrescar)
        Me.Panel5.Controls.Add(Me.dgvDispBT)
        Me.Panel5.Controls.Add(Me.nudPINBT)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(1, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(754, 248)
        Me.Panel5.TabIndex = 116
        '
        'txtLogBTPanel
        '
        Me.txtLogBTPanel.Location = New System.Drawing.Point(444, 12)
        Me.txtLogBTPanel.Multiline = True
        Me.txtLogBTPanel.Name = "txtLogBTPanel"
        Me.txtLogBTPanel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLogBTPanel.Size = New System.Drawing.Size(302, 229)
        Me.txtLogBTPanel.TabIndex = 229
        '
        'pnlProgressbarFondo
        '
        Me.pnlProgressbarFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlProgressbarFondo.Controls.Add(Me.pnlProgressbar)
        Me.pnlProgressbarFondo.Location = New System.Drawing.Point(12, 204)
        Me.pnlProgressbarFondo.Name = "pnlProgressbarFondo"
        Me.pnlProgressbarFondo.Size = New System.Drawing.Size(421, 40)
        Me.pnlProgressbarFondo.TabIndex = 9
        '
        'pnlProgressbar
        '
        Me.pnlProgressbar.BackColor = System.Drawing.Color.White
        Me.pnlProgressbar.Controls.Add(Me.pbarBluetooth)
        Me.pnlProgressbar.Controls.Add(Me.lblReintentosBT)
        Me.pnlProgressbar.Controls.Add(Me.btnBTCancelar)
        Me.pnlProgressbar.Location = New System.Drawing.Point(1, 1)
        Me.pnlProgressbar.Name = "pnlProgressbar"
        Me.pnlProgressbar.Size = New System.Drawing.Size(419, 38)
        Me.pnlProgressbar.TabIndex = 0
        '
        'pbarBluetooth
        '
        Me.pbarBluetooth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbarBluetooth.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.FromThemes
        Me.pbarBluetooth.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.pbarBluetooth.BackSegments = False
        Me.pbarBluetooth.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.pbarBluetooth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbarBluetooth.CustomText = Nothing
        Me.pbarBluetooth.CustomWaitingRender = False
        Me.pbarBluetooth.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pbarBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pbarBluetooth.ForegroundImage = Nothing
        Me.pbarBluetooth.Location = New System.Drawing.Point(8, 8)
        Me.pbarBluetooth.Maximum = 25
        Me.pbarBluetooth.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.pbarBluetooth.Name = "pbarBluetooth"
        Me.pbarBluetooth.ProgressFallbackStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Blocks
        Me.pbarBluetooth.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.WaitingGradient
        Me.pbarBluetooth.SegmentWidth = 12
        Me.pbarBluetooth.Size = New System.Drawing.Size(314, 24)
        Me.pbarBluetooth.TabIndex = 219
        Me.pbarBluetooth.Text = "ProgressBarAdv1"
        Me.pbarBluetooth.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.MiddleLeft
        Me.pbarBluetooth.TextShadow = False
        Me.pbarBluetooth.TextStyle = Syncfusion.Windows.Forms.Tools.ProgressBarTextStyles.Percentage
        Me.pbarBluetooth.TextVisible = False
        Me.pbarBluetooth.ThemeName = "Office2016Colorful"
        Me.pbarBluetooth.Value = 0
        Me.pbarBluetooth.WaitingGradientInterval = 20
        Me.pbarBluetooth.WaitingGradientWidth = 400
        '
        'lblReintentosBT
        '
        Me.lblReintentosBT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblReintentosBT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReintentosBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblReintentosBT.Location = New System.Drawing.Point(9, 13)
        Me.lblReintentosBT.Name = "lblReintentosBT"
        Me.lblReintentosBT.Size = New System.Drawing.Size(24, 14)
        Me.lblReintentosBT.TabIndex = 230
        Me.lblReintentosBT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBTCancelar
        '
        Me.btnBTCancelar.AccessibleName = "Button"
        Me.btnBTCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBTCancelar.AutoSize = True
        Me.btnBTCancelar.BackColor = System.Drawing.Color.White
        Me.btnBTCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTCancelar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTCancelar.Location = New System.Drawing.Point(332, 6)
        Me.btnBTCancelar.Name = "btnBTCancelar"
        Me.btnBTCancelar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBTCancelar.Size = New System.Drawing.Size(79, 30)
        Me.btnBTCancelar.Style.BackColor = System.Drawing.Color.White
        Me.btnBTCancelar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTCancelar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTCancelar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTCancelar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBTCancelar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBTCancelar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnBTCancelar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBTCancelar.TabIndex = 224
        Me.btnBTCancelar.Text = "Cancelar"
        Me.btnBTCancelar.UseVisualStyleBackColor = False
        '
        'btnBTConectar
        '
        Me.btnBTConectar.AccessibleName = "Button"
        Me.btnBTConectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBTConectar.AutoSize = True
        Me.btnBTConectar.BackColor = System.Drawing.Color.White
        Me.btnBTConectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTConectar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTConectar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectar.Location = New System.Drawing.Point(326, 209)
        Me.btnBTConectar.Name = "btnBTConectar"
        Me.btnBTConectar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBTConectar.Size = New System.Drawing.Size(104, 30)
        Me.btnBTConectar.Style.BackColor = System.Drawing.Color.White
        Me.btnBTConectar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTConectar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBTConectar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBTConectar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnBTConectar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBTConectar.TabIndex = 226
        Me.btnBTConectar.Text = "Connect"
        Me.btnBTConectar.UseVisualStyleBackColor = False
        '
        'btnBTRefrescar
        '
        Me.btnBTRefrescar.AccessibleName = "Button"
        Me.btnBTRefrescar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBTRefrescar.AutoSize = True
        Me.btnBTRefrescar.BackColor = System.Drawing.Color.White
        Me.btnBTRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTRefrescar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTRefrescar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTRefrescar.Location = New System.Drawing.Point(15, 209)
        Me.btnBTRefrescar.Name = "btnBTRefrescar"
        Me.btnBTRefrescar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBTRefrescar.Size = New System.Drawing.Size(104, 30)
        Me.btnBTRefrescar.Style.BackColor = System.Drawing.Color.White
        Me.btnBTRefrescar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTRefrescar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTRefrescar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTRefrescar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBTRefrescar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBTRefrescar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnBTRefrescar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBTRefrescar.TabIndex = 225
        Me.btnBTRefrescar.Text = "Refresh"
        Me.btnBTRefrescar.UseVisualStyleBackColor = False
        '
        'dgvDispBT
        '
        Me.dgvDispBT.AllowUserToAddRows = False
        Me.dgvDispBT.AllowUserToDeleteRows = False
        Me.dgvDispBT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDispBT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvDispBT.BackgroundColor = System.Drawing.Color.White
        Me.dgvDispBT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dgvDispBT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvDispBT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDispBT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvDispBT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cProducto, Me.cMAC, Me.cInfo})
        Me.dgvDispBT.EnableHeadersVisualStyles = False
        Me.dgvDispBT.GridColor = System.Drawing.Color.Silver
        Me.dgvDispBT.Location = New System.Drawing.Point(12, 12)
        Me.dgvDispBT.MultiSelect = False
        Me.dgvDispBT.Name = "dgvDispBT"
        Me.dgvDispBT.ReadOnly = True
        Me.dgvDispBT.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvDispBT.RowHeadersVisible = False
        Me.dgvDispBT.RowHeadersWidth = 4
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvDispBT.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDispBT.RowTemplate.Height = 50
        Me.dgvDispBT.RowTemplate.ReadOnly = True
        Me.dgvDispBT.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDispBT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDispBT.ShowCellErrors = False
        Me.dgvDispBT.ShowEditingIcon = False
        Me.dgvDispBT.ShowRowErrors = False
        Me.dgvDispBT.Size = New System.Drawing.Size(421, 186)
        Me.dgvDispBT.TabIndex = 115
        '
        'cProducto
        '
        Me.cProducto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProducto.HeaderText = "Producto"
        Me.cProducto.Name = "cProducto"
        Me.cProducto.ReadOnly = True
        '
        'cMAC
        '
        Me.cMAC.HeaderText = "MAC"
        Me.cMAC.Name = "cMAC"
        Me.cMAC.ReadOnly = True
        Me.cMAC.Width = 63
        '
        'cInfo
        '
        Me.cInfo.HeaderText = "Info"
        Me.cInfo.Name = "cInfo"
        Me.cInfo.ReadOnly = True
        Me.cInfo.Width = 56
        '
        'nudPINBT
        '
        Me.nudPINBT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nudPINBT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPINBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPINBT.Location = New System.Drawing.Point(262, 214)
        Me.nudPINBT.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudPINBT.Name = "nudPINBT"
        Me.nudPINBT.Size = New System.Drawing.Size(53, 22)
        Me.nudPINBT.TabIndex = 227
        Me.nudPINBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPINBT.Value = New Decimal(New Integer() {123, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(217, 215)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 19)
        Me.Label15.TabIndex = 228
        Me.Label15.Text = "PIN"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlBT
        '
        Me.pnlBT.BackColor = System.Drawing.Color.White
        Me.pnlBT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBT.Controls.Add(Me.txtLogBT)
        Me.pnlBT.Controls.Add(Me.lblBTEstadoConexion)
        Me.pnlBT.Controls.Add(Me.btnBTConectarMain)
        Me.pnlBT.Controls.Add(Me.pboxConBTEstadoConexion)
        Me.pnlBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlBT.Location = New System.Drawing.Point(239, 477)
        Me.pnlBT.Name = "pnlBT"
        Me.pnlBT.Size = New System.Drawing.Size(203, 109)
        Me.pnlBT.TabIndex = 205
        Me.pnlBT.Visible = False
        '
        'txtLogBT
        '
        Me.txtLogBT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtLogBT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogBT.Location = New System.Drawing.Point(3, 77)
        Me.txtLogBT.Name = "txtLogBT"
        Me.txtLogBT.Size = New System.Drawing.Size(195, 28)
        Me.txtLogBT.TabIndex = 204
        Me.txtLogBT.Text = "log: "
        Me.txtLogBT.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblBTEstadoConexion
        '
        Me.lblBTEstadoConexion.AutoSize = True
        Me.lblBTEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBTEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBTEstadoConexion.Location = New System.Drawing.Point(3, 9)
        Me.lblBTEstadoConexion.Name = "lblBTEstadoConexion"
        Me.lblBTEstadoConexion.Size = New System.Drawing.Size(110, 14)
        Me.lblBTEstadoConexion.TabIndex = 199
        Me.lblBTEstadoConexion.Text = "Conexión : Cerrado"
        Me.lblBTEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnBTConectarMain
        '
        Me.btnBTConectarMain.AccessibleName = "Button"
        Me.btnBTConectarMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBTConectarMain.BackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTConectarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBTConectarMain.Location = New System.Drawing.Point(9, 38)
        Me.btnBTConectarMain.Name = "btnBTConectarMain"
        Me.btnBTConectarMain.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnBTConectarMain.Size = New System.Drawing.Size(184, 32)
        Me.btnBTConectarMain.Style.BackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.DisabledForeColor = System.Drawing.Color.DarkGray
        Me.btnBTConectarMain.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.TabIndex = 202
        Me.btnBTConectarMain.Tag = "START"
        Me.btnBTConectarMain.Text = "Conexión BLUETOOTH"
        Me.btnBTConectarMain.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnBTConectarMain.UseVisualStyleBackColor = False
        '
        'pboxConBTEstadoConexion
        '
        Me.pboxConBTEstadoConexion.BackgroundImage = My.Resources.Resources.Rojo
        Me.pboxConBTEstadoConexion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pboxConBTEstadoConexion.Location = New System.Drawing.Point(175, 4)
        Me.pboxConBTEstadoConexion.Name = "pboxConBTEstadoConexion"
        Me.pboxConBTEstadoConexion.Size = New System.Drawing.Size(25, 25)
        Me.pboxConBTEstadoConexion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxConBTEstadoConexion.TabIndex = 203
        Me.pboxConBTEstadoConexion.TabStop = False
        '
        'pnlIP
        '
        Me.pnlIP.BackColor = System.Drawing.Color.White
        Me.pnlIP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIP.Controls.Add(Me.lblIpEstadoConexion)
        Me.pnlIP.Controls.Add(Me.btnConIpConectar)
        Me.pnlIP.Controls.Add(Me.pboxConIpEstadoConexion)
        Me.pnlIP.Controls.Add(Me.Label17)
        Me.pnlIP.Controls.Add(Me.txtConIpIP)
        Me.pnlIP.Controls.Add(Me.nudConIpPuerto)
        Me.pnlIP.Controls.Add(Me.warningIP)
        Me.pnlIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlIP.Location = New System.Drawing.Point(30, 363)
        Me.pnlIP.Name = "pnlIP"
        Me.pnlIP.Size = New System.Drawing.Size(203, 118)
        Me.pnlIP.TabIndex = 205
        Me.pnlIP.Visible = False
        '
        'lblIpEstadoConexion
        '
        Me.lblIpEstadoConexion.AutoSize = True
        Me.lblIpEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblIpEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIpEstadoConexion.Location = New System.Drawing.Point(3, 9)
        Me.lblIpEstadoConexion.Name = "lblIpEstadoConexion"
        Me.lblIpEstadoConexion.Size = New System.Drawing.Size(110, 14)
        Me.lblIpEstadoConexion.TabIndex = 199
        Me.lblIpEstadoConexion.Text = "Conexión : Cerrado"
        Me.lblIpEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'warningIP
        '
        Me.warningIP.AutoSize = True
        Me.warningIP.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.warningIP.Location = New System.Drawing.Point(3, 100)
        Me.warningIP.Name = "warningIP"
        Me.warningIP.Size = New System.Drawing.Size(0, 13)
        Me.warningIP.Visible = False
        '
        'btnConIpConectar
        '
        Me.btnConIpConectar.AccessibleName = "Button"
        Me.btnConIpConectar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConIpConectar.BackColor = System.Drawing.Color.White
        Me.btnConIpConectar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConIpConectar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConIpConectar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConIpConectar.Location = New System.Drawing.Point(9, 76)
        Me.btnConIpConectar.Name = "btnConIpConectar"
        Me.btnConIpConectar.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConIpConectar.Size = New System.Drawing.Size(184, 32)
        Me.btnConIpConectar.Style.BackColor = System.Drawing.Color.White
        Me.btnConIpConectar.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConIpConectar.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConIpConectar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConIpConectar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConIpConectar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConIpConectar.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConIpConectar.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConIpConectar.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConIpConectar.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConIpConectar.TabIndex = 202
        Me.btnConIpConectar.Tag = "START"
        Me.btnConIpConectar.Text = "Conexión GPRS"
        Me.btnConIpConectar.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConIpConectar.UseVisualStyleBackColor = False
        '
        'pboxConIpEstadoConexion
        '
        Me.pboxConIpEstadoConexion.BackgroundImage = My.Resources.Resources.Rojo
        Me.pboxConIpEstadoConexion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pboxConIpEstadoConexion.Location = New System.Drawing.Point(175, 4)
        Me.pboxConIpEstadoConexion.Name = "pboxConIpEstadoConexion"
        Me.pboxConIpEstadoConexion.Size = New System.Drawing.Size(25, 25)
        Me.pboxConIpEstadoConexion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxConIpEstadoConexion.TabIndex = 203
        Me.pboxConIpEstadoConexion.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 14)
        Me.Label17.TabIndex = 199
        Me.Label17.Text = "IP"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtConIpIP
        '
        Me.txtConIpIP.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.txtConIpIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConIpIP.Location = New System.Drawing.Point(23, 42)
        Me.txtConIpIP.Name = "txtConIpIP"
        Me.txtConIpIP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtConIpIP.Size = New System.Drawing.Size(116, 22)
        Me.txtConIpIP.TabIndex = 200
        Me.txtConIpIP.Text = "127.0.0.1"
        Me.txtConIpIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConIpIP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'nudConIpPuerto
        '
        Me.nudConIpPuerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudConIpPuerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudConIpPuerto.Location = New System.Drawing.Point(145, 42)
        Me.nudConIpPuerto.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudConIpPuerto.Name = "nudConIpPuerto"
        Me.nudConIpPuerto.Size = New System.Drawing.Size(53, 22)
        Me.nudConIpPuerto.TabIndex = 201
        Me.nudConIpPuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudConIpPuerto.Value = New Decimal(New Integer() {4040, 0, 0, 0})
        '
        'pnlRADIO
        '
        Me.pnlRADIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRADIO.Controls.Add(Me.Label12)
        Me.pnlRADIO.Controls.Add(Me.Label14)
        Me.pnlRADIO.Controls.Add(Me.lblMainRadioReintentos)
        Me.pnlRADIO.Controls.Add(Me.nudMainRadioTimeOut)
        Me.pnlRADIO.Controls.Add(Me.nudMainRadioNumEstacion)
        Me.pnlRADIO.Controls.Add(Me.Label13)
        Me.pnlRADIO.Controls.Add(Me.lblMainbRadioEsperando)
        Me.pnlRADIO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlRADIO.Location = New System.Drawing.Point(30, 490)
        Me.pnlRADIO.Name = "pnlRADIO"
        Me.pnlRADIO.Size = New System.Drawing.Size(203, 85)
        Me.pnlRADIO.TabIndex = 113
        Me.pnlRADIO.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 15)
        Me.Label12.TabIndex = 164
        Me.Label12.Text = "Num. Estación"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(3, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 15)
        Me.Label14.TabIndex = 171
        Me.Label14.Text = "Radio"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMainRadioReintentos
        '
        Me.lblMainRadioReintentos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainRadioReintentos.ForeColor = System.Drawing.Color.White
        Me.lblMainRadioReintentos.Location = New System.Drawing.Point(95, 63)
        Me.lblMainRadioReintentos.Name = "lblMainRadioReintentos"
        Me.lblMainRadioReintentos.Size = New System.Drawing.Size(107, 21)
        Me.lblMainRadioReintentos.TabIndex = 170
        Me.lblMainRadioReintentos.Text = "reintentos"
        Me.lblMainRadioReintentos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMainRadioReintentos.Visible = False
        '
        'nudMainRadioTimeOut
        '
        Me.nudMainRadioTimeOut.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMainRadioTimeOut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMainRadioTimeOut.Location = New System.Drawing.Point(113, 37)
        Me.nudMainRadioTimeOut.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudMainRadioTimeOut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMainRadioTimeOut.Name = "nudMainRadioTimeOut"
        Me.nudMainRadioTimeOut.Size = New System.Drawing.Size(81, 22)
        Me.nudMainRadioTimeOut.TabIndex = 167
        Me.nudMainRadioTimeOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudMainRadioTimeOut.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudMainRadioNumEstacion
        '
        Me.nudMainRadioNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMainRadioNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudMainRadioNumEstacion.Location = New System.Drawing.Point(113, 13)
        Me.nudMainRadioNumEstacion.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nudMainRadioNumEstacion.Name = "nudMainRadioNumEstacion"
        Me.nudMainRadioNumEstacion.Size = New System.Drawing.Size(81, 22)
        Me.nudMainRadioNumEstacion.TabIndex = 165
        Me.nudMainRadioNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(29, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 166
        Me.Label13.Text = "Timeout (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMainbRadioEsperando
        '
        Me.lblMainbRadioEsperando.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainbRadioEsperando.ForeColor = System.Drawing.Color.White
        Me.lblMainbRadioEsperando.Location = New System.Drawing.Point(-1, 63)
        Me.lblMainbRadioEsperando.Name = "lblMainbRadioEsperando"
        Me.lblMainbRadioEsperando.Size = New System.Drawing.Size(203, 21)
        Me.lblMainbRadioEsperando.TabIndex = 169
        Me.lblMainbRadioEsperando.Text = "Esperando..."
        Me.lblMainbRadioEsperando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMainbRadioEsperando.Visible = False
        '
        'mnuContextual
        '
        Me.mnuContextual.DropShadowEnabled = False
        Me.mnuContextual.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpcion1, Me.ToolStripSeparator1, Me.ToolStripMenuItem1})
        Me.mnuContextual.MetroColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.mnuContextual.Name = "mnuContextual"
        Me.mnuContextual.ShowImageMargin = False
        Me.mnuContextual.Size = New System.Drawing.Size(98, 81)
        Me.mnuContextual.Style = Syncfusion.Windows.Forms.Tools.ContextMenuStripEx.ContextMenuStyle.Metro
        Me.mnuContextual.Text = "OPCIONES"
        Me.mnuContextual.ThemeName = "Office2016Black"
        Me.mnuContextual.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        'mnuOpcion1
        '
        Me.mnuOpcion1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuOpcion1.Name = "mnuOpcion1"
        Me.mnuOpcion1.Size = New System.Drawing.Size(97, 22)
        Me.mnuOpcion1.Text = "Opción 1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(94, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripMenuItem1.Text = "Opción 2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ImageListFlags
        '
        Me.ImageListFlags.ImageStream = CType(resources.GetObject("ImageListFlags.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFlags.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListFlags.Images.SetKeyName(0, "flagEn.PNG")
        Me.ImageListFlags.Images.SetKeyName(1, "flagFr.PNG")
        Me.ImageListFlags.Images.SetKeyName(2, "flagSp.PNG")
        '
        'ImageListButtons
        '
        Me.ImageListButtons.ImageStream = CType(resources.GetObject("ImageListButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListButtons.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListButtons.Images.SetKeyName(0, "Mini01.png")
        Me.ImageListButtons.Images.SetKeyName(1, "Maxi01.png")
        Me.ImageListButtons.Images.SetKeyName(2, "Cerrar01.png")
        '
        'tmrConexionGPRS
        '
        Me.tmrConexionGPRS.Interval = 1000
        '
        'tmrpbarBT
        '
        Me.tmrpbarBT.Interval = 1000
        '
        'tmrConexionMQTT
        '
        Me.tmrConexionMQTT.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1119, 714)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlConfiguracion)
        Me.Controls.Add(Me.pnlAcciones)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 575)
        Me.Name = "frmMain"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitulo.ResumeLayout(False)
        CType(Me.pnlLogoApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIdiomas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLogoApp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoTELSAREXInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.pnlGPRS.ResumeLayout(False)
        Me.pnlGPRS.PerformLayout()
        CType(Me.nudTimeoutConexionGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxEstadoConexionGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudServerPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPuerto.ResumeLayout(False)
        CType(Me.cmbPuertos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.progBarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogo.ResumeLayout(False)
        CType(Me.picLogoTelsarex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfiguracion.ResumeLayout(False)
        Me.pnlContenedorFormularios.ResumeLayout(False)
        Me.pnlContenedorFormularios.PerformLayout()
        Me.pnlMQTTconf.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.nudConMQTT_TimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConMQTT_Ssl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConMQTT_Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConMQTT_Usuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConMQTT_Direccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMqttTopic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConMQTT_Puerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMQTT.ResumeLayout(False)
        Me.pnlMQTT.PerformLayout()
        Me.pnlMQTT_TimeOut.ResumeLayout(False)
        Me.pnlMQTT_TimeOut.PerformLayout()
        CType(Me.picMainMQTTInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pboxConMQTTEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridBluetooth.ResumeLayout(False)
        Me.pnlTituloGrid.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlProgressbarFondo.ResumeLayout(False)
        Me.pnlProgressbar.ResumeLayout(False)
        Me.pnlProgressbar.PerformLayout()
        CType(Me.pbarBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPINBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBT.ResumeLayout(False)
        Me.pnlBT.PerformLayout()
        CType(Me.pboxConBTEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIP.ResumeLayout(False)
        Me.pnlIP.PerformLayout()
        CType(Me.pboxConIpEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConIpPuerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRADIO.ResumeLayout(False)
        CType(Me.nudMainRadioTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMainRadioNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContextual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
