Partial Class frmIOT
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.gboxGSM = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbGsmHardwardPeriferico = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudGsmON = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.nudGsmOFF = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGsmPIN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGsmPUK = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGsmAPN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtGsmUsuarioGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtGsmPassGPRS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGsmAutenticarAPN = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudGsmCantidadSmsDia = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.nudBanda = New System.Windows.Forms.NumericUpDown()
        Me.gboxGsmConf = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGsmServ_Direccion = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudGsmServ_Puerto = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGsmServ_Usuario = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtGsmServ_Password = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtGsmServ_RutaMQTT = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtIdMQTT = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.chkIotSSL = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.rbtnIoT_Off = New System.Windows.Forms.RadioButton()
        Me.rbtnIoT_Auto = New System.Windows.Forms.RadioButton()
        Me.picIOT = New System.Windows.Forms.PictureBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbIOTtiempoPag_eMTC = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbIOTtiempoPag_IOT = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbIOTtiempoDRX = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.gboxGsmExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbGsmExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudGsmExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.gboxGsmExt2 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbGsmExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nudGsmExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.gboxGsmExt3 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbGsmExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.nudGsmExt3_Temp = New System.Windows.Forms.NumericUpDown()
        CType(Me.gboxGSM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGSM.SuspendLayout()
        CType(Me.cmbGsmHardwardPeriferico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPUK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmAPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmUsuarioGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmPassGPRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmAutenticarAPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmCantidadSmsDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmConf.SuspendLayout()
        CType(Me.txtGsmServ_Direccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmServ_Puerto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_Usuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_Password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGsmServ_RutaMQTT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdMQTT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIOTtiempoPag_eMTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIOTtiempoPag_IOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIOTtiempoDRX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt1.SuspendLayout()
        CType(Me.cmbGsmExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt2.SuspendLayout()
        CType(Me.cmbGsmExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGsmExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGsmExt3.SuspendLayout()
        CType(Me.cmbGsmExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGsmExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGsmExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gboxGSM
        '
        Me.gboxGSM.BackColor = System.Drawing.Color.Transparent
        Me.gboxGSM.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGSM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGSM.Controls.Add(Me.Label20)
        Me.gboxGSM.Controls.Add(Me.cmbGsmHardwardPeriferico)
        Me.gboxGSM.Controls.Add(Me.Label9)
        Me.gboxGSM.Controls.Add(Me.nudGsmON)
        Me.gboxGSM.Controls.Add(Me.Label11)
        Me.gboxGSM.Controls.Add(Me.nudGsmOFF)
        Me.gboxGSM.Controls.Add(Me.Label3)
        Me.gboxGSM.Controls.Add(Me.txtGsmPIN)
        Me.gboxGSM.Controls.Add(Me.Label4)
        Me.gboxGSM.Controls.Add(Me.txtGsmPUK)
        Me.gboxGSM.Controls.Add(Me.Label5)
        Me.gboxGSM.Controls.Add(Me.txtGsmAPN)
        Me.gboxGSM.Controls.Add(Me.Label6)
        Me.gboxGSM.Controls.Add(Me.txtGsmUsuarioGPRS)
        Me.gboxGSM.Controls.Add(Me.Label8)
        Me.gboxGSM.Controls.Add(Me.txtGsmPassGPRS)
        Me.gboxGSM.Controls.Add(Me.Label1)
        Me.gboxGSM.Controls.Add(Me.cmbGsmAutenticarAPN)
        Me.gboxGSM.Controls.Add(Me.Label22)
        Me.gboxGSM.Controls.Add(Me.nudGsmCantidadSmsDia)
        Me.gboxGSM.Controls.Add(Me.Label50)
        Me.gboxGSM.Controls.Add(Me.nudBanda)
        Me.gboxGSM.CornerRadius = 15
        Me.gboxGSM.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGSM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGSM.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.Location = New System.Drawing.Point(12, 12)
        Me.gboxGSM.Name = "gboxGSM"
        Me.gboxGSM.Size = New System.Drawing.Size(430, 360)
        Me.gboxGSM.TabIndex = 0
        Me.gboxGSM.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGSM.ThemeStyle.BorderThickness = 3
        Me.gboxGSM.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(200, 19)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Peripheral hardware"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmHardwardPeriferico
        '
        Me.cmbGsmHardwardPeriferico.AllowDropDownResize = False
        Me.cmbGsmHardwardPeriferico.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmHardwardPeriferico.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmHardwardPeriferico.Location = New System.Drawing.Point(215, 32)
        Me.cmbGsmHardwardPeriferico.Name = "cmbGsmHardwardPeriferico"
        Me.cmbGsmHardwardPeriferico.Size = New System.Drawing.Size(195, 22)
        Me.cmbGsmHardwardPeriferico.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmHardwardPeriferico.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmHardwardPeriferico.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmHardwardPeriferico.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 19)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "LTE ON (min)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmON
        '
        Me.nudGsmON.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmON.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmON.Location = New System.Drawing.Point(215, 61)
        Me.nudGsmON.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGsmON.Name = "nudGsmON"
        Me.nudGsmON.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmON.TabIndex = 3
        Me.nudGsmON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 19)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "LTE OFF (min)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmOFF
        '
        Me.nudGsmOFF.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmOFF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmOFF.Location = New System.Drawing.Point(215, 90)
        Me.nudGsmOFF.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGsmOFF.Name = "nudGsmOFF"
        Me.nudGsmOFF.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmOFF.TabIndex = 5
        Me.nudGsmOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "PIN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPIN
        '
        Me.txtGsmPIN.BackColor = System.Drawing.Color.White
        Me.txtGsmPIN.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmPIN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPIN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPIN.CanApplyTheme = False
        Me.txtGsmPIN.CanOverrideStyle = True
        Me.txtGsmPIN.CornerRadius = 3
        Me.txtGsmPIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmPIN.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPIN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPIN.Location = New System.Drawing.Point(215, 119)
        Me.txtGsmPIN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPIN.MaxLength = 4
        Me.txtGsmPIN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPIN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPIN.Name = "txtGsmPIN"
        Me.txtGsmPIN.Size = New System.Drawing.Size(100, 22)
        Me.txtGsmPIN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPIN.TabIndex = 7
        Me.txtGsmPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPIN.ThemeName = "Metro"
        Me.txtGsmPIN.ThemesEnabled = False
        Me.txtGsmPIN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPIN.ThemeStyle.CornerRadius = 3
        Me.txtGsmPIN.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 19)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "PUK"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPUK
        '
        Me.txtGsmPUK.BackColor = System.Drawing.Color.White
        Me.txtGsmPUK.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmPUK.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPUK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPUK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPUK.CanApplyTheme = False
        Me.txtGsmPUK.CanOverrideStyle = True
        Me.txtGsmPUK.CornerRadius = 3
        Me.txtGsmPUK.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmPUK.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPUK.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPUK.Location = New System.Drawing.Point(215, 148)
        Me.txtGsmPUK.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPUK.MaxLength = 8
        Me.txtGsmPUK.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPUK.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPUK.Name = "txtGsmPUK"
        Me.txtGsmPUK.Size = New System.Drawing.Size(100, 22)
        Me.txtGsmPUK.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPUK.TabIndex = 9
        Me.txtGsmPUK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGsmPUK.ThemeName = "Metro"
        Me.txtGsmPUK.ThemesEnabled = False
        Me.txtGsmPUK.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPUK.ThemeStyle.CornerRadius = 3
        Me.txtGsmPUK.UseBorderColorOnFocus = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 19)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "APN"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmAPN
        '
        Me.txtGsmAPN.BackColor = System.Drawing.Color.White
        Me.txtGsmAPN.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmAPN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmAPN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmAPN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmAPN.CanApplyTheme = False
        Me.txtGsmAPN.CanOverrideStyle = True
        Me.txtGsmAPN.CornerRadius = 3
        Me.txtGsmAPN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmAPN.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmAPN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmAPN.Location = New System.Drawing.Point(215, 177)
        Me.txtGsmAPN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmAPN.MaxLength = 48
        Me.txtGsmAPN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmAPN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmAPN.Name = "txtGsmAPN"
        Me.txtGsmAPN.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmAPN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmAPN.TabIndex = 11
        Me.txtGsmAPN.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmAPN.ThemeName = "Metro"
        Me.txtGsmAPN.ThemesEnabled = False
        Me.txtGsmAPN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmAPN.ThemeStyle.CornerRadius = 3
        Me.txtGsmAPN.UseBorderColorOnFocus = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 19)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "APN user"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmUsuarioGPRS
        '
        Me.txtGsmUsuarioGPRS.BackColor = System.Drawing.Color.White
        Me.txtGsmUsuarioGPRS.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmUsuarioGPRS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmUsuarioGPRS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmUsuarioGPRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmUsuarioGPRS.CanApplyTheme = False
        Me.txtGsmUsuarioGPRS.CanOverrideStyle = True
        Me.txtGsmUsuarioGPRS.CornerRadius = 3
        Me.txtGsmUsuarioGPRS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmUsuarioGPRS.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmUsuarioGPRS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmUsuarioGPRS.Location = New System.Drawing.Point(215, 206)
        Me.txtGsmUsuarioGPRS.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmUsuarioGPRS.MaxLength = 32
        Me.txtGsmUsuarioGPRS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmUsuarioGPRS.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmUsuarioGPRS.Name = "txtGsmUsuarioGPRS"
        Me.txtGsmUsuarioGPRS.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmUsuarioGPRS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmUsuarioGPRS.TabIndex = 13
        Me.txtGsmUsuarioGPRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmUsuarioGPRS.ThemeName = "Metro"
        Me.txtGsmUsuarioGPRS.ThemesEnabled = False
        Me.txtGsmUsuarioGPRS.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmUsuarioGPRS.ThemeStyle.CornerRadius = 3
        Me.txtGsmUsuarioGPRS.UseBorderColorOnFocus = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 19)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "APN password"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmPassGPRS
        '
        Me.txtGsmPassGPRS.BackColor = System.Drawing.Color.White
        Me.txtGsmPassGPRS.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmPassGPRS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmPassGPRS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmPassGPRS.CanApplyTheme = False
        Me.txtGsmPassGPRS.CanOverrideStyle = True
        Me.txtGsmPassGPRS.CornerRadius = 3
        Me.txtGsmPassGPRS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmPassGPRS.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmPassGPRS.Location = New System.Drawing.Point(215, 235)
        Me.txtGsmPassGPRS.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmPassGPRS.MaxLength = 32
        Me.txtGsmPassGPRS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmPassGPRS.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmPassGPRS.Name = "txtGsmPassGPRS"
        Me.txtGsmPassGPRS.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmPassGPRS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmPassGPRS.TabIndex = 15
        Me.txtGsmPassGPRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmPassGPRS.ThemeName = "Metro"
        Me.txtGsmPassGPRS.ThemesEnabled = False
        Me.txtGsmPassGPRS.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmPassGPRS.ThemeStyle.CornerRadius = 3
        Me.txtGsmPassGPRS.UseBorderColorOnFocus = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 266)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 19)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "APN authentication"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmAutenticarAPN
        '
        Me.cmbGsmAutenticarAPN.AllowDropDownResize = False
        Me.cmbGsmAutenticarAPN.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmAutenticarAPN.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmAutenticarAPN.Location = New System.Drawing.Point(215, 264)
        Me.cmbGsmAutenticarAPN.Name = "cmbGsmAutenticarAPN"
        Me.cmbGsmAutenticarAPN.Size = New System.Drawing.Size(195, 22)
        Me.cmbGsmAutenticarAPN.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmAutenticarAPN.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmAutenticarAPN.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmAutenticarAPN.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 295)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(200, 19)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "SMS per day"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmCantidadSmsDia
        '
        Me.nudGsmCantidadSmsDia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmCantidadSmsDia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmCantidadSmsDia.Location = New System.Drawing.Point(215, 293)
        Me.nudGsmCantidadSmsDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudGsmCantidadSmsDia.Name = "nudGsmCantidadSmsDia"
        Me.nudGsmCantidadSmsDia.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmCantidadSmsDia.TabIndex = 19
        Me.nudGsmCantidadSmsDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(10, 324)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(200, 19)
        Me.Label50.TabIndex = 20
        Me.Label50.Text = "Band"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudBanda
        '
        Me.nudBanda.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBanda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudBanda.Location = New System.Drawing.Point(215, 322)
        Me.nudBanda.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudBanda.Name = "nudBanda"
        Me.nudBanda.Size = New System.Drawing.Size(85, 22)
        Me.nudBanda.TabIndex = 21
        Me.nudBanda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gboxGsmConf
        '
        Me.gboxGsmConf.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmConf.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmConf.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmConf.Controls.Add(Me.Label7)
        Me.gboxGsmConf.Controls.Add(Me.txtGsmServ_Direccion)
        Me.gboxGsmConf.Controls.Add(Me.Label10)
        Me.gboxGsmConf.Controls.Add(Me.nudGsmServ_Puerto)
        Me.gboxGsmConf.Controls.Add(Me.Label2)
        Me.gboxGsmConf.Controls.Add(Me.txtGsmServ_Usuario)
        Me.gboxGsmConf.Controls.Add(Me.Label27)
        Me.gboxGsmConf.Controls.Add(Me.txtGsmServ_Password)
        Me.gboxGsmConf.Controls.Add(Me.Label29)
        Me.gboxGsmConf.Controls.Add(Me.txtGsmServ_RutaMQTT)
        Me.gboxGsmConf.Controls.Add(Me.Label26)
        Me.gboxGsmConf.Controls.Add(Me.txtIdMQTT)
        Me.gboxGsmConf.Controls.Add(Me.chkIotSSL)
        Me.gboxGsmConf.Controls.Add(Me.Label32)
        Me.gboxGsmConf.Controls.Add(Me.rbtnIoT_Off)
        Me.gboxGsmConf.Controls.Add(Me.rbtnIoT_Auto)
        Me.gboxGsmConf.Controls.Add(Me.picIOT)
        Me.gboxGsmConf.Controls.Add(Me.Label31)
        Me.gboxGsmConf.Controls.Add(Me.Label21)
        Me.gboxGsmConf.Controls.Add(Me.cmbIOTtiempoPag_eMTC)
        Me.gboxGsmConf.Controls.Add(Me.Label23)
        Me.gboxGsmConf.Controls.Add(Me.cmbIOTtiempoPag_IOT)
        Me.gboxGsmConf.Controls.Add(Me.Label30)
        Me.gboxGsmConf.Controls.Add(Me.cmbIOTtiempoDRX)
        Me.gboxGsmConf.CornerRadius = 15
        Me.gboxGsmConf.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmConf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmConf.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.Location = New System.Drawing.Point(452, 12)
        Me.gboxGsmConf.Name = "gboxGsmConf"
        Me.gboxGsmConf.Size = New System.Drawing.Size(436, 360)
        Me.gboxGsmConf.TabIndex = 1
        Me.gboxGsmConf.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmConf.ThemeStyle.BorderThickness = 3
        Me.gboxGsmConf.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Server address"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmServ_Direccion
        '
        Me.txtGsmServ_Direccion.BackColor = System.Drawing.Color.White
        Me.txtGsmServ_Direccion.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmServ_Direccion.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_Direccion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Direccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_Direccion.CanApplyTheme = False
        Me.txtGsmServ_Direccion.CanOverrideStyle = True
        Me.txtGsmServ_Direccion.CornerRadius = 3
        Me.txtGsmServ_Direccion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmServ_Direccion.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Direccion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_Direccion.Location = New System.Drawing.Point(215, 32)
        Me.txtGsmServ_Direccion.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_Direccion.MaxLength = 64
        Me.txtGsmServ_Direccion.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Direccion.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_Direccion.Name = "txtGsmServ_Direccion"
        Me.txtGsmServ_Direccion.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmServ_Direccion.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_Direccion.TabIndex = 1
        Me.txtGsmServ_Direccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmServ_Direccion.ThemeName = "Metro"
        Me.txtGsmServ_Direccion.ThemesEnabled = False
        Me.txtGsmServ_Direccion.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_Direccion.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_Direccion.UseBorderColorOnFocus = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 63)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 19)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Server port"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmServ_Puerto
        '
        Me.nudGsmServ_Puerto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmServ_Puerto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmServ_Puerto.Location = New System.Drawing.Point(215, 61)
        Me.nudGsmServ_Puerto.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmServ_Puerto.Name = "nudGsmServ_Puerto"
        Me.nudGsmServ_Puerto.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmServ_Puerto.TabIndex = 3
        Me.nudGsmServ_Puerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Server user"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmServ_Usuario
        '
        Me.txtGsmServ_Usuario.BackColor = System.Drawing.Color.White
        Me.txtGsmServ_Usuario.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmServ_Usuario.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_Usuario.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_Usuario.CanApplyTheme = False
        Me.txtGsmServ_Usuario.CanOverrideStyle = True
        Me.txtGsmServ_Usuario.CornerRadius = 3
        Me.txtGsmServ_Usuario.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmServ_Usuario.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Usuario.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_Usuario.Location = New System.Drawing.Point(215, 90)
        Me.txtGsmServ_Usuario.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_Usuario.MaxLength = 32
        Me.txtGsmServ_Usuario.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Usuario.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_Usuario.Name = "txtGsmServ_Usuario"
        Me.txtGsmServ_Usuario.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmServ_Usuario.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_Usuario.TabIndex = 5
        Me.txtGsmServ_Usuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmServ_Usuario.ThemeName = "Metro"
        Me.txtGsmServ_Usuario.ThemesEnabled = False
        Me.txtGsmServ_Usuario.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_Usuario.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_Usuario.UseBorderColorOnFocus = True
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 121)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(200, 19)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Server password"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmServ_Password
        '
        Me.txtGsmServ_Password.BackColor = System.Drawing.Color.White
        Me.txtGsmServ_Password.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmServ_Password.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_Password.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_Password.CanApplyTheme = False
        Me.txtGsmServ_Password.CanOverrideStyle = True
        Me.txtGsmServ_Password.CornerRadius = 3
        Me.txtGsmServ_Password.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmServ_Password.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Password.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_Password.Location = New System.Drawing.Point(215, 119)
        Me.txtGsmServ_Password.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_Password.MaxLength = 32
        Me.txtGsmServ_Password.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_Password.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_Password.Name = "txtGsmServ_Password"
        Me.txtGsmServ_Password.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmServ_Password.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_Password.TabIndex = 7
        Me.txtGsmServ_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmServ_Password.ThemeName = "Metro"
        Me.txtGsmServ_Password.ThemesEnabled = False
        Me.txtGsmServ_Password.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_Password.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_Password.UseBorderColorOnFocus = True
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(10, 150)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(200, 19)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "MQTT topic path"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGsmServ_RutaMQTT
        '
        Me.txtGsmServ_RutaMQTT.BackColor = System.Drawing.Color.White
        Me.txtGsmServ_RutaMQTT.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtGsmServ_RutaMQTT.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGsmServ_RutaMQTT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_RutaMQTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGsmServ_RutaMQTT.CanApplyTheme = False
        Me.txtGsmServ_RutaMQTT.CanOverrideStyle = True
        Me.txtGsmServ_RutaMQTT.CornerRadius = 3
        Me.txtGsmServ_RutaMQTT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGsmServ_RutaMQTT.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_RutaMQTT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGsmServ_RutaMQTT.Location = New System.Drawing.Point(215, 148)
        Me.txtGsmServ_RutaMQTT.Margin = New System.Windows.Forms.Padding(5)
        Me.txtGsmServ_RutaMQTT.MaxLength = 128
        Me.txtGsmServ_RutaMQTT.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGsmServ_RutaMQTT.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtGsmServ_RutaMQTT.Name = "txtGsmServ_RutaMQTT"
        Me.txtGsmServ_RutaMQTT.Size = New System.Drawing.Size(195, 22)
        Me.txtGsmServ_RutaMQTT.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGsmServ_RutaMQTT.TabIndex = 9
        Me.txtGsmServ_RutaMQTT.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtGsmServ_RutaMQTT.ThemeName = "Metro"
        Me.txtGsmServ_RutaMQTT.ThemesEnabled = False
        Me.txtGsmServ_RutaMQTT.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtGsmServ_RutaMQTT.ThemeStyle.CornerRadius = 3
        Me.txtGsmServ_RutaMQTT.UseBorderColorOnFocus = True
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 179)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 19)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "ID MQTT"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIdMQTT
        '
        Me.txtIdMQTT.BackColor = System.Drawing.Color.White
        Me.txtIdMQTT.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtIdMQTT.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtIdMQTT.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIdMQTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdMQTT.CanApplyTheme = False
        Me.txtIdMQTT.CanOverrideStyle = True
        Me.txtIdMQTT.CornerRadius = 3
        Me.txtIdMQTT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIdMQTT.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIdMQTT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdMQTT.Location = New System.Drawing.Point(215, 177)
        Me.txtIdMQTT.Margin = New System.Windows.Forms.Padding(5)
        Me.txtIdMQTT.MaxLength = 15
        Me.txtIdMQTT.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtIdMQTT.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtIdMQTT.Name = "txtIdMQTT"
        Me.txtIdMQTT.Size = New System.Drawing.Size(195, 22)
        Me.txtIdMQTT.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtIdMQTT.TabIndex = 11
        Me.txtIdMQTT.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtIdMQTT.ThemeName = "Metro"
        Me.txtIdMQTT.ThemesEnabled = False
        Me.txtIdMQTT.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtIdMQTT.ThemeStyle.CornerRadius = 3
        Me.txtIdMQTT.UseBorderColorOnFocus = True
        '
        'chkIotSSL
        '
        Me.chkIotSSL.AutoSize = True
        Me.chkIotSSL.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIotSSL.Location = New System.Drawing.Point(215, 208)
        Me.chkIotSSL.Name = "chkIotSSL"
        Me.chkIotSSL.Size = New System.Drawing.Size(48, 18)
        Me.chkIotSSL.TabIndex = 12
        Me.chkIotSSL.Text = "SSL"
        Me.chkIotSSL.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(10, 237)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(200, 19)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "IoT mode:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtnIoT_Off
        '
        Me.rbtnIoT_Off.AutoSize = True
        Me.rbtnIoT_Off.Checked = True
        Me.rbtnIoT_Off.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnIoT_Off.Location = New System.Drawing.Point(215, 237)
        Me.rbtnIoT_Off.Name = "rbtnIoT_Off"
        Me.rbtnIoT_Off.Size = New System.Drawing.Size(42, 18)
        Me.rbtnIoT_Off.TabIndex = 14
        Me.rbtnIoT_Off.TabStop = True
        Me.rbtnIoT_Off.Text = "Off"
        Me.rbtnIoT_Off.UseVisualStyleBackColor = True
        '
        'rbtnIoT_Auto
        '
        Me.rbtnIoT_Auto.AutoSize = True
        Me.rbtnIoT_Auto.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnIoT_Auto.Location = New System.Drawing.Point(300, 237)
        Me.rbtnIoT_Auto.Name = "rbtnIoT_Auto"
        Me.rbtnIoT_Auto.Size = New System.Drawing.Size(50, 18)
        Me.rbtnIoT_Auto.TabIndex = 15
        Me.rbtnIoT_Auto.Text = "Auto"
        Me.rbtnIoT_Auto.UseVisualStyleBackColor = True
        '
        'picIOT
        '
        Me.picIOT.Image = My.Resources.Resources.icoAweInfo
        Me.picIOT.Location = New System.Drawing.Point(395, 234)
        Me.picIOT.Name = "picIOT"
        Me.picIOT.Size = New System.Drawing.Size(24, 24)
        Me.picIOT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIOT.TabIndex = 16
        Me.picIOT.TabStop = False
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(10, 266)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 19)
        Me.Label31.TabIndex = 17
        Me.Label31.Text = "Paging time"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(130, 266)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 19)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "eMTC"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIOTtiempoPag_eMTC
        '
        Me.cmbIOTtiempoPag_eMTC.AllowDropDownResize = False
        Me.cmbIOTtiempoPag_eMTC.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIOTtiempoPag_eMTC.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_eMTC.Location = New System.Drawing.Point(215, 264)
        Me.cmbIOTtiempoPag_eMTC.Name = "cmbIOTtiempoPag_eMTC"
        Me.cmbIOTtiempoPag_eMTC.Size = New System.Drawing.Size(195, 22)
        Me.cmbIOTtiempoPag_eMTC.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_eMTC.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIOTtiempoPag_eMTC.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_eMTC.TabIndex = 19
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(130, 295)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 19)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "IoT"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIOTtiempoPag_IOT
        '
        Me.cmbIOTtiempoPag_IOT.AllowDropDownResize = False
        Me.cmbIOTtiempoPag_IOT.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIOTtiempoPag_IOT.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_IOT.Location = New System.Drawing.Point(215, 293)
        Me.cmbIOTtiempoPag_IOT.Name = "cmbIOTtiempoPag_IOT"
        Me.cmbIOTtiempoPag_IOT.Size = New System.Drawing.Size(195, 22)
        Me.cmbIOTtiempoPag_IOT.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_IOT.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIOTtiempoPag_IOT.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoPag_IOT.TabIndex = 21
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(10, 324)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(200, 19)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "DRX time"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbIOTtiempoDRX
        '
        Me.cmbIOTtiempoDRX.AllowDropDownResize = False
        Me.cmbIOTtiempoDRX.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIOTtiempoDRX.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoDRX.Location = New System.Drawing.Point(215, 322)
        Me.cmbIOTtiempoDRX.Name = "cmbIOTtiempoDRX"
        Me.cmbIOTtiempoDRX.Size = New System.Drawing.Size(195, 22)
        Me.cmbIOTtiempoDRX.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoDRX.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIOTtiempoDRX.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbIOTtiempoDRX.TabIndex = 23
        '
        'gboxGsmExt1
        '
        Me.gboxGsmExt1.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmExt1.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmExt1.Controls.Add(Me.Label28)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Nombre)
        Me.gboxGsmExt1.Controls.Add(Me.Label15)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Funcionalidad)
        Me.gboxGsmExt1.Controls.Add(Me.Label14)
        Me.gboxGsmExt1.Controls.Add(Me.cmbGsmExt1_Modo)
        Me.gboxGsmExt1.Controls.Add(Me.Label13)
        Me.gboxGsmExt1.Controls.Add(Me.nudGsmExt1_Temp)
        Me.gboxGsmExt1.CornerRadius = 15
        Me.gboxGsmExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.Location = New System.Drawing.Point(12, 384)
        Me.gboxGsmExt1.Name = "gboxGsmExt1"
        Me.gboxGsmExt1.Size = New System.Drawing.Size(288, 160)
        Me.gboxGsmExt1.TabIndex = 2
        Me.gboxGsmExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt1.ThemeStyle.BorderThickness = 3
        Me.gboxGsmExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(10, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 19)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Device name"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt1_Nombre
        '
        Me.cmbGsmExt1_Nombre.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.cmbGsmExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbGsmExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbGsmExt1_Nombre.CanApplyTheme = False
        Me.cmbGsmExt1_Nombre.CanOverrideStyle = True
        Me.cmbGsmExt1_Nombre.CornerRadius = 3
        Me.cmbGsmExt1_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbGsmExt1_Nombre.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt1_Nombre.Location = New System.Drawing.Point(135, 32)
        Me.cmbGsmExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbGsmExt1_Nombre.MaxLength = 16
        Me.cmbGsmExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbGsmExt1_Nombre.Name = "cmbGsmExt1_Nombre"
        Me.cmbGsmExt1_Nombre.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbGsmExt1_Nombre.TabIndex = 1
        Me.cmbGsmExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.cmbGsmExt1_Nombre.ThemeName = "Metro"
        Me.cmbGsmExt1_Nombre.ThemesEnabled = False
        Me.cmbGsmExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbGsmExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbGsmExt1_Nombre.UseBorderColorOnFocus = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 19)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Function"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt1_Funcionalidad
        '
        Me.cmbGsmExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbGsmExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Funcionalidad.Location = New System.Drawing.Point(135, 61)
        Me.cmbGsmExt1_Funcionalidad.Name = "cmbGsmExt1_Funcionalidad"
        Me.cmbGsmExt1_Funcionalidad.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Funcionalidad.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 19)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Mode"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt1_Modo
        '
        Me.cmbGsmExt1_Modo.AllowDropDownResize = False
        Me.cmbGsmExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Modo.Location = New System.Drawing.Point(135, 90)
        Me.cmbGsmExt1_Modo.Name = "cmbGsmExt1_Modo"
        Me.cmbGsmExt1_Modo.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt1_Modo.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 19)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Time (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmExt1_Temp
        '
        Me.nudGsmExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmExt1_Temp.Location = New System.Drawing.Point(135, 119)
        Me.nudGsmExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmExt1_Temp.Name = "nudGsmExt1_Temp"
        Me.nudGsmExt1_Temp.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmExt1_Temp.TabIndex = 7
        Me.nudGsmExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gboxGsmExt2
        '
        Me.gboxGsmExt2.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmExt2.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmExt2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmExt2.Controls.Add(Me.Label43)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Nombre)
        Me.gboxGsmExt2.Controls.Add(Me.Label18)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Funcionalidad)
        Me.gboxGsmExt2.Controls.Add(Me.Label17)
        Me.gboxGsmExt2.Controls.Add(Me.cmbGsmExt2_Modo)
        Me.gboxGsmExt2.Controls.Add(Me.Label16)
        Me.gboxGsmExt2.Controls.Add(Me.nudGsmExt2_Temp)
        Me.gboxGsmExt2.CornerRadius = 15
        Me.gboxGsmExt2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmExt2.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.Location = New System.Drawing.Point(306, 384)
        Me.gboxGsmExt2.Name = "gboxGsmExt2"
        Me.gboxGsmExt2.Size = New System.Drawing.Size(288, 160)
        Me.gboxGsmExt2.TabIndex = 3
        Me.gboxGsmExt2.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt2.ThemeStyle.BorderThickness = 3
        Me.gboxGsmExt2.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(10, 34)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(120, 19)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Device name"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt2_Nombre
        '
        Me.cmbGsmExt2_Nombre.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.cmbGsmExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbGsmExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbGsmExt2_Nombre.CanApplyTheme = False
        Me.cmbGsmExt2_Nombre.CanOverrideStyle = True
        Me.cmbGsmExt2_Nombre.CornerRadius = 3
        Me.cmbGsmExt2_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbGsmExt2_Nombre.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt2_Nombre.Location = New System.Drawing.Point(135, 32)
        Me.cmbGsmExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbGsmExt2_Nombre.MaxLength = 16
        Me.cmbGsmExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbGsmExt2_Nombre.Name = "cmbGsmExt2_Nombre"
        Me.cmbGsmExt2_Nombre.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbGsmExt2_Nombre.TabIndex = 1
        Me.cmbGsmExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.cmbGsmExt2_Nombre.ThemeName = "Metro"
        Me.cmbGsmExt2_Nombre.ThemesEnabled = False
        Me.cmbGsmExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbGsmExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbGsmExt2_Nombre.UseBorderColorOnFocus = True
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 19)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Function"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt2_Funcionalidad
        '
        Me.cmbGsmExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbGsmExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Funcionalidad.Location = New System.Drawing.Point(135, 61)
        Me.cmbGsmExt2_Funcionalidad.Name = "cmbGsmExt2_Funcionalidad"
        Me.cmbGsmExt2_Funcionalidad.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Funcionalidad.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 92)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 19)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Mode"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt2_Modo
        '
        Me.cmbGsmExt2_Modo.AllowDropDownResize = False
        Me.cmbGsmExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Modo.Location = New System.Drawing.Point(135, 90)
        Me.cmbGsmExt2_Modo.Name = "cmbGsmExt2_Modo"
        Me.cmbGsmExt2_Modo.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt2_Modo.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 19)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Time (s)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmExt2_Temp
        '
        Me.nudGsmExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmExt2_Temp.Location = New System.Drawing.Point(135, 119)
        Me.nudGsmExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmExt2_Temp.Name = "nudGsmExt2_Temp"
        Me.nudGsmExt2_Temp.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmExt2_Temp.TabIndex = 7
        Me.nudGsmExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gboxGsmExt3
        '
        Me.gboxGsmExt3.BackColor = System.Drawing.Color.Transparent
        Me.gboxGsmExt3.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGsmExt3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGsmExt3.Controls.Add(Me.Label44)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Nombre)
        Me.gboxGsmExt3.Controls.Add(Me.Label25)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Funcionalidad)
        Me.gboxGsmExt3.Controls.Add(Me.Label24)
        Me.gboxGsmExt3.Controls.Add(Me.cmbGsmExt3_Modo)
        Me.gboxGsmExt3.Controls.Add(Me.Label19)
        Me.gboxGsmExt3.Controls.Add(Me.nudGsmExt3_Temp)
        Me.gboxGsmExt3.CornerRadius = 15
        Me.gboxGsmExt3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGsmExt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGsmExt3.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.Location = New System.Drawing.Point(600, 384)
        Me.gboxGsmExt3.Name = "gboxGsmExt3"
        Me.gboxGsmExt3.Size = New System.Drawing.Size(288, 160)
        Me.gboxGsmExt3.TabIndex = 4
        Me.gboxGsmExt3.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGsmExt3.ThemeStyle.BorderThickness = 3
        Me.gboxGsmExt3.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(10, 34)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(120, 19)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Device name"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt3_Nombre
        '
        Me.cmbGsmExt3_Nombre.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.cmbGsmExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbGsmExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbGsmExt3_Nombre.CanApplyTheme = False
        Me.cmbGsmExt3_Nombre.CanOverrideStyle = True
        Me.cmbGsmExt3_Nombre.CornerRadius = 3
        Me.cmbGsmExt3_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbGsmExt3_Nombre.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGsmExt3_Nombre.Location = New System.Drawing.Point(135, 32)
        Me.cmbGsmExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbGsmExt3_Nombre.MaxLength = 16
        Me.cmbGsmExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbGsmExt3_Nombre.Name = "cmbGsmExt3_Nombre"
        Me.cmbGsmExt3_Nombre.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbGsmExt3_Nombre.TabIndex = 1
        Me.cmbGsmExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.cmbGsmExt3_Nombre.ThemeName = "Metro"
        Me.cmbGsmExt3_Nombre.ThemesEnabled = False
        Me.cmbGsmExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbGsmExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbGsmExt3_Nombre.UseBorderColorOnFocus = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(10, 63)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 19)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Function"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt3_Funcionalidad
        '
        Me.cmbGsmExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbGsmExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Funcionalidad.Location = New System.Drawing.Point(135, 61)
        Me.cmbGsmExt3_Funcionalidad.Name = "cmbGsmExt3_Funcionalidad"
        Me.cmbGsmExt3_Funcionalidad.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Funcionalidad.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(10, 92)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 19)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Mode"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGsmExt3_Modo
        '
        Me.cmbGsmExt3_Modo.AllowDropDownResize = False
        Me.cmbGsmExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGsmExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Modo.Location = New System.Drawing.Point(135, 90)
        Me.cmbGsmExt3_Modo.Name = "cmbGsmExt3_Modo"
        Me.cmbGsmExt3_Modo.Size = New System.Drawing.Size(140, 22)
        Me.cmbGsmExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbGsmExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbGsmExt3_Modo.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 19)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Time (s)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGsmExt3_Temp
        '
        Me.nudGsmExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGsmExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudGsmExt3_Temp.Location = New System.Drawing.Point(135, 119)
        Me.nudGsmExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudGsmExt3_Temp.Name = "nudGsmExt3_Temp"
        Me.nudGsmExt3_Temp.Size = New System.Drawing.Size(85, 22)
        Me.nudGsmExt3_Temp.TabIndex = 7
        Me.nudGsmExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmIOT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxGSM)
        Me.Controls.Add(Me.gboxGsmConf)
        Me.Controls.Add(Me.gboxGsmExt1)
        Me.Controls.Add(Me.gboxGsmExt2)
        Me.Controls.Add(Me.gboxGsmExt3)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIOT"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxGSM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGSM.ResumeLayout(False)
        Me.gboxGSM.PerformLayout()
        CType(Me.cmbGsmHardwardPeriferico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPUK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmAPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmUsuarioGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmPassGPRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmAutenticarAPN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmCantidadSmsDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmConf.ResumeLayout(False)
        Me.gboxGsmConf.PerformLayout()
        CType(Me.txtGsmServ_Direccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmServ_Puerto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_Usuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_Password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGsmServ_RutaMQTT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdMQTT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIOTtiempoPag_eMTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIOTtiempoPag_IOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIOTtiempoDRX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt1.ResumeLayout(False)
        Me.gboxGsmExt1.PerformLayout()
        CType(Me.cmbGsmExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt2.ResumeLayout(False)
        Me.gboxGsmExt2.PerformLayout()
        CType(Me.cmbGsmExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGsmExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGsmExt3.ResumeLayout(False)
        Me.gboxGsmExt3.PerformLayout()
        CType(Me.cmbGsmExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGsmExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGsmExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gboxGSM As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxGsmConf As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtGsmServ_Direccion As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmPassGPRS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label6 As Label
    Friend WithEvents txtGsmUsuarioGPRS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label5 As Label
    Friend WithEvents txtGsmAPN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtGsmPUK As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmPIN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents nudGsmServ_Puerto As NumericUpDown
    Friend WithEvents nudGsmOFF As NumericUpDown
    Friend WithEvents nudGsmON As NumericUpDown
    Friend WithEvents nudGsmCantidadSmsDia As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents cmbGsmHardwardPeriferico As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents gboxGsmExt1 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxGsmExt3 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxGsmExt2 As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents nudGsmExt3_Temp As NumericUpDown
    Friend WithEvents cmbGsmExt3_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbGsmExt3_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents nudGsmExt2_Temp As NumericUpDown
    Friend WithEvents cmbGsmExt2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbGsmExt2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents nudGsmExt1_Temp As NumericUpDown
    Friend WithEvents cmbGsmExt1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents cmbGsmExt1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents cmbGsmExt3_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label44 As Label
    Friend WithEvents cmbGsmExt2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label43 As Label
    Friend WithEvents cmbGsmExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label28 As Label
    Friend WithEvents nudBanda As NumericUpDown
    Friend WithEvents Label50 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbGsmAutenticarAPN As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtGsmServ_RutaMQTT As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGsmServ_Password As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label8 As Label
    Friend WithEvents txtGsmServ_Usuario As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtIdMQTT As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents chkIotSSL As CheckBox
    Friend WithEvents Label32 As Label
    Friend WithEvents rbtnIoT_Off As RadioButton
    Friend WithEvents rbtnIoT_Auto As RadioButton
    Friend WithEvents picIOT As PictureBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents cmbIOTtiempoPag_eMTC As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents cmbIOTtiempoPag_IOT As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents cmbIOTtiempoDRX As Syncfusion.WinForms.ListView.SfComboBox
End Class
