<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgbox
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMsgbox))
        Me.lblCuerpo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMinimizar2 = New FontAwesome.Sharp.IconButton()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.pboxIcono = New FontAwesome.Sharp.IconPictureBox()
        Me.btnDos = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnUno = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlTitulo.SuspendLayout()
        CType(Me.pboxIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCuerpo
        '
        Me.lblCuerpo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCuerpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCuerpo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuerpo.ForeColor = System.Drawing.Color.Black
        Me.lblCuerpo.Location = New System.Drawing.Point(77, 50)
        Me.lblCuerpo.MinimumSize = New System.Drawing.Size(268, 45)
        Me.lblCuerpo.Name = "lblCuerpo"
        Me.lblCuerpo.Size = New System.Drawing.Size(290, 127)
        Me.lblCuerpo.TabIndex = 2
        Me.lblCuerpo.Text = "Cuerpo del mensaje"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'pnlTitulo
        '
        Me.pnlTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.pnlTitulo.Controls.Add(Me.btnCerrar2)
        Me.pnlTitulo.Controls.Add(Me.btnMinimizar2)
        Me.pnlTitulo.Controls.Add(Me.lblTitulo)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Location = New System.Drawing.Point(2, 2)
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(375, 35)
        Me.pnlTitulo.TabIndex = 90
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
        Me.btnCerrar2.Location = New System.Drawing.Point(339, 2)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(30, 30)
        Me.btnCerrar2.TabIndex = 115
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
        Me.btnMinimizar2.Location = New System.Drawing.Point(298, 2)
        Me.btnMinimizar2.Name = "btnMinimizar2"
        Me.btnMinimizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar2.Rotation = 0R
        Me.btnMinimizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMinimizar2.TabIndex = 114
        Me.btnMinimizar2.UseVisualStyleBackColor = False
        Me.btnMinimizar2.Visible = False
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(375, 35)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "   quasato360"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pboxIcono
        '
        Me.pboxIcono.BackColor = System.Drawing.Color.White
        Me.pboxIcono.ForeColor = System.Drawing.Color.ForestGreen
        Me.pboxIcono.IconChar = FontAwesome.Sharp.IconChar.Check
        Me.pboxIcono.IconColor = System.Drawing.Color.ForestGreen
        Me.pboxIcono.IconSize = 56
        Me.pboxIcono.Location = New System.Drawing.Point(8, 50)
        Me.pboxIcono.Name = "pboxIcono"
        Me.pboxIcono.Size = New System.Drawing.Size(56, 56)
        Me.pboxIcono.TabIndex = 91
        Me.pboxIcono.TabStop = False
        '
        'btnDos
        '
        Me.btnDos.AccessibleName = "Button"
        Me.btnDos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDos.BackColor = System.Drawing.Color.White
        Me.btnDos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDos.Location = New System.Drawing.Point(136, 189)
        Me.btnDos.Name = "btnDos"
        Me.btnDos.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnDos.Size = New System.Drawing.Size(107, 31)
        Me.btnDos.Style.BackColor = System.Drawing.Color.White
        Me.btnDos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnDos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDos.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDos.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnDos.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnDos.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnDos.TabIndex = 189
        Me.btnDos.Text = "Aceptar"
        Me.btnDos.UseVisualStyleBackColor = False
        '
        'btnUno
        '
        Me.btnUno.AccessibleName = "Button"
        Me.btnUno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUno.BackColor = System.Drawing.Color.White
        Me.btnUno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUno.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUno.Location = New System.Drawing.Point(260, 189)
        Me.btnUno.Name = "btnUno"
        Me.btnUno.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnUno.Size = New System.Drawing.Size(107, 31)
        Me.btnUno.Style.BackColor = System.Drawing.Color.White
        Me.btnUno.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnUno.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUno.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUno.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnUno.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnUno.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnUno.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnUno.TabIndex = 190
        Me.btnUno.Text = "Aceptar"
        Me.btnUno.UseVisualStyleBackColor = False
        '
        'frmMsgbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(379, 227)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnUno)
        Me.Controls.Add(Me.btnDos)
        Me.Controls.Add(Me.pboxIcono)
        Me.Controls.Add(Me.pnlTitulo)
        Me.Controls.Add(Me.lblCuerpo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(385, 151)
        Me.Name = "frmMsgbox"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitulo.ResumeLayout(False)
        CType(Me.pboxIcono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCuerpo As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents pnlTitulo As Panel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents pboxIcono As FontAwesome.Sharp.IconPictureBox
    Friend WithEvents btnCerrar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents btnMinimizar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents btnDos As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnUno As Syncfusion.WinForms.Controls.SfButton
End Class
