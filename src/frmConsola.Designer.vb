<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConsola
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
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMinimizar2 = New FontAwesome.Sharp.IconButton()
        Me.rtbConsola = New System.Windows.Forms.RichTextBox()
        Me.btnMaximizar2 = New FontAwesome.Sharp.IconButton()
        Me.tmrCheckSerial = New System.Windows.Forms.Timer(Me.components)
        Me.btnBorrarTexto = New FontAwesome.Sharp.IconButton()
        Me.btnpause = New FontAwesome.Sharp.IconButton()
        Me.chkGuardarLog = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(905, 35)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "CONSOLA"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnCerrar2.Location = New System.Drawing.Point(874, 1)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(30, 30)
        Me.btnCerrar2.TabIndex = 117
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
        Me.btnMinimizar2.Location = New System.Drawing.Point(802, 1)
        Me.btnMinimizar2.Name = "btnMinimizar2"
        Me.btnMinimizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar2.Rotation = 0R
        Me.btnMinimizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMinimizar2.TabIndex = 116
        Me.btnMinimizar2.UseVisualStyleBackColor = False
        '
        'rtbConsola
        '
        Me.rtbConsola.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbConsola.BackColor = System.Drawing.Color.Black
        Me.rtbConsola.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbConsola.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rtbConsola.Location = New System.Drawing.Point(4, 38)
        Me.rtbConsola.Name = "rtbConsola"
        Me.rtbConsola.Size = New System.Drawing.Size(897, 507)
        Me.rtbConsola.TabIndex = 118
        Me.rtbConsola.Text = ""
        Me.rtbConsola.WordWrap = False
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
        Me.btnMaximizar2.Location = New System.Drawing.Point(838, 1)
        Me.btnMaximizar2.Name = "btnMaximizar2"
        Me.btnMaximizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar2.Rotation = 0R
        Me.btnMaximizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMaximizar2.TabIndex = 119
        Me.btnMaximizar2.UseVisualStyleBackColor = False
        '
        'tmrCheckSerial
        '
        Me.tmrCheckSerial.Interval = 200
        '
        'btnBorrarTexto
        '
        Me.btnBorrarTexto.AutoEllipsis = True
        Me.btnBorrarTexto.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBorrarTexto.FlatAppearance.BorderSize = 0
        Me.btnBorrarTexto.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBorrarTexto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.btnBorrarTexto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBorrarTexto.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnBorrarTexto.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnBorrarTexto.ForeColor = System.Drawing.Color.White
        Me.btnBorrarTexto.IconChar = FontAwesome.Sharp.IconChar.Eraser
        Me.btnBorrarTexto.IconColor = System.Drawing.Color.White
        Me.btnBorrarTexto.IconSize = 25
        Me.btnBorrarTexto.Location = New System.Drawing.Point(759, 3)
        Me.btnBorrarTexto.Name = "btnBorrarTexto"
        Me.btnBorrarTexto.Rotation = 0R
        Me.btnBorrarTexto.Size = New System.Drawing.Size(27, 27)
        Me.btnBorrarTexto.TabIndex = 127
        Me.btnBorrarTexto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBorrarTexto.UseVisualStyleBackColor = False
        '
        'btnpause
        '
        Me.btnpause.AutoEllipsis = True
        Me.btnpause.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnpause.FlatAppearance.BorderSize = 0
        Me.btnpause.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnpause.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.btnpause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnpause.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnpause.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnpause.ForeColor = System.Drawing.Color.White
        Me.btnpause.IconChar = FontAwesome.Sharp.IconChar.PauseCircle
        Me.btnpause.IconColor = System.Drawing.Color.White
        Me.btnpause.IconSize = 25
        Me.btnpause.Location = New System.Drawing.Point(718, 3)
        Me.btnpause.Name = "btnpause"
        Me.btnpause.Rotation = 0R
        Me.btnpause.Size = New System.Drawing.Size(27, 27)
        Me.btnpause.TabIndex = 127
        Me.btnpause.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnpause.UseVisualStyleBackColor = False
        '
        'chkGuardarLog
        '
        Me.chkGuardarLog.AutoSize = True
        Me.chkGuardarLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkGuardarLog.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGuardarLog.ForeColor = System.Drawing.Color.White
        Me.chkGuardarLog.Location = New System.Drawing.Point(563, 6)
        Me.chkGuardarLog.Name = "chkGuardarLog"
        Me.chkGuardarLog.Size = New System.Drawing.Size(112, 23)
        Me.chkGuardarLog.TabIndex = 128
        Me.chkGuardarLog.Text = "Guardar Log"
        Me.chkGuardarLog.UseVisualStyleBackColor = False
        '
        'frmConsola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(905, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkGuardarLog)
        Me.Controls.Add(Me.btnpause)
        Me.Controls.Add(Me.btnBorrarTexto)
        Me.Controls.Add(Me.btnMaximizar2)
        Me.Controls.Add(Me.rtbConsola)
        Me.Controls.Add(Me.btnCerrar2)
        Me.Controls.Add(Me.btnMinimizar2)
        Me.Controls.Add(Me.lblTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimizeBox = False
        Me.Name = "frmConsola"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consola"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitulo As Label
    Friend WithEvents btnCerrar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents btnMinimizar2 As FontAwesome.Sharp.IconButton
    Public WithEvents rtbConsola As RichTextBox
    Friend WithEvents btnMaximizar2 As FontAwesome.Sharp.IconButton
    Public WithEvents tmrCheckSerial As Timer
    Friend WithEvents btnBorrarTexto As FontAwesome.Sharp.IconButton
    Friend WithEvents btnpause As FontAwesome.Sharp.IconButton
    Friend WithEvents chkGuardarLog As CheckBox
End Class
