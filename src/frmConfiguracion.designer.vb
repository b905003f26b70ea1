Partial Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CustomImageCollection1 As Syncfusion.Windows.Forms.Tools.CustomImageCollection = New Syncfusion.Windows.Forms.Tools.CustomImageCollection()
        Dim ResetButton1 As Syncfusion.Windows.Forms.Tools.ResetButton = New Syncfusion.Windows.Forms.Tools.ResetButton()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxGpsInfoSincro = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.btnGPSautoDeteccion = New FontAwesome.Sharp.IconButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblGpsActualmenteEsHorarioVerano = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGpsOcasoLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsOrtoLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsFechaHoraLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGpsSatelitesEnUso = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGpsFechaHoraUTC = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsCalidadGPS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsSatelitesDetectados = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.RatingControlGPS = New Syncfusion.Windows.Forms.Tools.RatingControl()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtGpsLatReal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtGpsLonReal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxGpsConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.cmbGpsZonasHorarias = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.pnlGPS_RelojAstroFechas = New System.Windows.Forms.Panel()
        Me.nudGpsHorarioVeranoMesFin = New System.Windows.Forms.NumericUpDown()
        Me.nudGpsHorarioVeranoMesIni = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkGpsConZonaVerano = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gboxGpsFunciones = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.nudProTimeoutEfemerides = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudProMinutosWakeUpGps = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudProCalidadMinGps = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudProMinSatelitesSincroGps = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.nudProMinutosSleepGps = New System.Windows.Forms.NumericUpDown()
        Me.gboxGpsConfiguracion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtGsmPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.pnlConfNotaInterna = New System.Windows.Forms.Panel()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.lblConfNotaTitulo = New System.Windows.Forms.Label()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.txtConfNota = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnConfGrabarNota = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnConfLeerNota = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.picFotoOrtoOcasoMinutosOffset = New System.Windows.Forms.PictureBox()
        Me.nudFotoOffsetSeguridad = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblInfoVersion = New System.Windows.Forms.Label()
        Me.pnlProBotones = New System.Windows.Forms.Panel()
        Me.btnShowConsola = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConfNotaInfo = New Syncfusion.WinForms.Controls.SfButton()
        Me.picExisteNota = New System.Windows.Forms.PictureBox()
        Me.lblInfoNsDestellador = New System.Windows.Forms.Label()
        Me.lblInfoVersionHardware = New System.Windows.Forms.Label()
        Me.lblInfoVersionFirmware = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtComBluetoothPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtInfoNombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.nudProAlPanelSolar = New System.Windows.Forms.NumericUpDown()
        Me.nudProPanelSolarDesactivado = New System.Windows.Forms.NumericUpDown()
        Me.nudProPanelSolarActivado = New System.Windows.Forms.NumericUpDown()
        Me.txtProPartNumber = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtProNsBaliza = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudProAlarmaBateriaOFF = New System.Windows.Forms.NumericUpDown()
        Me.nudProAlarmaBateriaON = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudGsmNumEstacion = New System.Windows.Forms.NumericUpDown()
        CType(Me.gboxGpsInfoSincro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsInfoSincro.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtGpsOcasoLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsOrtoLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsFechaHoraLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsSatelitesEnUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsFechaHoraUTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsCalidadGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsSatelitesDetectados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsLatReal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsLonReal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsConfig.SuspendLayout()
        CType(Me.cmbGpsZonasHorarias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGPS_RelojAstroFechas.SuspendLayout()
        CType(Me.nudGpsHorarioVeranoMesFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGpsHorarioVeranoMesIni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsFunciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsFunciones.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nudProTimeoutEfemerides, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProMinutosWakeUpGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProCalidadMinGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProMinSatelitesSincroGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProMinutosSleepGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsConfiguracion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsConfiguracion.SuspendLayout()
        CType(Me.txtGsmPass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfNotaInterna.SuspendLayout()
        Me.Panel.SuspendLayout()
        CType(Me.txtConfNota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.picFotoOrtoOcasoMinutosOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoOffsetSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProBotones.SuspendLayout()
        CType(Me.picExisteNota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComBluetoothPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProAlPanelSolar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProPanelSolarDesactivado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProPanelSolarActivado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProNsBaliza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProAlarmaBateriaOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProAlarmaBateriaON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmNumEstacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(900, 35)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "CONFIGURACIÓN"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxGpsInfoSincro
        '
        Me.gboxGpsInfoSincro.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsInfoSincro.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsInfoSincro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsInfoSincro.Controls.Add(Me.btnGPSautoDeteccion)
        Me.gboxGpsInfoSincro.Controls.Add(Me.Panel2)
        Me.gboxGpsInfoSincro.Controls.Add(Me.Label19)
        Me.gboxGpsInfoSincro.Controls.Add(Me.txtGpsLatReal)
        Me.gboxGpsInfoSincro.Controls.Add(Me.Label21)
        Me.gboxGpsInfoSincro.Controls.Add(Me.Label20)
        Me.gboxGpsInfoSincro.Controls.Add(Me.txtGpsLonReal)
        Me.gboxGpsInfoSincro.CornerRadius = 15
        Me.gboxGpsInfoSincro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsInfoSincro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsInfoSincro.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.Location = New System.Drawing.Point(12, 270)
        Me.gboxGpsInfoSincro.Name = "gboxGpsInfoSincro"
        Me.gboxGpsInfoSincro.Size = New System.Drawing.Size(465, 345)
        Me.gboxGpsInfoSincro.TabIndex = 112
        Me.gboxGpsInfoSincro.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsInfoSincro.ThemeStyle.BorderThickness = 3
        Me.gboxGpsInfoSincro.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'btnGPSautoDeteccion
        '
        Me.btnGPSautoDeteccion.AutoEllipsis = True
        Me.btnGPSautoDeteccion.BackColor = System.Drawing.Color.White
        Me.btnGPSautoDeteccion.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnGPSautoDeteccion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGPSautoDeteccion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGPSautoDeteccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGPSautoDeteccion.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnGPSautoDeteccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSautoDeteccion.IconChar = FontAwesome.Sharp.IconChar.Crosshairs
        Me.btnGPSautoDeteccion.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPSautoDeteccion.IconSize = 30
        Me.btnGPSautoDeteccion.Location = New System.Drawing.Point(383, 64)
        Me.btnGPSautoDeteccion.Name = "btnGPSautoDeteccion"
        Me.btnGPSautoDeteccion.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnGPSautoDeteccion.Rotation = 0R
        Me.btnGPSautoDeteccion.Size = New System.Drawing.Size(33, 33)
        Me.btnGPSautoDeteccion.TabIndex = 110
        Me.btnGPSautoDeteccion.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblGpsActualmenteEsHorarioVerano)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtGpsOcasoLocal)
        Me.Panel2.Controls.Add(Me.txtGpsOrtoLocal)
        Me.Panel2.Controls.Add(Me.txtGpsFechaHoraLocal)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtGpsSatelitesEnUso)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtGpsFechaHoraUTC)
        Me.Panel2.Controls.Add(Me.txtGpsCalidadGPS)
        Me.Panel2.Controls.Add(Me.txtGpsSatelitesDetectados)
        Me.Panel2.Controls.Add(Me.RatingControlGPS)
        Me.Panel2.Location = New System.Drawing.Point(39, 121)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(377, 184)
        Me.Panel2.TabIndex = 91
        '
        'lblGpsActualmenteEsHorarioVerano
        '
        Me.lblGpsActualmenteEsHorarioVerano.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGpsActualmenteEsHorarioVerano.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsActualmenteEsHorarioVerano.Location = New System.Drawing.Point(332, 155)
        Me.lblGpsActualmenteEsHorarioVerano.Name = "lblGpsActualmenteEsHorarioVerano"
        Me.lblGpsActualmenteEsHorarioVerano.Size = New System.Drawing.Size(39, 26)
        Me.lblGpsActualmenteEsHorarioVerano.TabIndex = 112
        Me.lblGpsActualmenteEsHorarioVerano.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(321, 26)
        Me.Label8.TabIndex = 111
        Me.Label8.Text = "Actualmente es horario de verano"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(203, 20)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "Orto / Ocaso"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 22)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Fecha / Hora UTC"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(291, 131)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 14)
        Me.Label11.TabIndex = 93
        Me.Label11.Text = "/"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(314, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 14)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "/"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsOcasoLocal
        '
        Me.txtGpsOcasoLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsOcasoLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsOcasoLocal.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsOcasoLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsOcasoLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsOcasoLocal.CanApplyTheme = False
        Me.txtGpsOcasoLocal.CanOverrideStyle = True
        Me.txtGpsOcasoLocal.CornerRadius = 3
        Me.txtGpsOcasoLocal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsOcasoLocal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsOcasoLocal.Location = New System.Drawing.Point(310, 127)
        Me.txtGpsOcasoLocal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsOcasoLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsOcasoLocal.Name = "txtGpsOcasoLocal"
        Me.txtGpsOcasoLocal.ReadOnly = True
        Me.txtGpsOcasoLocal.Size = New System.Drawing.Size(65, 22)
        Me.txtGpsOcasoLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsOcasoLocal.TabIndex = 92
        Me.txtGpsOcasoLocal.TabStop = False
        Me.txtGpsOcasoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsOcasoLocal.ThemeName = "Metro"
        Me.txtGpsOcasoLocal.ThemesEnabled = False
        Me.txtGpsOcasoLocal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsOcasoLocal.ThemeStyle.CornerRadius = 3
        Me.txtGpsOcasoLocal.UseBorderColorOnFocus = True
        '
        'txtGpsOrtoLocal
        '
        Me.txtGpsOrtoLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsOrtoLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsOrtoLocal.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsOrtoLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsOrtoLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsOrtoLocal.CanApplyTheme = False
        Me.txtGpsOrtoLocal.CanOverrideStyle = True
        Me.txtGpsOrtoLocal.CornerRadius = 3
        Me.txtGpsOrtoLocal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsOrtoLocal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsOrtoLocal.Location = New System.Drawing.Point(220, 127)
        Me.txtGpsOrtoLocal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsOrtoLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsOrtoLocal.Name = "txtGpsOrtoLocal"
        Me.txtGpsOrtoLocal.ReadOnly = True
        Me.txtGpsOrtoLocal.Size = New System.Drawing.Size(65, 22)
        Me.txtGpsOrtoLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsOrtoLocal.TabIndex = 91
        Me.txtGpsOrtoLocal.TabStop = False
        Me.txtGpsOrtoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsOrtoLocal.ThemeName = "Metro"
        Me.txtGpsOrtoLocal.ThemesEnabled = False
        Me.txtGpsOrtoLocal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsOrtoLocal.ThemeStyle.CornerRadius = 3
        Me.txtGpsOrtoLocal.UseBorderColorOnFocus = True
        '
        'txtGpsFechaHoraLocal
        '
        Me.txtGpsFechaHoraLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsFechaHoraLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsFechaHoraLocal.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsFechaHoraLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsFechaHoraLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsFechaHoraLocal.CanApplyTheme = False
        Me.txtGpsFechaHoraLocal.CanOverrideStyle = True
        Me.txtGpsFechaHoraLocal.CornerRadius = 3
        Me.txtGpsFechaHoraLocal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsFechaHoraLocal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsFechaHoraLocal.Location = New System.Drawing.Point(172, 34)
        Me.txtGpsFechaHoraLocal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsFechaHoraLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsFechaHoraLocal.Name = "txtGpsFechaHoraLocal"
        Me.txtGpsFechaHoraLocal.ReadOnly = True
        Me.txtGpsFechaHoraLocal.Size = New System.Drawing.Size(203, 22)
        Me.txtGpsFechaHoraLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsFechaHoraLocal.TabIndex = 77
        Me.txtGpsFechaHoraLocal.TabStop = False
        Me.txtGpsFechaHoraLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsFechaHoraLocal.ThemeName = "Metro"
        Me.txtGpsFechaHoraLocal.ThemesEnabled = False
        Me.txtGpsFechaHoraLocal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsFechaHoraLocal.ThemeStyle.CornerRadius = 3
        Me.txtGpsFechaHoraLocal.UseBorderColorOnFocus = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 22)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Fecha / Hora Local"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-2, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(262, 26)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Satélites en uso / detectados"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsSatelitesEnUso
        '
        Me.txtGpsSatelitesEnUso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsSatelitesEnUso.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsSatelitesEnUso.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsSatelitesEnUso.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsSatelitesEnUso.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsSatelitesEnUso.CanApplyTheme = False
        Me.txtGpsSatelitesEnUso.CanOverrideStyle = True
        Me.txtGpsSatelitesEnUso.CornerRadius = 3
        Me.txtGpsSatelitesEnUso.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsSatelitesEnUso.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsSatelitesEnUso.Location = New System.Drawing.Point(268, 65)
        Me.txtGpsSatelitesEnUso.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsSatelitesEnUso.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsSatelitesEnUso.Name = "txtGpsSatelitesEnUso"
        Me.txtGpsSatelitesEnUso.ReadOnly = True
        Me.txtGpsSatelitesEnUso.Size = New System.Drawing.Size(44, 22)
        Me.txtGpsSatelitesEnUso.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsSatelitesEnUso.TabIndex = 81
        Me.txtGpsSatelitesEnUso.TabStop = False
        Me.txtGpsSatelitesEnUso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsSatelitesEnUso.ThemeName = "Metro"
        Me.txtGpsSatelitesEnUso.ThemesEnabled = False
        Me.txtGpsSatelitesEnUso.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsSatelitesEnUso.ThemeStyle.CornerRadius = 3
        Me.txtGpsSatelitesEnUso.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 22)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Precisión GPS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsFechaHoraUTC
        '
        Me.txtGpsFechaHoraUTC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsFechaHoraUTC.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsFechaHoraUTC.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsFechaHoraUTC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsFechaHoraUTC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsFechaHoraUTC.CanApplyTheme = False
        Me.txtGpsFechaHoraUTC.CanOverrideStyle = True
        Me.txtGpsFechaHoraUTC.CornerRadius = 3
        Me.txtGpsFechaHoraUTC.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsFechaHoraUTC.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsFechaHoraUTC.Location = New System.Drawing.Point(172, 4)
        Me.txtGpsFechaHoraUTC.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsFechaHoraUTC.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsFechaHoraUTC.Name = "txtGpsFechaHoraUTC"
        Me.txtGpsFechaHoraUTC.ReadOnly = True
        Me.txtGpsFechaHoraUTC.Size = New System.Drawing.Size(203, 22)
        Me.txtGpsFechaHoraUTC.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsFechaHoraUTC.TabIndex = 87
        Me.txtGpsFechaHoraUTC.TabStop = False
        Me.txtGpsFechaHoraUTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsFechaHoraUTC.ThemeName = "Metro"
        Me.txtGpsFechaHoraUTC.ThemesEnabled = False
        Me.txtGpsFechaHoraUTC.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsFechaHoraUTC.ThemeStyle.CornerRadius = 3
        Me.txtGpsFechaHoraUTC.UseBorderColorOnFocus = True
        '
        'txtGpsCalidadGPS
        '
        Me.txtGpsCalidadGPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsCalidadGPS.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsCalidadGPS.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsCalidadGPS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsCalidadGPS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsCalidadGPS.CanApplyTheme = False
        Me.txtGpsCalidadGPS.CanOverrideStyle = True
        Me.txtGpsCalidadGPS.CornerRadius = 3
        Me.txtGpsCalidadGPS.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsCalidadGPS.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsCalidadGPS.Location = New System.Drawing.Point(163, 95)
        Me.txtGpsCalidadGPS.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsCalidadGPS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsCalidadGPS.Name = "txtGpsCalidadGPS"
        Me.txtGpsCalidadGPS.ReadOnly = True
        Me.txtGpsCalidadGPS.Size = New System.Drawing.Size(56, 22)
        Me.txtGpsCalidadGPS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsCalidadGPS.TabIndex = 83
        Me.txtGpsCalidadGPS.TabStop = False
        Me.txtGpsCalidadGPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsCalidadGPS.ThemeName = "Metro"
        Me.txtGpsCalidadGPS.ThemesEnabled = False
        Me.txtGpsCalidadGPS.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsCalidadGPS.ThemeStyle.CornerRadius = 3
        Me.txtGpsCalidadGPS.UseBorderColorOnFocus = True
        '
        'txtGpsSatelitesDetectados
        '
        Me.txtGpsSatelitesDetectados.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGpsSatelitesDetectados.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsSatelitesDetectados.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsSatelitesDetectados.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsSatelitesDetectados.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsSatelitesDetectados.CanApplyTheme = False
        Me.txtGpsSatelitesDetectados.CanOverrideStyle = True
        Me.txtGpsSatelitesDetectados.CornerRadius = 3
        Me.txtGpsSatelitesDetectados.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsSatelitesDetectados.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsSatelitesDetectados.Location = New System.Drawing.Point(331, 65)
        Me.txtGpsSatelitesDetectados.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsSatelitesDetectados.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsSatelitesDetectados.Name = "txtGpsSatelitesDetectados"
        Me.txtGpsSatelitesDetectados.ReadOnly = True
        Me.txtGpsSatelitesDetectados.Size = New System.Drawing.Size(44, 22)
        Me.txtGpsSatelitesDetectados.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsSatelitesDetectados.TabIndex = 85
        Me.txtGpsSatelitesDetectados.TabStop = False
        Me.txtGpsSatelitesDetectados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsSatelitesDetectados.ThemeName = "Metro"
        Me.txtGpsSatelitesDetectados.ThemesEnabled = False
        Me.txtGpsSatelitesDetectados.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsSatelitesDetectados.ThemeStyle.CornerRadius = 3
        Me.txtGpsSatelitesDetectados.UseBorderColorOnFocus = True
        '
        'RatingControlGPS
        '
        Me.RatingControlGPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RatingControlGPS.ApplyGradientColors = False
        Me.RatingControlGPS.Images = CustomImageCollection1
        Me.RatingControlGPS.Location = New System.Drawing.Point(227, 93)
        Me.RatingControlGPS.Name = "RatingControlGPS"
        Me.RatingControlGPS.Precision = Syncfusion.Windows.Forms.Tools.PrecisionMode.Half
        Me.RatingControlGPS.ReadOnly = True
        Me.RatingControlGPS.ResetButton = ResetButton1
        Me.RatingControlGPS.Size = New System.Drawing.Size(148, 27)
        Me.RatingControlGPS.TabIndex = 84
        Me.RatingControlGPS.Text = "RatingControl1"
        Me.RatingControlGPS.ThemeName = "Default"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(208, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(185, 18)
        Me.Label19.TabIndex = 89
        Me.Label19.Text = "Posición GPS actual"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGpsLatReal
        '
        Me.txtGpsLatReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsLatReal.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsLatReal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsLatReal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsLatReal.CanApplyTheme = False
        Me.txtGpsLatReal.CanOverrideStyle = True
        Me.txtGpsLatReal.CornerRadius = 3
        Me.txtGpsLatReal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsLatReal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsLatReal.Location = New System.Drawing.Point(211, 54)
        Me.txtGpsLatReal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsLatReal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsLatReal.Name = "txtGpsLatReal"
        Me.txtGpsLatReal.ReadOnly = True
        Me.txtGpsLatReal.Size = New System.Drawing.Size(164, 22)
        Me.txtGpsLatReal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsLatReal.TabIndex = 89
        Me.txtGpsLatReal.TabStop = False
        Me.txtGpsLatReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsLatReal.ThemeName = "Metro"
        Me.txtGpsLatReal.ThemesEnabled = False
        Me.txtGpsLatReal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsLatReal.ThemeStyle.CornerRadius = 3
        Me.txtGpsLatReal.UseBorderColorOnFocus = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(130, 87)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 19)
        Me.Label21.TabIndex = 95
        Me.Label21.Text = "Lon"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(124, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 19)
        Me.Label20.TabIndex = 93
        Me.Label20.Text = "Lat"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsLonReal
        '
        Me.txtGpsLonReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsLonReal.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGpsLonReal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsLonReal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsLonReal.CanApplyTheme = False
        Me.txtGpsLonReal.CanOverrideStyle = True
        Me.txtGpsLonReal.CornerRadius = 3
        Me.txtGpsLonReal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGpsLonReal.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsLonReal.Location = New System.Drawing.Point(211, 83)
        Me.txtGpsLonReal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGpsLonReal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGpsLonReal.Name = "txtGpsLonReal"
        Me.txtGpsLonReal.ReadOnly = True
        Me.txtGpsLonReal.Size = New System.Drawing.Size(164, 22)
        Me.txtGpsLonReal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsLonReal.TabIndex = 94
        Me.txtGpsLonReal.TabStop = False
        Me.txtGpsLonReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsLonReal.ThemeName = "Metro"
        Me.txtGpsLonReal.ThemesEnabled = False
        Me.txtGpsLonReal.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGpsLonReal.ThemeStyle.CornerRadius = 3
        Me.txtGpsLonReal.UseBorderColorOnFocus = True
        '
        'gboxGpsConfig
        '
        Me.gboxGpsConfig.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsConfig.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsConfig.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsConfig.Controls.Add(Me.cmbGpsZonasHorarias)
        Me.gboxGpsConfig.Controls.Add(Me.pnlGPS_RelojAstroFechas)
        Me.gboxGpsConfig.Controls.Add(Me.chkGpsConZonaVerano)
        Me.gboxGpsConfig.Controls.Add(Me.Label10)
        Me.gboxGpsConfig.CornerRadius = 15
        Me.gboxGpsConfig.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsConfig.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.Location = New System.Drawing.Point(477, 270)
        Me.gboxGpsConfig.Name = "gboxGpsConfig"
        Me.gboxGpsConfig.Size = New System.Drawing.Size(408, 163)
        Me.gboxGpsConfig.TabIndex = 111
        Me.gboxGpsConfig.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfig.ThemeStyle.BorderThickness = 3
        Me.gboxGpsConfig.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'cmbGpsZonasHorarias
        '
        Me.cmbGpsZonasHorarias.AllowDropDownResize = False
        Me.cmbGpsZonasHorarias.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGpsZonasHorarias.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.Location = New System.Drawing.Point(205, 40)
        Me.cmbGpsZonasHorarias.Name = "cmbGpsZonasHorarias"
        Me.cmbGpsZonasHorarias.Size = New System.Drawing.Size(161, 22)
        Me.cmbGpsZonasHorarias.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGpsZonasHorarias.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGpsZonasHorarias.TabIndex = 99
        '
        'pnlGPS_RelojAstroFechas
        '
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.nudGpsHorarioVeranoMesFin)
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.nudGpsHorarioVeranoMesIni)
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.Label5)
        Me.pnlGPS_RelojAstroFechas.Controls.Add(Me.Label6)
        Me.pnlGPS_RelojAstroFechas.Enabled = False
        Me.pnlGPS_RelojAstroFechas.Location = New System.Drawing.Point(45, 87)
        Me.pnlGPS_RelojAstroFechas.Name = "pnlGPS_RelojAstroFechas"
        Me.pnlGPS_RelojAstroFechas.Size = New System.Drawing.Size(321, 57)
        Me.pnlGPS_RelojAstroFechas.TabIndex = 110
        '
        'nudGpsHorarioVeranoMesFin
        '
        Me.nudGpsHorarioVeranoMesFin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudGpsHorarioVeranoMesFin.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsHorarioVeranoMesFin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGpsHorarioVeranoMesFin.Location = New System.Drawing.Point(251, 33)
        Me.nudGpsHorarioVeranoMesFin.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudGpsHorarioVeranoMesFin.Name = "nudGpsHorarioVeranoMesFin"
        Me.nudGpsHorarioVeranoMesFin.Size = New System.Drawing.Size(67, 22)
        Me.nudGpsHorarioVeranoMesFin.TabIndex = 102
        Me.nudGpsHorarioVeranoMesFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudGpsHorarioVeranoMesIni
        '
        Me.nudGpsHorarioVeranoMesIni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudGpsHorarioVeranoMesIni.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsHorarioVeranoMesIni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGpsHorarioVeranoMesIni.Location = New System.Drawing.Point(251, 3)
        Me.nudGpsHorarioVeranoMesIni.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudGpsHorarioVeranoMesIni.Name = "nudGpsHorarioVeranoMesIni"
        Me.nudGpsHorarioVeranoMesIni.Size = New System.Drawing.Size(67, 22)
        Me.nudGpsHorarioVeranoMesIni.TabIndex = 101
        Me.nudGpsHorarioVeranoMesIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(23, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(222, 16)
        Me.Label5.TabIndex = 75
        Me.Label5.Text = "Mes inicio de verano"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 16)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "Mes fin de verano"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkGpsConZonaVerano
        '
        Me.chkGpsConZonaVerano.AutoSize = True
        Me.chkGpsConZonaVerano.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGpsConZonaVerano.Location = New System.Drawing.Point(95, 68)
        Me.chkGpsConZonaVerano.Name = "chkGpsConZonaVerano"
        Me.chkGpsConZonaVerano.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGpsConZonaVerano.Size = New System.Drawing.Size(175, 18)
        Me.chkGpsConZonaVerano.TabIndex = 100
        Me.chkGpsConZonaVerano.Text = "Zona con horario de verano"
        Me.chkGpsConZonaVerano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGpsConZonaVerano.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(181, 16)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Zona horaria UTC"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGpsFunciones
        '
        Me.gboxGpsFunciones.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsFunciones.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsFunciones.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsFunciones.Controls.Add(Me.Panel3)
        Me.gboxGpsFunciones.CornerRadius = 15
        Me.gboxGpsFunciones.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsFunciones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsFunciones.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.Location = New System.Drawing.Point(477, 429)
        Me.gboxGpsFunciones.Name = "gboxGpsFunciones"
        Me.gboxGpsFunciones.Size = New System.Drawing.Size(408, 186)
        Me.gboxGpsFunciones.TabIndex = 96
        Me.gboxGpsFunciones.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsFunciones.ThemeStyle.BorderThickness = 3
        Me.gboxGpsFunciones.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.nudProTimeoutEfemerides)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.nudProMinutosWakeUpGps)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.nudProCalidadMinGps)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.nudProMinSatelitesSincroGps)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.nudProMinutosSleepGps)
        Me.Panel3.Location = New System.Drawing.Point(62, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(304, 131)
        Me.Panel3.TabIndex = 292
        '
        'nudProTimeoutEfemerides
        '
        Me.nudProTimeoutEfemerides.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProTimeoutEfemerides.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProTimeoutEfemerides.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProTimeoutEfemerides.Location = New System.Drawing.Point(234, 103)
        Me.nudProTimeoutEfemerides.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudProTimeoutEfemerides.Name = "nudProTimeoutEfemerides"
        Me.nudProTimeoutEfemerides.Size = New System.Drawing.Size(67, 22)
        Me.nudProTimeoutEfemerides.TabIndex = 5
        Me.nudProTimeoutEfemerides.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProTimeoutEfemerides.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(-7, 102)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(235, 20)
        Me.Label15.TabIndex = 96
        Me.Label15.Text = "Timeout efemerides (min.)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProMinutosWakeUpGps
        '
        Me.nudProMinutosWakeUpGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProMinutosWakeUpGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProMinutosWakeUpGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProMinutosWakeUpGps.Location = New System.Drawing.Point(234, 3)
        Me.nudProMinutosWakeUpGps.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudProMinutosWakeUpGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProMinutosWakeUpGps.Name = "nudProMinutosWakeUpGps"
        Me.nudProMinutosWakeUpGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProMinutosWakeUpGps.TabIndex = 0
        Me.nudProMinutosWakeUpGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProMinutosWakeUpGps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(-6, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(235, 20)
        Me.Label16.TabIndex = 91
        Me.Label16.Text = "Máx. GPS OFF (min.)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProCalidadMinGps
        '
        Me.nudProCalidadMinGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProCalidadMinGps.DecimalPlaces = 1
        Me.nudProCalidadMinGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProCalidadMinGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProCalidadMinGps.Location = New System.Drawing.Point(234, 78)
        Me.nudProCalidadMinGps.Maximum = New Decimal(New Integer() {99, 0, 0, 65536})
        Me.nudProCalidadMinGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProCalidadMinGps.Name = "nudProCalidadMinGps"
        Me.nudProCalidadMinGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProCalidadMinGps.TabIndex = 3
        Me.nudProCalidadMinGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProCalidadMinGps.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(-6, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(235, 20)
        Me.Label17.TabIndex = 92
        Me.Label17.Text = "Mín. calidad GPS sincronismo"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProMinSatelitesSincroGps
        '
        Me.nudProMinSatelitesSincroGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProMinSatelitesSincroGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProMinSatelitesSincroGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProMinSatelitesSincroGps.Location = New System.Drawing.Point(235, 53)
        Me.nudProMinSatelitesSincroGps.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudProMinSatelitesSincroGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProMinSatelitesSincroGps.Name = "nudProMinSatelitesSincroGps"
        Me.nudProMinSatelitesSincroGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProMinSatelitesSincroGps.TabIndex = 2
        Me.nudProMinSatelitesSincroGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProMinSatelitesSincroGps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(-6, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(235, 20)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Mín. satélites sincronismo"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(-6, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(235, 20)
        Me.Label26.TabIndex = 92
        Me.Label26.Text = "Máx. GPS ON (min.)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProMinutosSleepGps
        '
        Me.nudProMinutosSleepGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProMinutosSleepGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProMinutosSleepGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProMinutosSleepGps.Location = New System.Drawing.Point(234, 28)
        Me.nudProMinutosSleepGps.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudProMinutosSleepGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProMinutosSleepGps.Name = "nudProMinutosSleepGps"
        Me.nudProMinutosSleepGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProMinutosSleepGps.TabIndex = 1
        Me.nudProMinutosSleepGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProMinutosSleepGps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gboxGpsConfiguracion
        '
        Me.gboxGpsConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsConfiguracion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsConfiguracion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label14)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label13)
        Me.gboxGpsConfiguracion.Controls.Add(Me.txtGsmPass)
        Me.gboxGpsConfiguracion.Controls.Add(Me.pnlConfNotaInterna)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label34)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Panel1)
        Me.gboxGpsConfiguracion.Controls.Add(Me.lblInfoVersion)
        Me.gboxGpsConfiguracion.Controls.Add(Me.pnlProBotones)
        Me.gboxGpsConfiguracion.Controls.Add(Me.lblInfoNsDestellador)
        Me.gboxGpsConfiguracion.Controls.Add(Me.lblInfoVersionHardware)
        Me.gboxGpsConfiguracion.Controls.Add(Me.lblInfoVersionFirmware)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label27)
        Me.gboxGpsConfiguracion.Controls.Add(Me.txtComBluetoothPass)
        Me.gboxGpsConfiguracion.Controls.Add(Me.txtInfoNombre)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label25)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudProAlPanelSolar)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudProPanelSolarDesactivado)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudProPanelSolarActivado)
        Me.gboxGpsConfiguracion.Controls.Add(Me.txtProPartNumber)
        Me.gboxGpsConfiguracion.Controls.Add(Me.txtProNsBaliza)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label12)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudProAlarmaBateriaOFF)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudProAlarmaBateriaON)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label23)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label24)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label28)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label30)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label31)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label22)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudGsmNumEstacion)
        Me.gboxGpsConfiguracion.CornerRadius = 15
        Me.gboxGpsConfiguracion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsConfiguracion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.Location = New System.Drawing.Point(12, 12)
        Me.gboxGpsConfiguracion.Name = "gboxGpsConfiguracion"
        Me.gboxGpsConfiguracion.Size = New System.Drawing.Size(876, 260)
        Me.gboxGpsConfiguracion.TabIndex = 97
        Me.gboxGpsConfiguracion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.ThemeStyle.BorderThickness = 3
        Me.gboxGpsConfiguracion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(349, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 15)
        Me.Label14.TabIndex = 347
        Me.Label14.Text = "Num. Estación"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(29, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 19)
        Me.Label13.TabIndex = 345
        Me.Label13.Text = "Contraseña"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPass
        '
        Me.txtGsmPass.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPass.CanApplyTheme = False
        Me.txtGsmPass.CanOverrideStyle = True
        Me.txtGsmPass.CornerRadius = 3
        Me.txtGsmPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGsmPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPass.Location = New System.Drawing.Point(207, 66)
        Me.txtGsmPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPass.MaxLength = 16
        Me.txtGsmPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPass.Name = "txtGsmPass"
        Me.txtGsmPass.Size = New System.Drawing.Size(138, 22)
        Me.txtGsmPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPass.TabIndex = 344
        Me.txtGsmPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPass.ThemeName = "Metro"
        Me.txtGsmPass.ThemesEnabled = False
        Me.txtGsmPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPass.ThemeStyle.CornerRadius = 3
        Me.txtGsmPass.UseBorderColorOnFocus = True
        '
        'pnlConfNotaInterna
        '
        Me.pnlConfNotaInterna.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlConfNotaInterna.Controls.Add(Me.btnCerrar2)
        Me.pnlConfNotaInterna.Controls.Add(Me.lblConfNotaTitulo)
        Me.pnlConfNotaInterna.Controls.Add(Me.Panel)
        Me.pnlConfNotaInterna.Location = New System.Drawing.Point(549, 84)
        Me.pnlConfNotaInterna.Name = "pnlConfNotaInterna"
        Me.pnlConfNotaInterna.Size = New System.Drawing.Size(279, 151)
        Me.pnlConfNotaInterna.TabIndex = 339
        Me.pnlConfNotaInterna.Visible = False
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
        Me.btnCerrar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar2.ForeColor = System.Drawing.Color.White
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 35
        Me.btnCerrar2.Location = New System.Drawing.Point(253, 4)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(23, 23)
        Me.btnCerrar2.TabIndex = 227
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'lblConfNotaTitulo
        '
        Me.lblConfNotaTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblConfNotaTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblConfNotaTitulo.Font = New System.Drawing.Font("Audiowide", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfNotaTitulo.ForeColor = System.Drawing.Color.White
        Me.lblConfNotaTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblConfNotaTitulo.Name = "lblConfNotaTitulo"
        Me.lblConfNotaTitulo.Size = New System.Drawing.Size(279, 27)
        Me.lblConfNotaTitulo.TabIndex = 198
        Me.lblConfNotaTitulo.Text = "NOTA INTERNA"
        Me.lblConfNotaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel
        '
        Me.Panel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel.BackColor = System.Drawing.Color.White
        Me.Panel.Controls.Add(Me.txtConfNota)
        Me.Panel.Controls.Add(Me.btnConfGrabarNota)
        Me.Panel.Controls.Add(Me.Label33)
        Me.Panel.Controls.Add(Me.btnConfLeerNota)
        Me.Panel.Location = New System.Drawing.Point(4, 30)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(272, 117)
        Me.Panel.TabIndex = 197
        '
        'txtConfNota
        '
        Me.txtConfNota.BackColor = System.Drawing.Color.White
        Me.txtConfNota.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtConfNota.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtConfNota.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConfNota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConfNota.CanApplyTheme = False
        Me.txtConfNota.CanOverrideStyle = True
        Me.txtConfNota.CornerRadius = 3
        Me.txtConfNota.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtConfNota.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfNota.Location = New System.Drawing.Point(7, 5)
        Me.txtConfNota.Margin = New System.Windows.Forms.Padding(5)
        Me.txtConfNota.MaxLength = 100
        Me.txtConfNota.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtConfNota.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtConfNota.Multiline = True
        Me.txtConfNota.Name = "txtConfNota"
        Me.txtConfNota.Size = New System.Drawing.Size(259, 69)
        Me.txtConfNota.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtConfNota.TabIndex = 224
        Me.txtConfNota.ThemeName = "Metro"
        Me.txtConfNota.ThemesEnabled = False
        Me.txtConfNota.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtConfNota.ThemeStyle.CornerRadius = 3
        Me.txtConfNota.UseBorderColorOnFocus = True
        '
        'btnConfGrabarNota
        '
        Me.btnConfGrabarNota.AccessibleName = "Button"
        Me.btnConfGrabarNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfGrabarNota.BackColor = System.Drawing.Color.White
        Me.btnConfGrabarNota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfGrabarNota.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfGrabarNota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfGrabarNota.Location = New System.Drawing.Point(154, 84)
        Me.btnConfGrabarNota.Name = "btnConfGrabarNota"
        Me.btnConfGrabarNota.Padding = New System.Windows.Forms.Padding(0, 2, 2, 0)
        Me.btnConfGrabarNota.Size = New System.Drawing.Size(111, 23)
        Me.btnConfGrabarNota.Style.BackColor = System.Drawing.Color.White
        Me.btnConfGrabarNota.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfGrabarNota.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfGrabarNota.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfGrabarNota.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfGrabarNota.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnConfGrabarNota.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfGrabarNota.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnConfGrabarNota.TabIndex = 223
        Me.btnConfGrabarNota.Text = "Grabar nota"
        Me.btnConfGrabarNota.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 93)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(143, 14)
        Me.Label33.TabIndex = 237
        Me.Label33.Text = "(100 caracteres máximo)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnConfLeerNota
        '
        Me.btnConfLeerNota.AccessibleName = "Button"
        Me.btnConfLeerNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfLeerNota.BackColor = System.Drawing.Color.White
        Me.btnConfLeerNota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfLeerNota.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfLeerNota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfLeerNota.Location = New System.Drawing.Point(8, 85)
        Me.btnConfLeerNota.Name = "btnConfLeerNota"
        Me.btnConfLeerNota.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnConfLeerNota.Size = New System.Drawing.Size(79, 23)
        Me.btnConfLeerNota.Style.BackColor = System.Drawing.Color.White
        Me.btnConfLeerNota.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfLeerNota.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfLeerNota.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfLeerNota.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfLeerNota.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnConfLeerNota.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfLeerNota.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnConfLeerNota.TabIndex = 225
        Me.btnConfLeerNota.Text = "Leer nota"
        Me.btnConfLeerNota.UseVisualStyleBackColor = False
        Me.btnConfLeerNota.Visible = False
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(64, 123)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(164, 20)
        Me.Label34.TabIndex = 343
        Me.Label34.Text = "  RELOJ ASTRONÓMICO  "
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Location = New System.Drawing.Point(48, 133)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(298, 84)
        Me.Panel1.TabIndex = 342
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.picFotoOrtoOcasoMinutosOffset)
        Me.Panel4.Controls.Add(Me.nudFotoOffsetSeguridad)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(296, 82)
        Me.Panel4.TabIndex = 343
        '
        'picFotoOrtoOcasoMinutosOffset
        '
        Me.picFotoOrtoOcasoMinutosOffset.Image = My.Resources.Resources.icoAweInfo
        Me.picFotoOrtoOcasoMinutosOffset.Location = New System.Drawing.Point(260, 48)
        Me.picFotoOrtoOcasoMinutosOffset.Name = "picFotoOrtoOcasoMinutosOffset"
        Me.picFotoOrtoOcasoMinutosOffset.Size = New System.Drawing.Size(30, 29)
        Me.picFotoOrtoOcasoMinutosOffset.TabIndex = 333
        Me.picFotoOrtoOcasoMinutosOffset.TabStop = False
        '
        'nudFotoOffsetSeguridad
        '
        Me.nudFotoOffsetSeguridad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoOffsetSeguridad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudFotoOffsetSeguridad.Location = New System.Drawing.Point(183, 52)
        Me.nudFotoOffsetSeguridad.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudFotoOffsetSeguridad.Name = "nudFotoOffsetSeguridad"
        Me.nudFotoOffsetSeguridad.Size = New System.Drawing.Size(67, 22)
        Me.nudFotoOffsetSeguridad.TabIndex = 331
        Me.nudFotoOffsetSeguridad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(0, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(179, 17)
        Me.Label32.TabIndex = 330
        Me.Label32.Text = "Offset minutos"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(287, 40)
        Me.Label29.TabIndex = 332
        Me.Label29.Text = "Módulo de seguridad añadido al modo día / noche basado en el orto y el ocaso."
        '
        'lblInfoVersion
        '
        Me.lblInfoVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersion.AutoSize = True
        Me.lblInfoVersion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersion.Location = New System.Drawing.Point(48, 225)
        Me.lblInfoVersion.Name = "lblInfoVersion"
        Me.lblInfoVersion.Size = New System.Drawing.Size(125, 14)
        Me.lblInfoVersion.TabIndex = 341
        Me.lblInfoVersion.Text = "V. fw:  -  V.hw: -    s/n: -"
        Me.lblInfoVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlProBotones
        '
        Me.pnlProBotones.Controls.Add(Me.btnShowConsola)
        Me.pnlProBotones.Controls.Add(Me.btnConfNotaInfo)
        Me.pnlProBotones.Controls.Add(Me.picExisteNota)
        Me.pnlProBotones.Location = New System.Drawing.Point(356, 134)
        Me.pnlProBotones.Name = "pnlProBotones"
        Me.pnlProBotones.Size = New System.Drawing.Size(165, 86)
        Me.pnlProBotones.TabIndex = 340
        '
        'btnShowConsola
        '
        Me.btnShowConsola.AccessibleName = "Button"
        Me.btnShowConsola.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowConsola.BackColor = System.Drawing.Color.White
        Me.btnShowConsola.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowConsola.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnShowConsola.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowConsola.Location = New System.Drawing.Point(4, 60)
        Me.btnShowConsola.Name = "btnShowConsola"
        Me.btnShowConsola.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnShowConsola.Size = New System.Drawing.Size(124, 23)
        Me.btnShowConsola.Style.BackColor = System.Drawing.Color.White
        Me.btnShowConsola.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnShowConsola.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowConsola.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowConsola.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowConsola.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnShowConsola.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnShowConsola.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnShowConsola.TabIndex = 21
        Me.btnShowConsola.Text = "Consola"
        Me.btnShowConsola.UseVisualStyleBackColor = False
        '
        'btnConfNotaInfo
        '
        Me.btnConfNotaInfo.AccessibleName = "Button"
        Me.btnConfNotaInfo.AllowWrapText = True
        Me.btnConfNotaInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfNotaInfo.BackColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfNotaInfo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfNotaInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Location = New System.Drawing.Point(5, 4)
        Me.btnConfNotaInfo.Name = "btnConfNotaInfo"
        Me.btnConfNotaInfo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnConfNotaInfo.Size = New System.Drawing.Size(124, 36)
        Me.btnConfNotaInfo.Style.BackColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfNotaInfo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.TabIndex = 16
        Me.btnConfNotaInfo.Text = "Nota interna"
        Me.btnConfNotaInfo.UseVisualStyleBackColor = False
        '
        'picExisteNota
        '
        Me.picExisteNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picExisteNota.Image = My.Resources.Resources.picExclamation
        Me.picExisteNota.Location = New System.Drawing.Point(133, 4)
        Me.picExisteNota.Name = "picExisteNota"
        Me.picExisteNota.Size = New System.Drawing.Size(22, 29)
        Me.picExisteNota.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExisteNota.TabIndex = 244
        Me.picExisteNota.TabStop = False
        Me.picExisteNota.Visible = False
        '
        'lblInfoNsDestellador
        '
        Me.lblInfoNsDestellador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoNsDestellador.AutoSize = True
        Me.lblInfoNsDestellador.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoNsDestellador.Location = New System.Drawing.Point(313, 225)
        Me.lblInfoNsDestellador.Name = "lblInfoNsDestellador"
        Me.lblInfoNsDestellador.Size = New System.Drawing.Size(32, 14)
        Me.lblInfoNsDestellador.TabIndex = 337
        Me.lblInfoNsDestellador.Text = "- 0/0"
        Me.lblInfoNsDestellador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfoVersionHardware
        '
        Me.lblInfoVersionHardware.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersionHardware.AutoSize = True
        Me.lblInfoVersionHardware.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersionHardware.Location = New System.Drawing.Point(294, 225)
        Me.lblInfoVersionHardware.Name = "lblInfoVersionHardware"
        Me.lblInfoVersionHardware.Size = New System.Drawing.Size(10, 14)
        Me.lblInfoVersionHardware.TabIndex = 336
        Me.lblInfoVersionHardware.Text = "-"
        Me.lblInfoVersionHardware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfoVersionFirmware
        '
        Me.lblInfoVersionFirmware.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersionFirmware.AutoSize = True
        Me.lblInfoVersionFirmware.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersionFirmware.Location = New System.Drawing.Point(275, 225)
        Me.lblInfoVersionFirmware.Name = "lblInfoVersionFirmware"
        Me.lblInfoVersionFirmware.Size = New System.Drawing.Size(10, 14)
        Me.lblInfoVersionFirmware.TabIndex = 335
        Me.lblInfoVersionFirmware.Text = "-"
        Me.lblInfoVersionFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(73, 98)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(187, 19)
        Me.Label27.TabIndex = 92
        Me.Label27.Text = "Password acceso Bluetooth"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComBluetoothPass
        '
        Me.txtComBluetoothPass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtComBluetoothPass.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtComBluetoothPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComBluetoothPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComBluetoothPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComBluetoothPass.CanApplyTheme = False
        Me.txtComBluetoothPass.CanOverrideStyle = True
        Me.txtComBluetoothPass.CornerRadius = 3
        Me.txtComBluetoothPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComBluetoothPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComBluetoothPass.Location = New System.Drawing.Point(267, 96)
        Me.txtComBluetoothPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComBluetoothPass.MaxLength = 4
        Me.txtComBluetoothPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComBluetoothPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComBluetoothPass.Name = "txtComBluetoothPass"
        Me.txtComBluetoothPass.Size = New System.Drawing.Size(78, 22)
        Me.txtComBluetoothPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComBluetoothPass.TabIndex = 115
        Me.txtComBluetoothPass.Text = "0"
        Me.txtComBluetoothPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComBluetoothPass.ThemeName = "Metro"
        Me.txtComBluetoothPass.ThemesEnabled = False
        Me.txtComBluetoothPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComBluetoothPass.ThemeStyle.CornerRadius = 3
        Me.txtComBluetoothPass.UseBorderColorOnFocus = True
        '
        'txtInfoNombre
        '
        Me.txtInfoNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtInfoNombre.BackColor = System.Drawing.Color.White
        Me.txtInfoNombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtInfoNombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoNombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoNombre.CanApplyTheme = False
        Me.txtInfoNombre.CanOverrideStyle = True
        Me.txtInfoNombre.CornerRadius = 3
        Me.txtInfoNombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoNombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoNombre.Location = New System.Drawing.Point(164, 37)
        Me.txtInfoNombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoNombre.MaxLength = 15
        Me.txtInfoNombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoNombre.Name = "txtInfoNombre"
        Me.txtInfoNombre.Size = New System.Drawing.Size(181, 22)
        Me.txtInfoNombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoNombre.TabIndex = 328
        Me.txtInfoNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoNombre.ThemeName = "Metro"
        Me.txtInfoNombre.ThemesEnabled = False
        Me.txtInfoNombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoNombre.ThemeStyle.CornerRadius = 3
        Me.txtInfoNombre.UseBorderColorOnFocus = True
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(39, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 15)
        Me.Label25.TabIndex = 326
        Me.Label25.Text = "Nombre dispositivo"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProAlPanelSolar
        '
        Me.nudProAlPanelSolar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProAlPanelSolar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProAlPanelSolar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProAlPanelSolar.Location = New System.Drawing.Point(762, 37)
        Me.nudProAlPanelSolar.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudProAlPanelSolar.Name = "nudProAlPanelSolar"
        Me.nudProAlPanelSolar.Size = New System.Drawing.Size(76, 22)
        Me.nudProAlPanelSolar.TabIndex = 310
        Me.nudProAlPanelSolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudProPanelSolarDesactivado
        '
        Me.nudProPanelSolarDesactivado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProPanelSolarDesactivado.DecimalPlaces = 1
        Me.nudProPanelSolarDesactivado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProPanelSolarDesactivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProPanelSolarDesactivado.Location = New System.Drawing.Point(762, 95)
        Me.nudProPanelSolarDesactivado.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudProPanelSolarDesactivado.Name = "nudProPanelSolarDesactivado"
        Me.nudProPanelSolarDesactivado.Size = New System.Drawing.Size(76, 22)
        Me.nudProPanelSolarDesactivado.TabIndex = 312
        Me.nudProPanelSolarDesactivado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudProPanelSolarActivado
        '
        Me.nudProPanelSolarActivado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProPanelSolarActivado.DecimalPlaces = 1
        Me.nudProPanelSolarActivado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProPanelSolarActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProPanelSolarActivado.Location = New System.Drawing.Point(762, 66)
        Me.nudProPanelSolarActivado.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudProPanelSolarActivado.Name = "nudProPanelSolarActivado"
        Me.nudProPanelSolarActivado.Size = New System.Drawing.Size(76, 22)
        Me.nudProPanelSolarActivado.TabIndex = 311
        Me.nudProPanelSolarActivado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProPartNumber
        '
        Me.txtProPartNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProPartNumber.BackColor = System.Drawing.Color.White
        Me.txtProPartNumber.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtProPartNumber.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtProPartNumber.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProPartNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProPartNumber.CanApplyTheme = False
        Me.txtProPartNumber.CanOverrideStyle = True
        Me.txtProPartNumber.CornerRadius = 3
        Me.txtProPartNumber.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtProPartNumber.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProPartNumber.Location = New System.Drawing.Point(627, 213)
        Me.txtProPartNumber.Margin = New System.Windows.Forms.Padding(5)
        Me.txtProPartNumber.MaxLength = 20
        Me.txtProPartNumber.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProPartNumber.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtProPartNumber.Name = "txtProPartNumber"
        Me.txtProPartNumber.Size = New System.Drawing.Size(211, 22)
        Me.txtProPartNumber.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtProPartNumber.TabIndex = 317
        Me.txtProPartNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProPartNumber.ThemeName = "Metro"
        Me.txtProPartNumber.ThemesEnabled = False
        Me.txtProPartNumber.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtProPartNumber.ThemeStyle.CornerRadius = 3
        Me.txtProPartNumber.UseBorderColorOnFocus = True
        '
        'txtProNsBaliza
        '
        Me.txtProNsBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProNsBaliza.BackColor = System.Drawing.Color.White
        Me.txtProNsBaliza.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtProNsBaliza.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtProNsBaliza.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProNsBaliza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProNsBaliza.CanApplyTheme = False
        Me.txtProNsBaliza.CanOverrideStyle = True
        Me.txtProNsBaliza.CornerRadius = 3
        Me.txtProNsBaliza.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtProNsBaliza.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProNsBaliza.Location = New System.Drawing.Point(682, 185)
        Me.txtProNsBaliza.Margin = New System.Windows.Forms.Padding(5)
        Me.txtProNsBaliza.MaxLength = 8
        Me.txtProNsBaliza.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProNsBaliza.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtProNsBaliza.Name = "txtProNsBaliza"
        Me.txtProNsBaliza.Size = New System.Drawing.Size(156, 22)
        Me.txtProNsBaliza.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtProNsBaliza.TabIndex = 316
        Me.txtProNsBaliza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProNsBaliza.ThemeName = "Metro"
        Me.txtProNsBaliza.ThemesEnabled = False
        Me.txtProNsBaliza.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtProNsBaliza.ThemeStyle.CornerRadius = 3
        Me.txtProNsBaliza.UseBorderColorOnFocus = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(605, 188)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 19)
        Me.Label12.TabIndex = 321
        Me.Label12.Text = "ns Baliza "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProAlarmaBateriaOFF
        '
        Me.nudProAlarmaBateriaOFF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProAlarmaBateriaOFF.DecimalPlaces = 1
        Me.nudProAlarmaBateriaOFF.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProAlarmaBateriaOFF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProAlarmaBateriaOFF.Location = New System.Drawing.Point(762, 156)
        Me.nudProAlarmaBateriaOFF.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudProAlarmaBateriaOFF.Name = "nudProAlarmaBateriaOFF"
        Me.nudProAlarmaBateriaOFF.Size = New System.Drawing.Size(76, 22)
        Me.nudProAlarmaBateriaOFF.TabIndex = 315
        Me.nudProAlarmaBateriaOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudProAlarmaBateriaON
        '
        Me.nudProAlarmaBateriaON.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProAlarmaBateriaON.DecimalPlaces = 1
        Me.nudProAlarmaBateriaON.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProAlarmaBateriaON.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProAlarmaBateriaON.Location = New System.Drawing.Point(762, 126)
        Me.nudProAlarmaBateriaON.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudProAlarmaBateriaON.Name = "nudProAlarmaBateriaON"
        Me.nudProAlarmaBateriaON.Size = New System.Drawing.Size(76, 22)
        Me.nudProAlarmaBateriaON.TabIndex = 314
        Me.nudProAlarmaBateriaON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(605, 157)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(152, 19)
        Me.Label23.TabIndex = 320
        Me.Label23.Text = "Alarma Batería OFF (V)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(604, 127)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(153, 19)
        Me.Label24.TabIndex = 319
        Me.Label24.Text = "Alarma Batería ON (V)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(565, 66)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(192, 19)
        Me.Label28.TabIndex = 325
        Me.Label28.Text = "Seguridad panel solar ON (V)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(565, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(192, 19)
        Me.Label30.TabIndex = 324
        Me.Label30.Text = "Seguridad panel solar OFF (V)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(593, 37)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(164, 19)
        Me.Label31.TabIndex = 323
        Me.Label31.Text = "Alarma panel solar (lx)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(502, 216)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 19)
        Me.Label22.TabIndex = 322
        Me.Label22.Text = "Part number"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmNumEstacion
        '
        Me.nudGsmNumEstacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmNumEstacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmNumEstacion.Location = New System.Drawing.Point(488, 37)
        Me.nudGsmNumEstacion.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudGsmNumEstacion.Name = "nudGsmNumEstacion"
        Me.nudGsmNumEstacion.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmNumEstacion.TabIndex = 346
        Me.nudGsmNumEstacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxGpsInfoSincro)
        Me.Controls.Add(Me.gboxGpsConfig)
        Me.Controls.Add(Me.gboxGpsConfiguracion)
        Me.Controls.Add(Me.gboxGpsFunciones)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 579)
        Me.Name = "frmConfiguracion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxGpsInfoSincro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsInfoSincro.ResumeLayout(False)
        Me.gboxGpsInfoSincro.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txtGpsOcasoLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsOrtoLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsFechaHoraLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsSatelitesEnUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsFechaHoraUTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsCalidadGPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsSatelitesDetectados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsLatReal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsLonReal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsConfig.ResumeLayout(False)
        Me.gboxGpsConfig.PerformLayout()
        CType(Me.cmbGpsZonasHorarias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGPS_RelojAstroFechas.ResumeLayout(False)
        CType(Me.nudGpsHorarioVeranoMesFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGpsHorarioVeranoMesIni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsFunciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsFunciones.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.nudProTimeoutEfemerides, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProMinutosWakeUpGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProCalidadMinGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProMinSatelitesSincroGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProMinutosSleepGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsConfiguracion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsConfiguracion.ResumeLayout(False)
        Me.gboxGpsConfiguracion.PerformLayout()
        CType(Me.txtGsmPass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfNotaInterna.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.txtConfNota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.picFotoOrtoOcasoMinutosOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoOffsetSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProBotones.ResumeLayout(False)
        CType(Me.picExisteNota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComBluetoothPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProAlPanelSolar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProPanelSolarDesactivado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProPanelSolarActivado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProNsBaliza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProAlarmaBateriaOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProAlarmaBateriaON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmNumEstacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
