<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelemandos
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
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxTeleTest = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.btnTestLecturaParametros = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTestTensionBateria = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTestCorrienteLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtTestCorrientePanelSolar = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTestCorrienteAcumuladaAh = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTestTemperatura = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTestFotocelulaLux = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPWMAplicadoLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTestCorrienteActualLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtTelemandosAlarmas = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.picTeleInfo = New System.Windows.Forms.PictureBox()
        Me.gboxTeleMandos = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlBotonesTelemandos = New System.Windows.Forms.Panel()
        Me.btnTelemandoForzarEncendido = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoActivarEmergencia = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoForzarApagado = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoDesactivarEmergencia = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoFotocelula = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoFechaMantenimiento = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoReset = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnEmparejar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTeleTestOpticoPorcentaje = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTeleTestOpticoConfig = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoBorrarMemoriaDispositivo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoCrearRespaldo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoRecuperarRespaldo = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblTelePWMtest = New System.Windows.Forms.Label()
        Me.nudTelePWMtest = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gboxTeleInfo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtTeleInfo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxTeleTest.SuspendLayout()
        CType(Me.picTeleInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTeleMandos.SuspendLayout()
        Me.pnlBotonesTelemandos.SuspendLayout()
        CType(Me.nudTelePWMtest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTeleInfo.SuspendLayout()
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
        Me.lblTitulo.Text = "TELECOMMANDS"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxTeleTest
        '
        Me.gboxTeleTest.BackColor = System.Drawing.Color.Transparent
        Me.gboxTeleTest.Border = New System.Windows.Forms.Padding(12)
        Me.gboxTeleTest.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleTest.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxTeleTest.Controls.Add(Me.btnTestLecturaParametros)
        Me.gboxTeleTest.Controls.Add(Me.Label20)
        Me.gboxTeleTest.Controls.Add(Me.txtTestTensionBateria)
        Me.gboxTeleTest.Controls.Add(Me.Label22)
        Me.gboxTeleTest.Controls.Add(Me.txtTestCorrienteLeds)
        Me.gboxTeleTest.Controls.Add(Me.Label23)
        Me.gboxTeleTest.Controls.Add(Me.txtTestCorrientePanelSolar)
        Me.gboxTeleTest.Controls.Add(Me.Label24)
        Me.gboxTeleTest.Controls.Add(Me.txtTestCorrienteAcumuladaAh)
        Me.gboxTeleTest.Controls.Add(Me.Label13)
        Me.gboxTeleTest.Controls.Add(Me.txtTestTemperatura)
        Me.gboxTeleTest.Controls.Add(Me.Label21)
        Me.gboxTeleTest.Controls.Add(Me.txtTestFotocelulaLux)
        Me.gboxTeleTest.Controls.Add(Me.Label25)
        Me.gboxTeleTest.Controls.Add(Me.txtPWMAplicadoLeds)
        Me.gboxTeleTest.Controls.Add(Me.Label26)
        Me.gboxTeleTest.Controls.Add(Me.txtTestCorrienteActualLeds)
        Me.gboxTeleTest.Controls.Add(Me.txtTelemandosAlarmas)
        Me.gboxTeleTest.Controls.Add(Me.picTeleInfo)
        Me.gboxTeleTest.CornerRadius = 15
        Me.gboxTeleTest.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTeleTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleTest.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxTeleTest.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleTest.Location = New System.Drawing.Point(12, 12)
        Me.gboxTeleTest.Name = "gboxTeleTest"
        Me.gboxTeleTest.Size = New System.Drawing.Size(430, 450)
        Me.gboxTeleTest.TabIndex = 2
        Me.gboxTeleTest.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleTest.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleTest.ThemeStyle.BorderThickness = 3
        Me.gboxTeleTest.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'btnTestLecturaParametros
        '
        Me.btnTestLecturaParametros.AccessibleName = "Button"
        Me.btnTestLecturaParametros.AllowWrapText = True
        Me.btnTestLecturaParametros.BackColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestLecturaParametros.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTestLecturaParametros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestLecturaParametros.Location = New System.Drawing.Point(20, 20)
        Me.btnTestLecturaParametros.Name = "btnTestLecturaParametros"
        Me.btnTestLecturaParametros.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestLecturaParametros.Size = New System.Drawing.Size(390, 30)
        Me.btnTestLecturaParametros.Style.BackColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestLecturaParametros.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestLecturaParametros.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTestLecturaParametros.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestLecturaParametros.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.TabIndex = 0
        Me.btnTestLecturaParametros.Text = "Read parameters"
        Me.btnTestLecturaParametros.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(15, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(230, 22)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Battery voltage (V)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestTensionBateria
        '
        Me.txtTestTensionBateria.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestTensionBateria.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestTensionBateria.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestTensionBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTensionBateria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestTensionBateria.CanApplyTheme = False
        Me.txtTestTensionBateria.CanOverrideStyle = True
        Me.txtTestTensionBateria.CornerRadius = 3
        Me.txtTestTensionBateria.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestTensionBateria.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTensionBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestTensionBateria.Location = New System.Drawing.Point(255, 62)
        Me.txtTestTensionBateria.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestTensionBateria.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTensionBateria.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestTensionBateria.Name = "txtTestTensionBateria"
        Me.txtTestTensionBateria.ReadOnly = True
        Me.txtTestTensionBateria.Size = New System.Drawing.Size(150, 22)
        Me.txtTestTensionBateria.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestTensionBateria.TabIndex = 2
        Me.txtTestTensionBateria.TabStop = False
        Me.txtTestTensionBateria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestTensionBateria.ThemeName = "Metro"
        Me.txtTestTensionBateria.ThemesEnabled = False
        Me.txtTestTensionBateria.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTensionBateria.ThemeStyle.CornerRadius = 3
        Me.txtTestTensionBateria.UseBorderColorOnFocus = True
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(15, 94)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(230, 22)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "LED current (mA)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestCorrienteLeds
        '
        Me.txtTestCorrienteLeds.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestCorrienteLeds.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestCorrienteLeds.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestCorrienteLeds.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteLeds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestCorrienteLeds.CanApplyTheme = False
        Me.txtTestCorrienteLeds.CanOverrideStyle = True
        Me.txtTestCorrienteLeds.CornerRadius = 3
        Me.txtTestCorrienteLeds.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestCorrienteLeds.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestCorrienteLeds.Location = New System.Drawing.Point(255, 94)
        Me.txtTestCorrienteLeds.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestCorrienteLeds.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteLeds.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestCorrienteLeds.Name = "txtTestCorrienteLeds"
        Me.txtTestCorrienteLeds.ReadOnly = True
        Me.txtTestCorrienteLeds.Size = New System.Drawing.Size(150, 22)
        Me.txtTestCorrienteLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestCorrienteLeds.TabIndex = 4
        Me.txtTestCorrienteLeds.TabStop = False
        Me.txtTestCorrienteLeds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestCorrienteLeds.ThemeName = "Metro"
        Me.txtTestCorrienteLeds.ThemesEnabled = False
        Me.txtTestCorrienteLeds.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteLeds.ThemeStyle.CornerRadius = 3
        Me.txtTestCorrienteLeds.UseBorderColorOnFocus = True
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(15, 126)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(230, 22)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Solar panel current (A)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestCorrientePanelSolar
        '
        Me.txtTestCorrientePanelSolar.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestCorrientePanelSolar.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestCorrientePanelSolar.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestCorrientePanelSolar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrientePanelSolar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestCorrientePanelSolar.CanApplyTheme = False
        Me.txtTestCorrientePanelSolar.CanOverrideStyle = True
        Me.txtTestCorrientePanelSolar.CornerRadius = 3
        Me.txtTestCorrientePanelSolar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestCorrientePanelSolar.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrientePanelSolar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestCorrientePanelSolar.Location = New System.Drawing.Point(255, 126)
        Me.txtTestCorrientePanelSolar.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestCorrientePanelSolar.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrientePanelSolar.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestCorrientePanelSolar.Name = "txtTestCorrientePanelSolar"
        Me.txtTestCorrientePanelSolar.ReadOnly = True
        Me.txtTestCorrientePanelSolar.Size = New System.Drawing.Size(150, 22)
        Me.txtTestCorrientePanelSolar.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestCorrientePanelSolar.TabIndex = 6
        Me.txtTestCorrientePanelSolar.TabStop = False
        Me.txtTestCorrientePanelSolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestCorrientePanelSolar.ThemeName = "Metro"
        Me.txtTestCorrientePanelSolar.ThemesEnabled = False
        Me.txtTestCorrientePanelSolar.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrientePanelSolar.ThemeStyle.CornerRadius = 3
        Me.txtTestCorrientePanelSolar.UseBorderColorOnFocus = True
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(15, 158)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(230, 22)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Accumulated charge (Ah)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestCorrienteAcumuladaAh
        '
        Me.txtTestCorrienteAcumuladaAh.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestCorrienteAcumuladaAh.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestCorrienteAcumuladaAh.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestCorrienteAcumuladaAh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteAcumuladaAh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestCorrienteAcumuladaAh.CanApplyTheme = False
        Me.txtTestCorrienteAcumuladaAh.CanOverrideStyle = True
        Me.txtTestCorrienteAcumuladaAh.CornerRadius = 3
        Me.txtTestCorrienteAcumuladaAh.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestCorrienteAcumuladaAh.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteAcumuladaAh.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestCorrienteAcumuladaAh.Location = New System.Drawing.Point(255, 158)
        Me.txtTestCorrienteAcumuladaAh.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestCorrienteAcumuladaAh.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteAcumuladaAh.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestCorrienteAcumuladaAh.Name = "txtTestCorrienteAcumuladaAh"
        Me.txtTestCorrienteAcumuladaAh.ReadOnly = True
        Me.txtTestCorrienteAcumuladaAh.Size = New System.Drawing.Size(150, 22)
        Me.txtTestCorrienteAcumuladaAh.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestCorrienteAcumuladaAh.TabIndex = 8
        Me.txtTestCorrienteAcumuladaAh.TabStop = False
        Me.txtTestCorrienteAcumuladaAh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestCorrienteAcumuladaAh.ThemeName = "Metro"
        Me.txtTestCorrienteAcumuladaAh.ThemesEnabled = False
        Me.txtTestCorrienteAcumuladaAh.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteAcumuladaAh.ThemeStyle.CornerRadius = 3
        Me.txtTestCorrienteAcumuladaAh.UseBorderColorOnFocus = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(15, 190)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(230, 22)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Temperature (ºC)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestTemperatura
        '
        Me.txtTestTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestTemperatura.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestTemperatura.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestTemperatura.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestTemperatura.CanApplyTheme = False
        Me.txtTestTemperatura.CanOverrideStyle = True
        Me.txtTestTemperatura.CornerRadius = 3
        Me.txtTestTemperatura.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestTemperatura.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTemperatura.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestTemperatura.Location = New System.Drawing.Point(255, 190)
        Me.txtTestTemperatura.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestTemperatura.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTemperatura.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestTemperatura.Name = "txtTestTemperatura"
        Me.txtTestTemperatura.ReadOnly = True
        Me.txtTestTemperatura.Size = New System.Drawing.Size(150, 22)
        Me.txtTestTemperatura.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestTemperatura.TabIndex = 10
        Me.txtTestTemperatura.TabStop = False
        Me.txtTestTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestTemperatura.ThemeName = "Metro"
        Me.txtTestTemperatura.ThemesEnabled = False
        Me.txtTestTemperatura.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTemperatura.ThemeStyle.CornerRadius = 3
        Me.txtTestTemperatura.UseBorderColorOnFocus = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(15, 222)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(230, 22)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Light (lx)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestFotocelulaLux
        '
        Me.txtTestFotocelulaLux.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestFotocelulaLux.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestFotocelulaLux.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestFotocelulaLux.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestFotocelulaLux.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestFotocelulaLux.CanApplyTheme = False
        Me.txtTestFotocelulaLux.CanOverrideStyle = True
        Me.txtTestFotocelulaLux.CornerRadius = 3
        Me.txtTestFotocelulaLux.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestFotocelulaLux.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestFotocelulaLux.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestFotocelulaLux.Location = New System.Drawing.Point(255, 222)
        Me.txtTestFotocelulaLux.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestFotocelulaLux.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestFotocelulaLux.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestFotocelulaLux.Name = "txtTestFotocelulaLux"
        Me.txtTestFotocelulaLux.ReadOnly = True
        Me.txtTestFotocelulaLux.Size = New System.Drawing.Size(150, 22)
        Me.txtTestFotocelulaLux.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestFotocelulaLux.TabIndex = 12
        Me.txtTestFotocelulaLux.TabStop = False
        Me.txtTestFotocelulaLux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestFotocelulaLux.ThemeName = "Metro"
        Me.txtTestFotocelulaLux.ThemesEnabled = False
        Me.txtTestFotocelulaLux.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestFotocelulaLux.ThemeStyle.CornerRadius = 3
        Me.txtTestFotocelulaLux.UseBorderColorOnFocus = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(15, 254)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(230, 22)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Applied LED PWM (%)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPWMAplicadoLeds
        '
        Me.txtPWMAplicadoLeds.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPWMAplicadoLeds.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtPWMAplicadoLeds.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPWMAplicadoLeds.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPWMAplicadoLeds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPWMAplicadoLeds.CanApplyTheme = False
        Me.txtPWMAplicadoLeds.CanOverrideStyle = True
        Me.txtPWMAplicadoLeds.CornerRadius = 3
        Me.txtPWMAplicadoLeds.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPWMAplicadoLeds.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPWMAplicadoLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPWMAplicadoLeds.Location = New System.Drawing.Point(255, 254)
        Me.txtPWMAplicadoLeds.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPWMAplicadoLeds.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPWMAplicadoLeds.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPWMAplicadoLeds.Name = "txtPWMAplicadoLeds"
        Me.txtPWMAplicadoLeds.ReadOnly = True
        Me.txtPWMAplicadoLeds.Size = New System.Drawing.Size(150, 22)
        Me.txtPWMAplicadoLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPWMAplicadoLeds.TabIndex = 14
        Me.txtPWMAplicadoLeds.TabStop = False
        Me.txtPWMAplicadoLeds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPWMAplicadoLeds.ThemeName = "Metro"
        Me.txtPWMAplicadoLeds.ThemesEnabled = False
        Me.txtPWMAplicadoLeds.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPWMAplicadoLeds.ThemeStyle.CornerRadius = 3
        Me.txtPWMAplicadoLeds.UseBorderColorOnFocus = True
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(15, 286)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(230, 22)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Measured LED current (mA)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTestCorrienteActualLeds
        '
        Me.txtTestCorrienteActualLeds.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestCorrienteActualLeds.BeforeTouchSize = New System.Drawing.Size(150, 22)
        Me.txtTestCorrienteActualLeds.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestCorrienteActualLeds.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteActualLeds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestCorrienteActualLeds.CanApplyTheme = False
        Me.txtTestCorrienteActualLeds.CanOverrideStyle = True
        Me.txtTestCorrienteActualLeds.CornerRadius = 3
        Me.txtTestCorrienteActualLeds.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestCorrienteActualLeds.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteActualLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestCorrienteActualLeds.Location = New System.Drawing.Point(255, 286)
        Me.txtTestCorrienteActualLeds.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestCorrienteActualLeds.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteActualLeds.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestCorrienteActualLeds.Name = "txtTestCorrienteActualLeds"
        Me.txtTestCorrienteActualLeds.ReadOnly = True
        Me.txtTestCorrienteActualLeds.Size = New System.Drawing.Size(150, 22)
        Me.txtTestCorrienteActualLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestCorrienteActualLeds.TabIndex = 16
        Me.txtTestCorrienteActualLeds.TabStop = False
        Me.txtTestCorrienteActualLeds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestCorrienteActualLeds.ThemeName = "Metro"
        Me.txtTestCorrienteActualLeds.ThemesEnabled = False
        Me.txtTestCorrienteActualLeds.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestCorrienteActualLeds.ThemeStyle.CornerRadius = 3
        Me.txtTestCorrienteActualLeds.UseBorderColorOnFocus = True
        '
        'txtTelemandosAlarmas
        '
        Me.txtTelemandosAlarmas.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTelemandosAlarmas.BeforeTouchSize = New System.Drawing.Size(350, 110)
        Me.txtTelemandosAlarmas.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTelemandosAlarmas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelemandosAlarmas.CanApplyTheme = False
        Me.txtTelemandosAlarmas.CanOverrideStyle = True
        Me.txtTelemandosAlarmas.CornerRadius = 3
        Me.txtTelemandosAlarmas.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTelemandosAlarmas.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelemandosAlarmas.Location = New System.Drawing.Point(20, 322)
        Me.txtTelemandosAlarmas.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTelemandosAlarmas.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTelemandosAlarmas.Multiline = True
        Me.txtTelemandosAlarmas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelemandosAlarmas.Name = "txtTelemandosAlarmas"
        Me.txtTelemandosAlarmas.ReadOnly = True
        Me.txtTelemandosAlarmas.Size = New System.Drawing.Size(350, 110)
        Me.txtTelemandosAlarmas.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTelemandosAlarmas.TabIndex = 17
        Me.txtTelemandosAlarmas.TabStop = False
        Me.txtTelemandosAlarmas.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTelemandosAlarmas.ThemeName = "Metro"
        Me.txtTelemandosAlarmas.ThemesEnabled = False
        Me.txtTelemandosAlarmas.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.ThemeStyle.CornerRadius = 3
        Me.txtTelemandosAlarmas.UseBorderColorOnFocus = True
        '
        'picTeleInfo
        '
        Me.picTeleInfo.Image = My.Resources.Resources.icoAweInfo
        Me.picTeleInfo.Location = New System.Drawing.Point(380, 322)
        Me.picTeleInfo.Name = "picTeleInfo"
        Me.picTeleInfo.Size = New System.Drawing.Size(30, 29)
        Me.picTeleInfo.TabIndex = 18
        Me.picTeleInfo.TabStop = False
        '
        'gboxTeleMandos
        '
        Me.gboxTeleMandos.BackColor = System.Drawing.Color.Transparent
        Me.gboxTeleMandos.Border = New System.Windows.Forms.Padding(12)
        Me.gboxTeleMandos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleMandos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxTeleMandos.Controls.Add(Me.pnlBotonesTelemandos)
        Me.gboxTeleMandos.CornerRadius = 15
        Me.gboxTeleMandos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTeleMandos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleMandos.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxTeleMandos.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleMandos.Location = New System.Drawing.Point(458, 12)
        Me.gboxTeleMandos.Name = "gboxTeleMandos"
        Me.gboxTeleMandos.Size = New System.Drawing.Size(430, 330)
        Me.gboxTeleMandos.TabIndex = 3
        Me.gboxTeleMandos.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleMandos.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleMandos.ThemeStyle.BorderThickness = 3
        Me.gboxTeleMandos.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlBotonesTelemandos
        '
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoForzarEncendido)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoActivarEmergencia)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoForzarApagado)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoDesactivarEmergencia)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoFotocelula)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoFechaMantenimiento)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoReset)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnEmparejar)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTeleTestOpticoPorcentaje)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTeleTestOpticoConfig)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoBorrarMemoriaDispositivo)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoCrearRespaldo)
        Me.pnlBotonesTelemandos.Controls.Add(Me.btnTelemandoRecuperarRespaldo)
        Me.pnlBotonesTelemandos.Controls.Add(Me.lblTelePWMtest)
        Me.pnlBotonesTelemandos.Controls.Add(Me.nudTelePWMtest)
        Me.pnlBotonesTelemandos.Controls.Add(Me.Label1)
        Me.pnlBotonesTelemandos.Location = New System.Drawing.Point(5, 8)
        Me.pnlBotonesTelemandos.Name = "pnlBotonesTelemandos"
        Me.pnlBotonesTelemandos.Size = New System.Drawing.Size(420, 312)
        Me.pnlBotonesTelemandos.TabIndex = 0
        '
        'btnTelemandoForzarEncendido
        '
        Me.btnTelemandoForzarEncendido.AccessibleName = "Button"
        Me.btnTelemandoForzarEncendido.AllowWrapText = True
        Me.btnTelemandoForzarEncendido.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoForzarEncendido.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoForzarEncendido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Location = New System.Drawing.Point(10, 8)
        Me.btnTelemandoForzarEncendido.Name = "btnTelemandoForzarEncendido"
        Me.btnTelemandoForzarEncendido.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoForzarEncendido.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoForzarEncendido.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.TabIndex = 0
        Me.btnTelemandoForzarEncendido.Text = "Force on"
        Me.btnTelemandoForzarEncendido.UseVisualStyleBackColor = False
        '
        'btnTelemandoActivarEmergencia
        '
        Me.btnTelemandoActivarEmergencia.AccessibleName = "Button"
        Me.btnTelemandoActivarEmergencia.AllowWrapText = True
        Me.btnTelemandoActivarEmergencia.BackColor = System.Drawing.Color.White
        Me.btnTelemandoActivarEmergencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoActivarEmergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoActivarEmergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoActivarEmergencia.Location = New System.Drawing.Point(215, 8)
        Me.btnTelemandoActivarEmergencia.Name = "btnTelemandoActivarEmergencia"
        Me.btnTelemandoActivarEmergencia.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoActivarEmergencia.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoActivarEmergencia.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoActivarEmergencia.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoActivarEmergencia.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoActivarEmergencia.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoActivarEmergencia.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoActivarEmergencia.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoActivarEmergencia.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoActivarEmergencia.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoActivarEmergencia.TabIndex = 1
        Me.btnTelemandoActivarEmergencia.Text = "Activate emergency"
        Me.btnTelemandoActivarEmergencia.UseVisualStyleBackColor = False
        '
        'btnTelemandoForzarApagado
        '
        Me.btnTelemandoForzarApagado.AccessibleName = "Button"
        Me.btnTelemandoForzarApagado.AllowWrapText = True
        Me.btnTelemandoForzarApagado.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoForzarApagado.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoForzarApagado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarApagado.Location = New System.Drawing.Point(10, 44)
        Me.btnTelemandoForzarApagado.Name = "btnTelemandoForzarApagado"
        Me.btnTelemandoForzarApagado.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoForzarApagado.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoForzarApagado.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.TabIndex = 2
        Me.btnTelemandoForzarApagado.Text = "Force off"
        Me.btnTelemandoForzarApagado.UseVisualStyleBackColor = False
        '
        'btnTelemandoDesactivarEmergencia
        '
        Me.btnTelemandoDesactivarEmergencia.AccessibleName = "Button"
        Me.btnTelemandoDesactivarEmergencia.AllowWrapText = True
        Me.btnTelemandoDesactivarEmergencia.BackColor = System.Drawing.Color.White
        Me.btnTelemandoDesactivarEmergencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoDesactivarEmergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoDesactivarEmergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoDesactivarEmergencia.Location = New System.Drawing.Point(215, 44)
        Me.btnTelemandoDesactivarEmergencia.Name = "btnTelemandoDesactivarEmergencia"
        Me.btnTelemandoDesactivarEmergencia.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoDesactivarEmergencia.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoDesactivarEmergencia.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoDesactivarEmergencia.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoDesactivarEmergencia.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoDesactivarEmergencia.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoDesactivarEmergencia.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoDesactivarEmergencia.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoDesactivarEmergencia.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoDesactivarEmergencia.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoDesactivarEmergencia.TabIndex = 3
        Me.btnTelemandoDesactivarEmergencia.Text = "Deactivate emergency"
        Me.btnTelemandoDesactivarEmergencia.UseVisualStyleBackColor = False
        '
        'btnTelemandoFotocelula
        '
        Me.btnTelemandoFotocelula.AccessibleName = "Button"
        Me.btnTelemandoFotocelula.AllowWrapText = True
        Me.btnTelemandoFotocelula.BackColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoFotocelula.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFotocelula.Location = New System.Drawing.Point(10, 80)
        Me.btnTelemandoFotocelula.Name = "btnTelemandoFotocelula"
        Me.btnTelemandoFotocelula.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoFotocelula.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoFotocelula.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.TabIndex = 4
        Me.btnTelemandoFotocelula.Text = "Photocell"
        Me.btnTelemandoFotocelula.UseVisualStyleBackColor = False
        '
        'btnTelemandoFechaMantenimiento
        '
        Me.btnTelemandoFechaMantenimiento.AccessibleName = "Button"
        Me.btnTelemandoFechaMantenimiento.AllowWrapText = True
        Me.btnTelemandoFechaMantenimiento.BackColor = System.Drawing.Color.White
        Me.btnTelemandoFechaMantenimiento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoFechaMantenimiento.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoFechaMantenimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFechaMantenimiento.Location = New System.Drawing.Point(215, 80)
        Me.btnTelemandoFechaMantenimiento.Name = "btnTelemandoFechaMantenimiento"
        Me.btnTelemandoFechaMantenimiento.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoFechaMantenimiento.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoFechaMantenimiento.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoFechaMantenimiento.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoFechaMantenimiento.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFechaMantenimiento.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFechaMantenimiento.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoFechaMantenimiento.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoFechaMantenimiento.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoFechaMantenimiento.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoFechaMantenimiento.TabIndex = 5
        Me.btnTelemandoFechaMantenimiento.Text = "Maintenance date"
        Me.btnTelemandoFechaMantenimiento.UseVisualStyleBackColor = False
        '
        'btnTelemandoReset
        '
        Me.btnTelemandoReset.AccessibleName = "Button"
        Me.btnTelemandoReset.AllowWrapText = True
        Me.btnTelemandoReset.BackColor = System.Drawing.Color.White
        Me.btnTelemandoReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoReset.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoReset.Location = New System.Drawing.Point(10, 116)
        Me.btnTelemandoReset.Name = "btnTelemandoReset"
        Me.btnTelemandoReset.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoReset.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoReset.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoReset.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoReset.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoReset.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoReset.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoReset.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoReset.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoReset.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoReset.TabIndex = 6
        Me.btnTelemandoReset.Text = "Reset"
        Me.btnTelemandoReset.UseVisualStyleBackColor = False
        '
        'btnEmparejar
        '
        Me.btnEmparejar.AccessibleName = "Button"
        Me.btnEmparejar.AllowWrapText = True
        Me.btnEmparejar.BackColor = System.Drawing.Color.White
        Me.btnEmparejar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmparejar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnEmparejar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEmparejar.Location = New System.Drawing.Point(215, 116)
        Me.btnEmparejar.Name = "btnEmparejar"
        Me.btnEmparejar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnEmparejar.Size = New System.Drawing.Size(195, 30)
        Me.btnEmparejar.Style.BackColor = System.Drawing.Color.White
        Me.btnEmparejar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnEmparejar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEmparejar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEmparejar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEmparejar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnEmparejar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnEmparejar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnEmparejar.TabIndex = 7
        Me.btnEmparejar.Text = "Pair"
        Me.btnEmparejar.UseVisualStyleBackColor = False
        '
        'btnTeleTestOpticoPorcentaje
        '
        Me.btnTeleTestOpticoPorcentaje.AccessibleName = "Button"
        Me.btnTeleTestOpticoPorcentaje.AllowWrapText = True
        Me.btnTeleTestOpticoPorcentaje.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTeleTestOpticoPorcentaje.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTeleTestOpticoPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Location = New System.Drawing.Point(10, 194)
        Me.btnTeleTestOpticoPorcentaje.Name = "btnTeleTestOpticoPorcentaje"
        Me.btnTeleTestOpticoPorcentaje.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTeleTestOpticoPorcentaje.Size = New System.Drawing.Size(195, 30)
        Me.btnTeleTestOpticoPorcentaje.Style.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.TabIndex = 8
        Me.btnTeleTestOpticoPorcentaje.Text = "Optical test (%)"
        Me.btnTeleTestOpticoPorcentaje.UseVisualStyleBackColor = False
        '
        'btnTeleTestOpticoConfig
        '
        Me.btnTeleTestOpticoConfig.AccessibleName = "Button"
        Me.btnTeleTestOpticoConfig.AllowWrapText = True
        Me.btnTeleTestOpticoConfig.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTeleTestOpticoConfig.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTeleTestOpticoConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Location = New System.Drawing.Point(215, 194)
        Me.btnTeleTestOpticoConfig.Name = "btnTeleTestOpticoConfig"
        Me.btnTeleTestOpticoConfig.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTeleTestOpticoConfig.Size = New System.Drawing.Size(195, 30)
        Me.btnTeleTestOpticoConfig.Style.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.TabIndex = 9
        Me.btnTeleTestOpticoConfig.Text = "Optical test (config.)"
        Me.btnTeleTestOpticoConfig.UseVisualStyleBackColor = False
        '
        'btnTelemandoBorrarMemoriaDispositivo
        '
        Me.btnTelemandoBorrarMemoriaDispositivo.AccessibleName = "Button"
        Me.btnTelemandoBorrarMemoriaDispositivo.AllowWrapText = True
        Me.btnTelemandoBorrarMemoriaDispositivo.BackColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoBorrarMemoriaDispositivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoBorrarMemoriaDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Location = New System.Drawing.Point(10, 238)
        Me.btnTelemandoBorrarMemoriaDispositivo.Name = "btnTelemandoBorrarMemoriaDispositivo"
        Me.btnTelemandoBorrarMemoriaDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoBorrarMemoriaDispositivo.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.TabIndex = 10
        Me.btnTelemandoBorrarMemoriaDispositivo.Text = "Erase device memory"
        Me.btnTelemandoBorrarMemoriaDispositivo.UseVisualStyleBackColor = False
        '
        'btnTelemandoCrearRespaldo
        '
        Me.btnTelemandoCrearRespaldo.AccessibleName = "Button"
        Me.btnTelemandoCrearRespaldo.AllowWrapText = True
        Me.btnTelemandoCrearRespaldo.BackColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoCrearRespaldo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoCrearRespaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Location = New System.Drawing.Point(215, 238)
        Me.btnTelemandoCrearRespaldo.Name = "btnTelemandoCrearRespaldo"
        Me.btnTelemandoCrearRespaldo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoCrearRespaldo.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoCrearRespaldo.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.TabIndex = 11
        Me.btnTelemandoCrearRespaldo.Text = "Create backup"
        Me.btnTelemandoCrearRespaldo.UseVisualStyleBackColor = False
        '
        'btnTelemandoRecuperarRespaldo
        '
        Me.btnTelemandoRecuperarRespaldo.AccessibleName = "Button"
        Me.btnTelemandoRecuperarRespaldo.AllowWrapText = True
        Me.btnTelemandoRecuperarRespaldo.BackColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoRecuperarRespaldo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoRecuperarRespaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Location = New System.Drawing.Point(215, 274)
        Me.btnTelemandoRecuperarRespaldo.Name = "btnTelemandoRecuperarRespaldo"
        Me.btnTelemandoRecuperarRespaldo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoRecuperarRespaldo.Size = New System.Drawing.Size(195, 30)
        Me.btnTelemandoRecuperarRespaldo.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.TabIndex = 12
        Me.btnTelemandoRecuperarRespaldo.Text = "Restore backup"
        Me.btnTelemandoRecuperarRespaldo.UseVisualStyleBackColor = False
        '
        'lblTelePWMtest
        '
        Me.lblTelePWMtest.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelePWMtest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTelePWMtest.Location = New System.Drawing.Point(10, 158)
        Me.lblTelePWMtest.Name = "lblTelePWMtest"
        Me.lblTelePWMtest.Size = New System.Drawing.Size(130, 26)
        Me.lblTelePWMtest.TabIndex = 13
        Me.lblTelePWMtest.Text = "PWM test (%)"
        Me.lblTelePWMtest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudTelePWMtest
        '
        Me.nudTelePWMtest.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTelePWMtest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudTelePWMtest.Location = New System.Drawing.Point(145, 160)
        Me.nudTelePWMtest.Name = "nudTelePWMtest"
        Me.nudTelePWMtest.Size = New System.Drawing.Size(60, 22)
        Me.nudTelePWMtest.TabIndex = 14
        Me.nudTelePWMtest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(215, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 26)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "(0 - 100)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gboxTeleInfo
        '
        Me.gboxTeleInfo.BackColor = System.Drawing.Color.Transparent
        Me.gboxTeleInfo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxTeleInfo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxTeleInfo.Controls.Add(Me.txtTeleInfo)
        Me.gboxTeleInfo.CornerRadius = 15
        Me.gboxTeleInfo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTeleInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleInfo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxTeleInfo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleInfo.Location = New System.Drawing.Point(458, 352)
        Me.gboxTeleInfo.Name = "gboxTeleInfo"
        Me.gboxTeleInfo.Size = New System.Drawing.Size(430, 110)
        Me.gboxTeleInfo.TabIndex = 4
        Me.gboxTeleInfo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleInfo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTeleInfo.ThemeStyle.BorderThickness = 3
        Me.gboxTeleInfo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'txtTeleInfo
        '
        Me.txtTeleInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTeleInfo.BeforeTouchSize = New System.Drawing.Size(400, 86)
        Me.txtTeleInfo.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTeleInfo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTeleInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTeleInfo.CanApplyTheme = False
        Me.txtTeleInfo.CanOverrideStyle = True
        Me.txtTeleInfo.CornerRadius = 3
        Me.txtTeleInfo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTeleInfo.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTeleInfo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeleInfo.Location = New System.Drawing.Point(15, 12)
        Me.txtTeleInfo.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTeleInfo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTeleInfo.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTeleInfo.Multiline = True
        Me.txtTeleInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTeleInfo.Name = "txtTeleInfo"
        Me.txtTeleInfo.ReadOnly = True
        Me.txtTeleInfo.Size = New System.Drawing.Size(400, 86)
        Me.txtTeleInfo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTeleInfo.TabIndex = 0
        Me.txtTeleInfo.TabStop = False
        Me.txtTeleInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTeleInfo.ThemeName = "Metro"
        Me.txtTeleInfo.ThemesEnabled = False
        Me.txtTeleInfo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTeleInfo.ThemeStyle.CornerRadius = 3
        Me.txtTeleInfo.UseBorderColorOnFocus = True
        '
        'frmTelemandos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.gboxTeleInfo)
        Me.Controls.Add(Me.gboxTeleMandos)
        Me.Controls.Add(Me.gboxTeleTest)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTelemandos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.gboxTeleTest.ResumeLayout(False)
        Me.gboxTeleTest.PerformLayout()
        CType(Me.picTeleInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTeleMandos.ResumeLayout(False)
        Me.pnlBotonesTelemandos.ResumeLayout(False)
        CType(Me.nudTelePWMtest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTeleInfo.ResumeLayout(False)
        Me.gboxTeleInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitulo As Label
    Friend WithEvents gboxTeleTest As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents btnTestLecturaParametros As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents Label20 As Label
    Friend WithEvents txtTestTensionBateria As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label22 As Label
    Friend WithEvents txtTestCorrienteLeds As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label23 As Label
    Friend WithEvents txtTestCorrientePanelSolar As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label24 As Label
    Friend WithEvents txtTestCorrienteAcumuladaAh As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label13 As Label
    Friend WithEvents txtTestTemperatura As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label21 As Label
    Friend WithEvents txtTestFotocelulaLux As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label25 As Label
    Friend WithEvents txtPWMAplicadoLeds As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label26 As Label
    Friend WithEvents txtTestCorrienteActualLeds As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtTelemandosAlarmas As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents picTeleInfo As PictureBox
    Friend WithEvents gboxTeleMandos As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents pnlBotonesTelemandos As Panel
    Friend WithEvents btnTelemandoForzarEncendido As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoActivarEmergencia As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoForzarApagado As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoDesactivarEmergencia As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoFotocelula As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoFechaMantenimiento As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoReset As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnEmparejar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTeleTestOpticoPorcentaje As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTeleTestOpticoConfig As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoBorrarMemoriaDispositivo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoCrearRespaldo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoRecuperarRespaldo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents lblTelePWMtest As Label
    Friend WithEvents nudTelePWMtest As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents gboxTeleInfo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents txtTeleInfo As Syncfusion.Windows.Forms.Tools.TextBoxExt
End Class
