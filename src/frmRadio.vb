Imports Syncfusion.WinForms.ListView

Partial Public Class frmRadio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by ModComun when a control of this form changes.
    ''' </summary>
    Public mvarFormularioModificado As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before anything else touches the form. Until it does, every
    ''' control field is Nothing and no Handles-clause handler is attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the combos with the entries the read, write and file code index. Each combo gets its
    ''' own list: two combos bound to the same list would share one selection.
    ''' </summary>
    Public Sub Inicializar_Formulario()
        Try
            '--- Potencia (byte 385): índice de la lista, en mW
            cmbRadioPotencia.DataSource = New List(Of String) From {"10", "25", "100", "500"}
            cmbRadioPotencia.SelectedIndex = 0

            '--- Extensiones
            Rellenar_Combos_Extensiones({cmbRadioExt1_Funcionalidad, cmbRadioExt2_Funcionalidad, cmbRadioExt3_Funcionalidad},
                                        {cmbRadioExt1_Modo, cmbRadioExt2_Modo, cmbRadioExt3_Modo})

            '--- Detectar cambios de contenido (tras rellenar, para no marcar los valores iniciales)
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            Console.WriteLine("frmRadio.Inicializar_Formulario: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The extensions' function and mode combos, the same on this form and on frmIOT.
    ''' </summary>
    Friend Shared Sub Rellenar_Combos_Extensiones(funcionalidades As SfComboBox(), modos As SfComboBox())
        For Each cmb As SfComboBox In funcionalidades
            cmb.DataSource = New List(Of String) From {" - ", "Input", "Output"}
            cmb.SelectedIndex = 0
        Next
        For Each cmb As SfComboBox In modos
            cmb.DataSource = New List(Of String) From {"Off", "On"}
            cmb.SelectedIndex = 0
        Next
    End Sub

End Class
