<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadio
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
        Me.gboxIridiumPro = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxRadioConfig = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtRadioPIN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbRadioPotencia = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudRadioIdRed = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudRadioFrecuenciaActualizacionEstado = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudRadioTiempoReset = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbRadioExt1_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbRadioExt1_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbRadioExt1_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudRadioExt1_Temp = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbRadioExt2_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbRadioExt2_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbRadioExt2_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudRadioExt2_Temp = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbRadioExt3_Nombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbRadioExt3_Funcionalidad = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbRadioExt3_Modo = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudRadioExt3_Temp = New System.Windows.Forms.NumericUpDown()
        Me.gboxRadioInfo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxIridiumPro.SuspendLayout()
        CType(Me.gboxRadioConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioConfig.SuspendLayout()
        CType(Me.txtRadioPIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioPotencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioIdRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioFrecuenciaActualizacionEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioTiempoReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt1_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt1_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt2_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt2_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Nombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRadioExt3_Modo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioExt3_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxRadioInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRadioInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'gboxIridiumPro
        '
        Me.gboxIridiumPro.BackColor = System.Drawing.Color.Transparent
        Me.gboxIridiumPro.Border = New System.Windows.Forms.Padding(12)
        Me.gboxIridiumPro.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxIridiumPro.CornerRadius = 15
        Me.gboxIridiumPro.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxIridiumPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxIridiumPro.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.Location = New System.Drawing.Point(460, 30)
        Me.gboxIridiumPro.Name = "gboxIridiumPro"
        Me.gboxIridiumPro.Size = New System.Drawing.Size(400, 150)
        Me.gboxIridiumPro.TabIndex = 0
        Me.gboxIridiumPro.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxIridiumPro.ThemeStyle.BorderThickness = 3
        Me.gboxIridiumPro.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'gboxRadioConfig
        '
        Me.gboxRadioConfig.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioConfig.Border = New System.Windows.Forms.Padding(12)
        Me.gboxRadioConfig.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioConfig.Controls.Add(Me.Label23)
        Me.gboxRadioConfig.Controls.Add(Me.txtRadioPIN)
        Me.gboxRadioConfig.Controls.Add(Me.Label21)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioPotencia)
        Me.gboxRadioConfig.Controls.Add(Me.Label1)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioIdRed)
        Me.gboxRadioConfig.Controls.Add(Me.Label22)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioFrecuenciaActualizacionEstado)
        Me.gboxRadioConfig.Controls.Add(Me.Label14)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioTiempoReset)
        Me.gboxRadioConfig.Controls.Add(Me.Label18)
        Me.gboxRadioConfig.Controls.Add(Me.Label28)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt1_Nombre)
        Me.gboxRadioConfig.Controls.Add(Me.Label2)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt1_Funcionalidad)
        Me.gboxRadioConfig.Controls.Add(Me.Label12)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt1_Modo)
        Me.gboxRadioConfig.Controls.Add(Me.Label13)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioExt1_Temp)
        Me.gboxRadioConfig.Controls.Add(Me.Label43)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt2_Nombre)
        Me.gboxRadioConfig.Controls.Add(Me.Label6)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt2_Funcionalidad)
        Me.gboxRadioConfig.Controls.Add(Me.Label8)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt2_Modo)
        Me.gboxRadioConfig.Controls.Add(Me.Label9)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioExt2_Temp)
        Me.gboxRadioConfig.Controls.Add(Me.Label44)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt3_Nombre)
        Me.gboxRadioConfig.Controls.Add(Me.Label11)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt3_Funcionalidad)
        Me.gboxRadioConfig.Controls.Add(Me.Label16)
        Me.gboxRadioConfig.Controls.Add(Me.cmbRadioExt3_Modo)
        Me.gboxRadioConfig.Controls.Add(Me.Label17)
        Me.gboxRadioConfig.Controls.Add(Me.nudRadioExt3_Temp)
        Me.gboxRadioConfig.CornerRadius = 15
        Me.gboxRadioConfig.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioConfig.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.Location = New System.Drawing.Point(12, 12)
        Me.gboxRadioConfig.Name = "gboxRadioConfig"
        Me.gboxRadioConfig.Size = New System.Drawing.Size(876, 330)
        Me.gboxRadioConfig.TabIndex = 1
        Me.gboxRadioConfig.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioConfig.ThemeStyle.BorderThickness = 3
        Me.gboxRadioConfig.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 19)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "PIN"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRadioPIN
        '
        Me.txtRadioPIN.BackColor = System.Drawing.Color.White
        Me.txtRadioPIN.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtRadioPIN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRadioPIN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRadioPIN.CanApplyTheme = False
        Me.txtRadioPIN.CanOverrideStyle = True
        Me.txtRadioPIN.CornerRadius = 3
        Me.txtRadioPIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRadioPIN.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRadioPIN.Location = New System.Drawing.Point(215, 32)
        Me.txtRadioPIN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRadioPIN.MaxLength = 5
        Me.txtRadioPIN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRadioPIN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRadioPIN.Name = "txtRadioPIN"
        Me.txtRadioPIN.Size = New System.Drawing.Size(100, 22)
        Me.txtRadioPIN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRadioPIN.TabIndex = 1
        Me.txtRadioPIN.Text = "1"
        Me.txtRadioPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRadioPIN.ThemeName = "Metro"
        Me.txtRadioPIN.ThemesEnabled = False
        Me.txtRadioPIN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRadioPIN.ThemeStyle.CornerRadius = 3
        Me.txtRadioPIN.UseBorderColorOnFocus = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(200, 19)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Power (mW)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioPotencia
        '
        Me.cmbRadioPotencia.AllowDropDownResize = False
        Me.cmbRadioPotencia.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioPotencia.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioPotencia.Location = New System.Drawing.Point(215, 61)
        Me.cmbRadioPotencia.Name = "cmbRadioPotencia"
        Me.cmbRadioPotencia.Size = New System.Drawing.Size(120, 22)
        Me.cmbRadioPotencia.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioPotencia.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioPotencia.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioPotencia.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioPotencia.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioPotencia.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 19)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Network id"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioIdRed
        '
        Me.nudRadioIdRed.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioIdRed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioIdRed.Location = New System.Drawing.Point(215, 90)
        Me.nudRadioIdRed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioIdRed.Name = "nudRadioIdRed"
        Me.nudRadioIdRed.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioIdRed.TabIndex = 5
        Me.nudRadioIdRed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(200, 19)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Status update (min)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioFrecuenciaActualizacionEstado
        '
        Me.nudRadioFrecuenciaActualizacionEstado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioFrecuenciaActualizacionEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioFrecuenciaActualizacionEstado.Location = New System.Drawing.Point(215, 119)
        Me.nudRadioFrecuenciaActualizacionEstado.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioFrecuenciaActualizacionEstado.Name = "nudRadioFrecuenciaActualizacionEstado"
        Me.nudRadioFrecuenciaActualizacionEstado.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioFrecuenciaActualizacionEstado.TabIndex = 7
        Me.nudRadioFrecuenciaActualizacionEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 19)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Reset time"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioTiempoReset
        '
        Me.nudRadioTiempoReset.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioTiempoReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioTiempoReset.Location = New System.Drawing.Point(215, 148)
        Me.nudRadioTiempoReset.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudRadioTiempoReset.Name = "nudRadioTiempoReset"
        Me.nudRadioTiempoReset.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioTiempoReset.TabIndex = 9
        Me.nudRadioTiempoReset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(305, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(300, 19)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Label18"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(10, 192)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 19)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Device name"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt1_Nombre
        '
        Me.cmbRadioExt1_Nombre.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Nombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.cmbRadioExt1_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt1_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt1_Nombre.CanApplyTheme = False
        Me.cmbRadioExt1_Nombre.CanOverrideStyle = True
        Me.cmbRadioExt1_Nombre.CornerRadius = 3
        Me.cmbRadioExt1_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbRadioExt1_Nombre.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt1_Nombre.Location = New System.Drawing.Point(125, 190)
        Me.cmbRadioExt1_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt1_Nombre.MaxLength = 16
        Me.cmbRadioExt1_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt1_Nombre.Name = "cmbRadioExt1_Nombre"
        Me.cmbRadioExt1_Nombre.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt1_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt1_Nombre.TabIndex = 12
        Me.cmbRadioExt1_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.cmbRadioExt1_Nombre.ThemeName = "Metro"
        Me.cmbRadioExt1_Nombre.ThemesEnabled = False
        Me.cmbRadioExt1_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt1_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt1_Nombre.UseBorderColorOnFocus = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 221)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Function"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt1_Funcionalidad
        '
        Me.cmbRadioExt1_Funcionalidad.AllowDropDownResize = False
        Me.cmbRadioExt1_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt1_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Funcionalidad.Location = New System.Drawing.Point(125, 219)
        Me.cmbRadioExt1_Funcionalidad.Name = "cmbRadioExt1_Funcionalidad"
        Me.cmbRadioExt1_Funcionalidad.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt1_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt1_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Funcionalidad.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 250)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 19)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Mode"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt1_Modo
        '
        Me.cmbRadioExt1_Modo.AllowDropDownResize = False
        Me.cmbRadioExt1_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt1_Modo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Modo.Location = New System.Drawing.Point(125, 248)
        Me.cmbRadioExt1_Modo.Name = "cmbRadioExt1_Modo"
        Me.cmbRadioExt1_Modo.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt1_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt1_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt1_Modo.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 279)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 19)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Time (s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt1_Temp
        '
        Me.nudRadioExt1_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt1_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt1_Temp.Location = New System.Drawing.Point(125, 277)
        Me.nudRadioExt1_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRadioExt1_Temp.Name = "nudRadioExt1_Temp"
        Me.nudRadioExt1_Temp.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioExt1_Temp.TabIndex = 18
        Me.nudRadioExt1_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(300, 192)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(110, 19)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "Device name"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt2_Nombre
        '
        Me.cmbRadioExt2_Nombre.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Nombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.cmbRadioExt2_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt2_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt2_Nombre.CanApplyTheme = False
        Me.cmbRadioExt2_Nombre.CanOverrideStyle = True
        Me.cmbRadioExt2_Nombre.CornerRadius = 3
        Me.cmbRadioExt2_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbRadioExt2_Nombre.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt2_Nombre.Location = New System.Drawing.Point(415, 190)
        Me.cmbRadioExt2_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt2_Nombre.MaxLength = 16
        Me.cmbRadioExt2_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt2_Nombre.Name = "cmbRadioExt2_Nombre"
        Me.cmbRadioExt2_Nombre.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt2_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt2_Nombre.TabIndex = 20
        Me.cmbRadioExt2_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.cmbRadioExt2_Nombre.ThemeName = "Metro"
        Me.cmbRadioExt2_Nombre.ThemesEnabled = False
        Me.cmbRadioExt2_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt2_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt2_Nombre.UseBorderColorOnFocus = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(300, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 19)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Function"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt2_Funcionalidad
        '
        Me.cmbRadioExt2_Funcionalidad.AllowDropDownResize = False
        Me.cmbRadioExt2_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt2_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Funcionalidad.Location = New System.Drawing.Point(415, 219)
        Me.cmbRadioExt2_Funcionalidad.Name = "cmbRadioExt2_Funcionalidad"
        Me.cmbRadioExt2_Funcionalidad.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt2_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt2_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Funcionalidad.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(300, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 19)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Mode"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt2_Modo
        '
        Me.cmbRadioExt2_Modo.AllowDropDownResize = False
        Me.cmbRadioExt2_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt2_Modo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Modo.Location = New System.Drawing.Point(415, 248)
        Me.cmbRadioExt2_Modo.Name = "cmbRadioExt2_Modo"
        Me.cmbRadioExt2_Modo.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt2_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt2_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt2_Modo.TabIndex = 24
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(300, 279)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 19)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Time (s)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt2_Temp
        '
        Me.nudRadioExt2_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt2_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt2_Temp.Location = New System.Drawing.Point(415, 277)
        Me.nudRadioExt2_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRadioExt2_Temp.Name = "nudRadioExt2_Temp"
        Me.nudRadioExt2_Temp.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioExt2_Temp.TabIndex = 26
        Me.nudRadioExt2_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(590, 192)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(110, 19)
        Me.Label44.TabIndex = 27
        Me.Label44.Text = "Device name"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt3_Nombre
        '
        Me.cmbRadioExt3_Nombre.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Nombre.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.cmbRadioExt3_Nombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.cmbRadioExt3_Nombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmbRadioExt3_Nombre.CanApplyTheme = False
        Me.cmbRadioExt3_Nombre.CanOverrideStyle = True
        Me.cmbRadioExt3_Nombre.CornerRadius = 3
        Me.cmbRadioExt3_Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cmbRadioExt3_Nombre.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRadioExt3_Nombre.Location = New System.Drawing.Point(705, 190)
        Me.cmbRadioExt3_Nombre.Margin = New System.Windows.Forms.Padding(5)
        Me.cmbRadioExt3_Nombre.MaxLength = 16
        Me.cmbRadioExt3_Nombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Nombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.cmbRadioExt3_Nombre.Name = "cmbRadioExt3_Nombre"
        Me.cmbRadioExt3_Nombre.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt3_Nombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.cmbRadioExt3_Nombre.TabIndex = 28
        Me.cmbRadioExt3_Nombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.cmbRadioExt3_Nombre.ThemeName = "Metro"
        Me.cmbRadioExt3_Nombre.ThemesEnabled = False
        Me.cmbRadioExt3_Nombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.cmbRadioExt3_Nombre.ThemeStyle.CornerRadius = 3
        Me.cmbRadioExt3_Nombre.UseBorderColorOnFocus = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(590, 221)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 19)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Function"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt3_Funcionalidad
        '
        Me.cmbRadioExt3_Funcionalidad.AllowDropDownResize = False
        Me.cmbRadioExt3_Funcionalidad.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt3_Funcionalidad.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Funcionalidad.Location = New System.Drawing.Point(705, 219)
        Me.cmbRadioExt3_Funcionalidad.Name = "cmbRadioExt3_Funcionalidad"
        Me.cmbRadioExt3_Funcionalidad.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt3_Funcionalidad.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Funcionalidad.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt3_Funcionalidad.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Funcionalidad.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(590, 250)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 19)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Mode"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRadioExt3_Modo
        '
        Me.cmbRadioExt3_Modo.AllowDropDownResize = False
        Me.cmbRadioExt3_Modo.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRadioExt3_Modo.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Modo.Location = New System.Drawing.Point(705, 248)
        Me.cmbRadioExt3_Modo.Name = "cmbRadioExt3_Modo"
        Me.cmbRadioExt3_Modo.Size = New System.Drawing.Size(150, 22)
        Me.cmbRadioExt3_Modo.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Modo.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRadioExt3_Modo.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.cmbRadioExt3_Modo.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(590, 279)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 19)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Time (s)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRadioExt3_Temp
        '
        Me.nudRadioExt3_Temp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRadioExt3_Temp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRadioExt3_Temp.Location = New System.Drawing.Point(705, 277)
        Me.nudRadioExt3_Temp.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRadioExt3_Temp.Name = "nudRadioExt3_Temp"
        Me.nudRadioExt3_Temp.Size = New System.Drawing.Size(85, 22)
        Me.nudRadioExt3_Temp.TabIndex = 34
        Me.nudRadioExt3_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gboxRadioInfo
        '
        Me.gboxRadioInfo.BackColor = System.Drawing.Color.Transparent
        Me.gboxRadioInfo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxRadioInfo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxRadioInfo.Controls.Add(Me.Label19)
        Me.gboxRadioInfo.Controls.Add(Me.Label15)
        Me.gboxRadioInfo.CornerRadius = 15
        Me.gboxRadioInfo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxRadioInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxRadioInfo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.Location = New System.Drawing.Point(12, 352)
        Me.gboxRadioInfo.Name = "gboxRadioInfo"
        Me.gboxRadioInfo.Size = New System.Drawing.Size(876, 119)
        Me.gboxRadioInfo.TabIndex = 2
        Me.gboxRadioInfo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxRadioInfo.ThemeStyle.BorderThickness = 3
        Me.gboxRadioInfo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(600, 19)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Model"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 63)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(600, 19)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Label15"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmRadio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxIridiumPro)
        Me.Controls.Add(Me.gboxRadioConfig)
        Me.Controls.Add(Me.gboxRadioInfo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRadio"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxIridiumPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxIridiumPro.ResumeLayout(False)
        Me.gboxIridiumPro.PerformLayout()
        CType(Me.gboxRadioConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioConfig.ResumeLayout(False)
        Me.gboxRadioConfig.PerformLayout()
        CType(Me.txtRadioPIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioPotencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioIdRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioFrecuenciaActualizacionEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioTiempoReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt1_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt1_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt2_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt2_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Nombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Funcionalidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRadioExt3_Modo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioExt3_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxRadioInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRadioInfo.ResumeLayout(False)
        Me.gboxRadioInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gboxIridiumPro As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxRadioConfig As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label23 As Label
    Friend WithEvents txtRadioPIN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label21 As Label
    Friend WithEvents cmbRadioPotencia As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents nudRadioIdRed As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents nudRadioFrecuenciaActualizacionEstado As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents nudRadioTiempoReset As NumericUpDown
    Friend WithEvents Label18 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents cmbRadioExt1_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbRadioExt1_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbRadioExt1_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents nudRadioExt1_Temp As NumericUpDown
    Friend WithEvents Label43 As Label
    Friend WithEvents cmbRadioExt2_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbRadioExt2_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbRadioExt2_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents nudRadioExt2_Temp As NumericUpDown
    Friend WithEvents Label44 As Label
    Friend WithEvents cmbRadioExt3_Nombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label11 As Label
    Friend WithEvents cmbRadioExt3_Funcionalidad As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents cmbRadioExt3_Modo As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents nudRadioExt3_Temp As NumericUpDown
    Friend WithEvents gboxRadioInfo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label19 As Label
    Friend WithEvents Label15 As Label
End Class
