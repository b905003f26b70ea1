<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcercaDe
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
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVersionSw = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkCondicionesUso = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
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
        Me.btnCerrar2.Location = New System.Drawing.Point(388, 2)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(30, 30)
        Me.btnCerrar2.TabIndex = 7
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblTitulo.Size = New System.Drawing.Size(420, 35)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "About"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Coordinator"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVersionSw
        '
        Me.lblVersionSw.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionSw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblVersionSw.Location = New System.Drawing.Point(20, 90)
        Me.lblVersionSw.Name = "lblVersionSw"
        Me.lblVersionSw.Size = New System.Drawing.Size(380, 24)
        Me.lblVersionSw.TabIndex = 2
        Me.lblVersionSw.Text = "Version"
        Me.lblVersionSw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(20, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(380, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Configuration software"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(380, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "All rights reserved"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(20, 180)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(380, 24)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Support"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkCondicionesUso
        '
        Me.lnkCondicionesUso.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCondicionesUso.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkCondicionesUso.Location = New System.Drawing.Point(20, 216)
        Me.lnkCondicionesUso.Name = "lnkCondicionesUso"
        Me.lnkCondicionesUso.Size = New System.Drawing.Size(380, 24)
        Me.lnkCondicionesUso.TabIndex = 6
        Me.lnkCondicionesUso.TabStop = True
        Me.lnkCondicionesUso.Text = "Terms of use"
        '
        'frmAcercaDe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 256)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCerrar2)
        Me.Controls.Add(Me.lnkCondicionesUso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblVersionSw)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcercaDe"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCerrar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents lblTitulo As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblVersionSw As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lnkCondicionesUso As LinkLabel
End Class
