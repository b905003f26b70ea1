<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIOT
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
            '--- Modos 4G (ExtraerModo4G)
            ListaModo4G()

            '--- Hardware periférico: el índice es el byte 610 y sigue CTE_TELEMANDO (NINGUNO, RADIO,
            '--- G4_IOT). El índice 0 es "sin elegir" para RevisionPreviaDeDatos.
            cmbGsmHardwardPeriferico.DataSource = New List(Of String) From {" - ", "Radio", "4G/IoT"}
            cmbGsmHardwardPeriferico.SelectedIndex = 0

            '--- Autenticación APN (byte 791): 0 ninguna, 1 PAP, 2 CHAP, 3 PAP o CHAP
            cmbGsmAutenticarAPN.DataSource = New List(Of String) From {"None", "PAP", "CHAP", "PAP/CHAP"}
            cmbGsmAutenticarAPN.SelectedIndex = 0

            '--- Tiempos eDRX (bytes 1131 a 1133): el índice 0 se envía como 255 (sin valor) y el
            '--- índice n como el código n - 1, de 4 bits (0 a 15).
            ' Paging time window: eMTC (n + 1) x 1.28 s, NB-IoT (n + 1) x 2.56 s.
            cmbIOTtiempoPag_eMTC.DataSource = New List(Of String) From {" - ",
                "1.28 s", "2.56 s", "3.84 s", "5.12 s", "6.4 s", "7.68 s", "8.96 s", "10.24 s",
                "11.52 s", "12.8 s", "14.08 s", "15.36 s", "16.64 s", "17.92 s", "19.2 s", "20.48 s"}
            cmbIOTtiempoPag_eMTC.SelectedIndex = 0

            cmbIOTtiempoPag_IOT.DataSource = New List(Of String) From {" - ",
                "2.56 s", "5.12 s", "7.68 s", "10.24 s", "12.8 s", "15.36 s", "17.92 s", "20.48 s",
                "23.04 s", "25.6 s", "28.16 s", "30.72 s", "33.28 s", "35.84 s", "38.4 s", "40.96 s"}
            cmbIOTtiempoPag_IOT.SelectedIndex = 0

            ' eDRX cycle length.
            cmbIOTtiempoDRX.DataSource = New List(Of String) From {" - ",
                "5.12 s", "10.24 s", "20.48 s", "40.96 s", "61.44 s", "81.92 s", "102.4 s", "122.88 s",
                "143.36 s", "163.84 s", "327.68 s", "655.36 s", "1310.72 s", "2621.44 s", "5242.88 s", "10485.76 s"}
            cmbIOTtiempoDRX.SelectedIndex = 0

            '--- Extensiones
            frmRadio.Rellenar_Combos_Extensiones({cmbGsmExt1_Funcionalidad, cmbGsmExt2_Funcionalidad, cmbGsmExt3_Funcionalidad},
                                                 {cmbGsmExt1_Modo, cmbGsmExt2_Modo, cmbGsmExt3_Modo})

            '--- Detectar cambios de contenido (tras rellenar, para no marcar los valores iniciales)
            DetectarCambioDeContenido(Me)

        Catch ex As Exception
            Console.WriteLine("frmIOT.Inicializar_Formulario: " & ex.Message)
        End Try
    End Sub

    Private Sub Controles_SinDecimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles nudGsmCantidadSmsDia.KeyPress, nudGsmExt1_Temp.KeyPress, nudGsmExt2_Temp.KeyPress, nudGsmExt3_Temp.KeyPress, nudGsmOFF.KeyPress, nudGsmON.KeyPress, nudGsmServ_Puerto.KeyPress, txtGsmPIN.KeyPress, txtGsmPUK.KeyPress
        Try
            If IsNothing(fIOT) Then Exit Sub

            ' Integer-only boxes reject both decimal separators outright.
            If e.KeyChar = mvarSimboloDecimalMalo Or e.KeyChar = mvarSimboloDecimalBueno Then
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtGsmServ_Direccion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGsmServ_Direccion.KeyPress
        Try
            If IsNothing(fIOT) Then Exit Sub

            ' The address takes "." whatever the machine's separator: a "," becomes "." as the IP
            ' link reads its own address (btnConIpConectar_Click).
            If e.KeyChar = "," Then e.KeyChar = "."c
        Catch ex As Exception
        End Try
    End Sub

End Class
