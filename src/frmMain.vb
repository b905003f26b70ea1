' Declares the controls and shared state of the main window, grouped by connection channel: a GPRS
' gateway panel with a timeout and a connection timer, a radio panel with a station number and a
' timeout, an IP panel with address and port entry, and a Bluetooth panel with a device grid, PIN
' entry, a progress bar and its timer. Each control is declared WithEvents, so methods in other
' parts of the class can bind its events with Handles clauses. The remaining fields hold the
' component container, the current button and an MQTT client.
Imports FontAwesome.Sharp
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnConectarPasarelaGPRS As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents lblEstadoConexion As Label
    Friend WithEvents pboxEstadoConexionGPRS As PictureBox
    Friend WithEvents nudTimeoutConexionGPRS As NumericUpDown
    Friend WithEvents Label11 As Label
    Friend WithEvents tmrConexionGPRS As Timer
    Friend WithEvents lblTimeoutComunicaciones As Label
    Friend WithEvents pnlGPRS As System.Windows.Forms.Panel
    Friend WithEvents pnlRADIO As System.Windows.Forms.Panel
    Friend WithEvents nudMainRadioTimeOut As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMainRadioNumEstacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblMainbRadioEsperando As System.Windows.Forms.Label
    Friend WithEvents lblMainRadioReintentos As System.Windows.Forms.Label
    Friend WithEvents lblOtrosDispositivos As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlB360 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents pnlIP As Panel
    Friend WithEvents lblIpEstadoConexion As Label
    Friend WithEvents btnConIpConectar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pboxConIpEstadoConexion As PictureBox
    Friend WithEvents Label17 As Label
    ''' <summary>
    ''' The IP address and the port are kept in separate controls, and the port uses a
    ''' NumericUpDown, so its value is numeric and bounded by that control's Minimum and Maximum.
    ''' </summary>
    Friend WithEvents txtConIpIP As MaskedTextBox
    Friend WithEvents nudConIpPuerto As NumericUpDown
    Friend WithEvents pnlBT As Panel
    Friend WithEvents lblBTEstadoConexion As Label
    Friend WithEvents btnBTConectarMain As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pboxConBTEstadoConexion As PictureBox
    Friend WithEvents txtLogBT As Label
    Friend WithEvents pnlGridBluetooth As Panel
    Friend WithEvents pnlTituloGrid As Panel
    Friend WithEvents lblTituloGrid As Label
    Friend WithEvents btnPanelBTcerrar As Button
    Friend WithEvents Panel5 As Panel
    Friend WithEvents pnlProgressbarFondo As Panel
    Friend WithEvents pnlProgressbar As Panel
    Friend WithEvents btnBTCancelar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pbarBluetooth As Syncfusion.Windows.Forms.Tools.ProgressBarAdv
    Friend WithEvents btnBTConectar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnBTRefrescar As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents dgvDispBT As DataGridView
    Friend WithEvents tmrpbarBT As Timer
    Friend WithEvents nudPINBT As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents txtLogBTPanel As TextBox
    Friend WithEvents lblReintentosBT As Label
    ''' <summary>
    ''' Columns of dgvDispBT, giving each listed row a product, a MAC and an info cell.
    ''' </summary>
    Friend WithEvents cProducto As DataGridViewTextBoxColumn
    Friend WithEvents cMAC As DataGridViewTextBoxColumn
    Friend WithEvents cInfo As DataGridViewTextBoxColumn
    Friend WithEvents chkMainRadio As CheckBox
    Friend WithEvents IconButton3 As IconButton
    Friend WithEvents IconButton5 As IconButton
    Friend WithEvents IconButton2 As IconButton
    Friend WithEvents IconButton1 As IconButton
    Friend WithEvents chkMainBluetooth As CheckBox
    Friend WithEvents IconButton4 As IconButton
    Friend WithEvents warningIP As Label
    ''' <summary>
    ''' Holds non-visual components, so they share the form's lifetime.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Not WithEvents, so no Handles clause can bind to it; it refers to one of the SfButton
    ''' controls and is not a control of its own.
    ''' </summary>
    Private currentBtn As Syncfusion.WinForms.Controls.SfButton
    ''' <summary>
    ''' Public rather than Friend, so it is reachable from any code. It is Nothing until assigned,
    ''' so readers must check it before use.
    ''' </summary>
    Public ClienteMQTT As uPLibrary.Networking.M2Mqtt.MqttClient
End Class
