' Declares the controls of a configuration form: GPS synchronisation readouts, time-zone and
' summer-time settings, power and solar thresholds, identification text, communication passwords
' and an internal note panel. The controls are Friend WithEvents fields, so handlers in this class
' can attach to them with Handles and other code in the assembly can read them directly. The
' constructor must run first because it builds every control. Inicializar_Formulario comes next:
' it fills and binds the zone combo, and only then hooks change detection. Three public flags hold
' form state that any caller can read or set.
Imports Syncfusion.WinForms.ListView

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfiguracion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every field from here down is Nothing until InitializeComponent runs. Because they are
    ''' WithEvents, assigning a new instance to one of them moves its Handles-bound handlers to that
    ''' instance.
    ''' </summary>
    Friend WithEvents lblTitulo As Label
    ''' <summary>
    ''' The GradientPanelExt fields are containers that group the related labels and inputs for one
    ''' area of the form.
    ''' </summary>
    Friend WithEvents gboxGpsFunciones As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents chkGpsConZonaVerano As CheckBox
    Friend WithEvents pnlGPS_RelojAstroFechas As System.Windows.Forms.Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents gboxGpsConfig As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents gboxGpsInfoSincro As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label1 As Label
    Friend WithEvents txtGpsFechaHoraLocal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsCalidadGPS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As Label
    Friend WithEvents txtGpsSatelitesEnUso As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    ''' <summary>
    ''' The rating control sits beside the numeric quality text box in the synchronisation group.
    ''' </summary>
    Friend WithEvents RatingControlGPS As Syncfusion.Windows.Forms.Tools.RatingControl
    Friend WithEvents txtGpsFechaHoraUTC As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsSatelitesDetectados As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtGpsOrtoLocal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsOcasoLocal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents gboxGpsConfiguracion As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtGpsLatReal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label21 As Label
    Friend WithEvents txtGpsLonReal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents nudGpsHorarioVeranoMesFin As NumericUpDown
    Friend WithEvents nudGpsHorarioVeranoMesIni As NumericUpDown
    Friend WithEvents lblGpsActualmenteEsHorarioVerano As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnGPSautoDeteccion As FontAwesome.Sharp.IconButton
    Friend WithEvents cmbGpsZonasHorarias As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents nudProTimeoutEfemerides As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents nudProMinutosWakeUpGps As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents nudProCalidadMinGps As NumericUpDown
    Friend WithEvents Label17 As Label
    Friend WithEvents nudProMinSatelitesSincroGps As NumericUpDown
    Friend WithEvents Label18 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents nudProMinutosSleepGps As NumericUpDown
    Friend WithEvents nudProAlPanelSolar As NumericUpDown
    Friend WithEvents nudProPanelSolarDesactivado As NumericUpDown
    Friend WithEvents nudProPanelSolarActivado As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents txtProPartNumber As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtProNsBaliza As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label12 As Label
    Friend WithEvents nudProAlarmaBateriaOFF As NumericUpDown
    Friend WithEvents nudProAlarmaBateriaON As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txtInfoNombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label25 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtComBluetoothPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label29 As Label
    Friend WithEvents picFotoOrtoOcasoMinutosOffset As PictureBox
    Friend WithEvents Label32 As Label
    Friend WithEvents nudFotoOffsetSeguridad As NumericUpDown
    Friend WithEvents lblInfoNsDestellador As Label
    Friend WithEvents lblInfoVersionHardware As Label
    Friend WithEvents lblInfoVersionFirmware As Label
    Friend WithEvents pnlConfNotaInterna As System.Windows.Forms.Panel
    Friend WithEvents btnCerrar2 As FontAwesome.Sharp.IconButton
    Friend WithEvents lblConfNotaTitulo As Label
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents txtConfNota As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents btnConfGrabarNota As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents Label33 As Label
    Friend WithEvents btnConfLeerNota As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pnlProBotones As System.Windows.Forms.Panel
    Friend WithEvents btnShowConsola As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnConfNotaInfo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents picExisteNota As PictureBox
    Friend WithEvents lblInfoVersion As Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txtGsmPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label14 As Label
    Friend WithEvents nudGsmNumEstacion As NumericUpDown

    ''' <summary>
    ''' The form starts out unmodified. This flag is public, so any caller can test or reset it, for
    ''' example after saving.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False
    ''' <summary>
    ''' This flag starts True, so until code clears it, the form assumes a note exists.
    ''' </summary>
    Public mvarExisteNota As Boolean = True
    ''' <summary>
    ''' This flag starts False: no note has been read when the form is created.
    ''' </summary>
    Public mvarConfiguracionNotaLeida As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before anything touches the control fields.
    ''' Inicializar_Formulario is not called here, so the caller has to invoke it after
    ''' construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Binds the time zone combo to the zone list. The entries are in the "(UTC -03:30)" form that
    ''' Rellenar_Controles_CONFIGURACION builds from the 179 bytes and that
    ''' MontarTramaEscrituraDispositivo_BASICA slices apart again. No zone is selected until one is
    ''' read, loaded or chosen.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        ' Any exception stops the remaining steps and is only written to the console, so the form
        ' still opens. If ListaZonasHorarias throws, the combo stays unbound and change detection
        ' is never hooked.
        Try
            '--- Zonas horarias
            ListaZonasHorarias()
            ' Binding here, before the change hooks below, keeps the binding's own selection
            ' change from counting as an edit.
            cmbGpsZonasHorarias.DataSource = mvarZonasHorarias
            ' An index of -1 leaves the combo blank after binding, whatever item the binding may
            ' have picked.
            cmbGpsZonasHorarias.SelectedIndex = -1

            '--- Detectar cambios de contenido (tras rellenar, para no marcar los valores iniciales)
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            ' Only the message is logged. The stack trace and the failing step are lost.
            Console.WriteLine("frmConfiguracion.Inicializar_Formulario: " & ex.Message)
        End Try
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization and managed objects must
            ' not be touched. The container is Nothing when no components were registered in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal releases the window handle and the child controls. It runs on both the
            ' disposing and the finalizing path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
