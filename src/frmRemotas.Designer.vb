<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemotas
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
        Me.btnLeerRemotasDelCoordinador = New Syncfusion.WinForms.Controls.SfButton()
        Me.SuspendLayout()
        '
        'btnLeerRemotasDelCoordinador
        '
        Me.btnLeerRemotasDelCoordinador.AccessibleName = "Button"
        Me.btnLeerRemotasDelCoordinador.AllowWrapText = True
        Me.btnLeerRemotasDelCoordinador.BackColor = System.Drawing.Color.White
        Me.btnLeerRemotasDelCoordinador.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerRemotasDelCoordinador.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnLeerRemotasDelCoordinador.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerRemotasDelCoordinador.Location = New System.Drawing.Point(12, 12)
        Me.btnLeerRemotasDelCoordinador.Name = "btnLeerRemotasDelCoordinador"
        Me.btnLeerRemotasDelCoordinador.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnLeerRemotasDelCoordinador.Size = New System.Drawing.Size(300, 30)
        Me.btnLeerRemotasDelCoordinador.Style.BackColor = System.Drawing.Color.White
        Me.btnLeerRemotasDelCoordinador.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnLeerRemotasDelCoordinador.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerRemotasDelCoordinador.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerRemotasDelCoordinador.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLeerRemotasDelCoordinador.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnLeerRemotasDelCoordinador.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnLeerRemotasDelCoordinador.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnLeerRemotasDelCoordinador.TabIndex = 0
        Me.btnLeerRemotasDelCoordinador.Text = "Read remotes from the coordinator"
        Me.btnLeerRemotasDelCoordinador.UseVisualStyleBackColor = False
        '
        'frmRemotas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLeerRemotasDelCoordinador)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRemotas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLeerRemotasDelCoordinador As Syncfusion.WinForms.Controls.SfButton
End Class
