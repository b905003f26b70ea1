' Shared helpers for a desktop tool that talks to a device over COM ports. They log sent and
' received traffic to a console window, add and check a CRC-16 on byte frames, and convert between
' bytes and floats, text, coordinates, dates and integers. They also turn status strings from
' communication into messages and connection decisions. Other routines hook change detection into
' configuration forms, so edited controls turn red and their form is flagged as modified, and
' build MQTT topics from the main form's text. State passes through module fields and default form
' instances, and most routines catch exceptions and return zero, Nothing, an empty value or their
' input instead of throwing.
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.Input

Module ModComun
    ''' <summary>
    ''' Values for the IO argument of MostrarTextoConsola; any value other than TX is logged as
    ''' received.
    ''' </summary>
    Public Const RX As Byte = 0
    Public Const TX As Byte = 1
    Public mvarEjecutandoseAccion As Boolean = False
    Public mvarModoLecturaBaliza As Boolean = False

    Public lstErrores() As String = {}
    ''' <summary>
    ''' Read once, when the module is first touched, so a later culture change is not reflected
    ''' here.
    ''' </summary>
    Public SG As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    Public mvarRutaFicheroImportadoDesdeFrmSeleccion As String = ""
    Public mvarTipoBateriaHw As Integer = 0

    ''' <summary>
    ''' Captured once at module start; Detectar_Simbolo_Decimal derives mvarSimboloDecimalMalo from
    ''' it.
    ''' </summary>
    Public mvarSimboloDecimalBueno As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public mvarSimboloDecimalMalo As String = ""

    ''' <summary>
    ''' Appends one log line to the console window and colors only that new line: green for TX,
    ''' white for anything else, orange for free text without the direction and timestamp prefix. It
    ''' does nothing when the console window is not open.
    ''' </summary>
    Public Sub MostrarTextoConsola(texto As String, IO As Byte, Optional ColorNaranja As Boolean = False)
        Dim bVentanaAbierta As Boolean
        Dim form As Form
        Dim iNumCaracteresAntesAgregarTexto As Integer

        Try
            bVentanaAbierta = False
            ' Checking OpenForms by name comes first because touching the default instance
            ' frmConsola while it is closed would create a new, hidden instance of the form.
            For Each form In My.Application.OpenForms
                If form.Name = "frmConsola" Then bVentanaAbierta = True
            Next
            If bVentanaAbierta = False Then Exit Sub

            ' The length before appending marks where the new text starts, so the Select calls
            ' below cover exactly the added characters and earlier lines keep their colors.
            iNumCaracteresAntesAgregarTexto = frmConsola.rtbConsola.TextLength

            If Not ColorNaranja Then
                If IO = TX Then
                    frmConsola.rtbConsola.AppendText(vbNewLine & "TX #" & Now & ":  " & texto)
                    frmConsola.rtbConsola.Select(iNumCaracteresAntesAgregarTexto, frmConsola.rtbConsola.TextLength - iNumCaracteresAntesAgregarTexto)
                    frmConsola.rtbConsola.SelectionColor = Color.Green
                Else
                    frmConsola.rtbConsola.AppendText(vbNewLine & "RX #" & Now & ":  " & texto)
                    frmConsola.rtbConsola.Select(iNumCaracteresAntesAgregarTexto, frmConsola.rtbConsola.TextLength - iNumCaracteresAntesAgregarTexto)
                    frmConsola.rtbConsola.SelectionColor = Color.White
                End If
            Else
                frmConsola.rtbConsola.AppendText(vbNewLine & texto)
                frmConsola.rtbConsola.Select(iNumCaracteresAntesAgregarTexto, frmConsola.rtbConsola.TextLength - iNumCaracteresAntesAgregarTexto)
                frmConsola.rtbConsola.SelectionColor = Color.Orange
            End If

            frmConsola.rtbConsola.ScrollToCaret()
        Catch ex As Exception
            Console.WriteLine("MostrarTextoConsola: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises a single decimal mark to the current culture. If the input contains a dot, the
    ''' dot is the mark; otherwise a comma is assumed. With a comma culture, "12.5" becomes "12,5",
    ''' and "12,5" is returned as is.
    ''' </summary>
    Public Function CorreccionDecimal(Entrada As String) As String
        Dim sPuntoDecimal As String
        Dim sDecimalOn As String

        Try
            sPuntoDecimal = Globalization.CultureInfo.CurrentCulture.NumberFormat().NumberDecimalSeparator

            If InStr(Entrada, ".") > 0 Then
                sDecimalOn = "."
            Else
                sDecimalOn = ","
            End If

            If sDecimalOn <> sPuntoDecimal Then
                Return Replace(Entrada, sDecimalOn, sPuntoDecimal)
            Else
                Return Entrada
            End If

        Catch ex As Exception
            Console.WriteLine("CorreccionDecimal: " + ex.Message)
            Return Entrada
        End Try
    End Function

    ''' <summary>
    ''' Unlike CorreccionDecimal, both dots and commas are replaced, so every separator in a list
    ''' changes: with a comma culture, "1.5,2.5" becomes "1,5,2,5".
    ''' </summary>
    Public Function CorreccionDecimal_EnCadena(Entrada As String) As String
        Dim sPuntoDecimal As String

        Try
            sPuntoDecimal = Globalization.CultureInfo.CurrentCulture.NumberFormat().NumberDecimalSeparator

            Return Entrada.Replace(".", sPuntoDecimal).Replace(",", sPuntoDecimal)


        Catch ex As Exception
            Console.WriteLine("CorreccionDecimal: " + ex.Message)
            Return Entrada
        End Try
    End Function

    ''' <summary>
    ''' A busy wait that keeps pumping window messages so the UI stays responsive. Other event
    ''' handlers can run during the wait, and zero or negative values return at once.
    ''' </summary>
    Public Sub Mi_Sleep(MiliSegundosIn As Integer)
        Try
            Dim Hora_deseada = Now.AddMilliseconds(MiliSegundosIn)
            Do Until Now >= Hora_deseada
                Try : Application.DoEvents() : Catch ex As System.Exception : End Try
            Loop
        Catch ex As System.Exception

        End Try
    End Sub


    ''' <summary>
    ''' CRC-16 with initial value FFFF and reflected polynomial A001, taken over bytes 0 through
    ''' limite inclusive, so limite is the last index used. When AddCRC_Trama is True and the array
    ''' is longer than 3, the result is written into the array passed ByRef, high byte then low
    ''' byte, in its last two positions. Callers therefore pass Length - 3 to leave those two bytes
    ''' out.
    ''' </summary>
    Public Function CalcularCRC16(ByRef trama() As Byte, limite As Integer, AddCRC_Trama As Boolean) As UInt16
        Try
            If trama.Length < limite Then limite = trama.Length - 1

            Dim byteCRC16 As Int64 = &HFFFF
            Dim flag As Int64

            Dim contador_i, contador_j As Integer

            ' Example first step: FFFF Xor 01 = FFFE. Its low bit is 0, so it only shifts to 7FFF.
            ' That value's low bit is 1, so it shifts to 3FFF and is Xored to 9FFE.
            For contador_i = 0 To limite
                byteCRC16 = byteCRC16 Xor trama(contador_i)
                contador_j = 0
                Do
                    flag = byteCRC16 And 1
                    ' A right shift by one. Clearing bit 0 first makes the division by 2 exact, so
                    ' converting the Double back for And never rounds.
                    byteCRC16 = ((byteCRC16 And &HFFFE) / 2) And &H7FFF

                    If flag > 0 Then byteCRC16 = byteCRC16 Xor &HA001
                    contador_j = contador_j + 1
                Loop While contador_j <= 7
            Next contador_i

            If AddCRC_Trama Then
                If trama.Length > 3 Then
                    Dim ParteAltaCRC As Byte
                    Dim ParteBajaCRC As Byte

                    ' Integer division and Mod split the 16-bit value, for example 9FFE into 9F
                    ' and FE.
                    ParteAltaCRC = byteCRC16 \ 256
                    ParteBajaCRC = byteCRC16 Mod 256

                    trama(trama.Length - 2) = ParteAltaCRC
                    trama(trama.Length - 1) = ParteBajaCRC
                End If
            End If

            ' On any exception the caller gets 0, which is indistinguishable from a real CRC of 0.
            Return byteCRC16

        Catch ex As Exception
            Console.WriteLine("Fallo CRC: " + ex.Message)
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Recomputes the CRC over everything except the last two bytes and compares it with those
    ''' bytes read high byte first, the order CalcularCRC16 writes them. It returns False rather
    ''' than throwing on short arrays.
    ''' </summary>
    Public Function VerificarCRC16(ByVal trama() As Byte) As Boolean
        Dim CRC16Calculado As UInt16
        Dim CRC16Recibido As UInt16

        Try
            CRC16Calculado = CalcularCRC16(trama, trama.Length - 3, False)
            CRC16Recibido = trama(trama.Length - 2) * 256 + trama(trama.Length - 1)

            If CRC16Calculado = CRC16Recibido Then
                Return True
            Else
                Return False
            End If
        Catch ex As System.Exception
            Console.WriteLine("VerificarCRC16: " + ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces the title drawn in the header of a gradient panel with one bold text primitive of
    ''' the given width.
    ''' </summary>
    Public Sub AddTitleGbox(gboxIn As Syncfusion.Windows.Forms.Tools.GradientPanelExt, Titulo As String, Optional Ancho As Integer = 200)
        Try
            Dim txtPrim As TextPrimitive      'creamos un objeto de tipo texto para introducirlo dentro del objeto de tipo groupbox extendido

            If gboxIn.Primitives.Count > 0 Then gboxIn.Primitives.Clear() 'ponemos el contador del numero de primitivas dentro del groupbox extendido a 0 (esto nos permite evitar que cuando cambiemos el idioma se nos dupliquen los titulos dentro del objeto grupbox extendido)
            txtPrim = New TextPrimitive     'generamos un objeto de tipo texto para el grupo extendido
            txtPrim.Alignment = 2           'alineamos el texto al lado izquierdo de la cabecera del grupobox extendido
            txtPrim.BorderColor = Color.Transparent
            txtPrim.Size = New Size(Ancho, 20) 'cada objeto groupbox extendido tiene definidos en su diseñador el alto típico de su cabecera del titulo del objeto
            txtPrim.Text = Titulo           'asignamos al texto primitivo el titulo del objeto
            txtPrim.TextFont = New Font("Roboto", 10, FontStyle.Bold)      'asignamos la misma fuente y tipo de fuente que tiene el contenedor
            txtPrim.TextColor = COLOR_AZUL_TELSAREX          'asignamos el color de la cabecera al color de texto de esta (porque el color de la cabecera puede ser diferente al modificado en los periodos de Gradiente del grupo extendido correspondiente.

            ' The font size is divided by the DPI scale and rounded by CInt: at a scale of 1.25 it
            ' becomes 8, and at 1.5 it becomes 7.
            If mvarEscalaDPI > 1.0 Then
                txtPrim.TextFont = New Font("Roboto", CInt(10 / mvarEscalaDPI), FontStyle.Bold)      'asignamos la misma fuente y tipo de fuente que tiene el contenedor
            End If

            gboxIn.Primitives.AddRange(New Syncfusion.Windows.Forms.Tools.Primitive() {txtPrim})  'añadimos al array de objetos primitivos el texto de la cabecera primitiva

        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Attaches CambioContenido to the change event of each control listed by GetListaControles for
    ''' the form's tabs. Each call adds another handler, so calling it twice on one form runs the
    ''' handler twice per change.
    ''' </summary>
    Public Sub DetectarCambioDeContenido(ByRef frmIn As Form)
        Try
            Dim lstCtrls As New SortedList(Of String, String())
            ' The default tab name is the form name without its first three characters, so a form
            ' named "frmAbc" yields "Abc". The branches below override it for known forms.
            Dim Tabs() = {frmIn.Name.Substring(3)}
            Dim Comando As Control

            '*** Actualizar en esta parte los formularios, tabs y controles sobre los se quiere detectar cuando se interactúa con alguno de los controles para los que se ha anotado cambio de configuración
            If frmIn.Name = fRadio.Name Then
                Tabs = {"Radio"}
            ElseIf frmIn.Name = fIOT.Name Then
                Tabs = {"IOT"}
            ElseIf frmIn.Name = fConfiguracion.Name Then
                Tabs = {"ConfigPro", "GPS"}
            ElseIf frmIn.Name = fConfiguracion.Name Then
                Tabs = {"GPS", "EstGPSp3"}
            End If

            '*** PASOS:
            '*** Crear una lista con los nombres de los usercontrols del tab
            '*** Recorremos la lista y buscamos en el formulario el objeto con ese nombre
            '*** Controlamos si el objeto es de un tipo o de otro... para programarle su propio evento
            '*** Asignamos al evento de cambio del control encontrado, la función de detección de cambio de contenido

            For idx = 0 To Tabs.Count - 1
                lstCtrls.Clear()
                lstCtrls = GetListaControles(Tabs(idx))
                For idx2 = 0 To lstCtrls.Count - 1
                    ' The search includes nested containers. If a listed name is not found,
                    ' indexing the empty result throws, the Catch below ends the whole loop
                    ' silently, and the remaining controls get no handler.
                    Comando = frmIn.Controls.Find(lstCtrls.Keys(idx2), True)(0)

                    ' Each control type is hooked to the event that reports its value change.
                    ' Unlisted types fall back to TextChanged.
                    If TypeOf Comando Is CheckBox Then
                        AddHandler CType(Comando, CheckBox).CheckedChanged, AddressOf CambioContenido
                    ElseIf TypeOf Comando Is NumericUpDown Then
                        AddHandler CType(Comando, NumericUpDown).ValueChanged, AddressOf CambioContenido
                    ElseIf TypeOf Comando Is SfDateTimeEdit Then
                        AddHandler CType(Comando, SfDateTimeEdit).ValueChanged, AddressOf CambioContenido
                    ElseIf TypeOf Comando Is Syncfusion.WinForms.ListView.SfComboBox Then
                        AddHandler CType(Comando, Syncfusion.WinForms.ListView.SfComboBox).SelectedIndexChanged, AddressOf CambioContenido
                    ElseIf TypeOf Comando Is RadioButton Then
                        AddHandler CType(Comando, RadioButton).CheckedChanged, AddressOf CambioContenido
                    Else
                        AddHandler Comando.TextChanged, AddressOf CambioContenido
                    End If
                Next
            Next

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks a control as edited. sender is used late-bound because the color lives in a different
    ''' place on each Syncfusion control type. While mvarPermitirCambioDeColorControles is False,
    ''' neither the color nor the form flag changes.
    ''' </summary>
    Private Sub CambioContenido(sender As Object, e As EventArgs)
        Try
            If mvarPermitirCambioDeColorControles Then
                If TypeOf sender Is SfDateTimeEdit Then
                    sender.Style.ForeColor = Color.Red
                ElseIf TypeOf sender Is Syncfusion.WinForms.ListView.SfComboBox Then
                    sender.Style.ReadOnlyEditorStyle.ForeColor = Color.Red
                Else
                    sender.ForeColor = Color.Red
                End If
                ActualizarFormCambioContenido(sender)
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks up the parent chain to the hosting Form and sets the modified flag of the matching
    ''' known form. Controls on other forms are ignored. If no Form is found, objParent becomes
    ''' Nothing, the next Parent access throws, and the Catch ends the call.
    ''' </summary>
    Private Sub ActualizarFormCambioContenido(ctrlIn As Control)
        Try
            Dim objParent As Control

            objParent = ctrlIn.Parent

            Do Until TypeOf (objParent) Is Form
                objParent = objParent.Parent
            Loop

            Select Case objParent.Name
                Case fRadio.Name
                    fRadio.mvarFormularioModificado = True
                Case fConfiguracion.Name
                    fConfiguracion.mvarFormularioModificado = True
                Case fIOT.Name
                    fIOT.mvarFormularioModificado = True
                Case fTelemandos.Name
                    fTelemandos.mvarFormularioModificado = True
            End Select

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Interprets a communication result string. The first matching marker wins, so the order of
    ''' the checks matters. It returns True only when none of the markers is present, and it sets
    ''' mvarTimeOutDuranteLecturaBaliza for the cases that must stop the current read. Because of On
    ''' Error Resume Next, a failing statement is skipped rather than ending the function.
    ''' </summary>
    Public Function ProcesadoComun_RespuestaValorada(RespuestaIn As String) As Boolean
        On Error Resume Next

        mvarTimeOutDuranteLecturaBaliza = False
        If InStr(RespuestaIn, mvarCadenaTraduccion(529)) > 0 Then       'TimeOut
            mvarTimeOutDuranteLecturaBaliza = True
            MsgBoxOni(mvarCadenaTraduccion(529), vbInformation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False

        ElseIf InStr(RespuestaIn, "OTRO_DISPOSITIVO") > 0 Then
            MsgBoxOni(mvarCadenaTraduccion(615), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            mvarTimeOutDuranteLecturaBaliza = True
            PRIMER_INTENTO_DE_CONEXION = False
            mvarEsFwSinWho = False
            Return False

        ElseIf (InStr(RespuestaIn, "DISPOSITIVO_MF07") > 0 Or InStr(RespuestaIn, "DISPOSITIVO_MF08") > 0) And PRIMER_INTENTO_DE_CONEXION Then
            PRIMER_INTENTO_DE_CONEXION = False
            CambioDeSoftware_aPeticionCliente(RespuestaIn)
            mvarTimeOutDuranteLecturaBaliza = True
            Return False

        ElseIf InStr(RespuestaIn, "DISPOSITIVO_B360") > 0 And PRIMER_INTENTO_DE_CONEXION Then
            PRIMER_INTENTO_DE_CONEXION = False
            If MsgBoxOni(mvarCadenaTraduccion(741) & " " & mvarCadenaTraduccion(742), vbQuestion, vbYesNo, "", Nothing) = vbYes Then
                DesconectarCom()
                mvarTipoBaliza = TipoBaliza.B360BIKE
                ' The port is kept only when the item is "COM" followed by digits, for example
                ' "COM4". The main form is then hidden, reloaded for the new device type and shown
                ' again, with pauses around the reload.
                If System.IO.File.Exists(Application.StartupPath & "\smartcom360.exe") Then
                    If IsNumeric((frmMain.cmbPuertos.SelectedItem).ToString().Replace("COM", "")) Then
                        PUERTO_COM_SELECCION_ACTUAL = frmMain.cmbPuertos.SelectedItem
                    End If
                    frmMain.Hide()
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)
                Else : MsgBoxOni(mvarCadenaTraduccion(627), vbOKOnly + vbExclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
            mvarTimeOutDuranteLecturaBaliza = True
            Return False

        ElseIf InStr(RespuestaIn, "DISPOSITIVO_MF20") > 0 And PRIMER_INTENTO_DE_CONEXION Then
            PRIMER_INTENTO_DE_CONEXION = False
            If MsgBoxOni(mvarCadenaTraduccion(741) & " " & mvarCadenaTraduccion(742), vbQuestion, vbYesNo, "", Nothing) = vbYes Then
                DesconectarCom()
                mvarTipoBaliza = TipoBaliza.SMARTCOM360
                If System.IO.File.Exists(Application.StartupPath & "\smartcom360.exe") Then
                    If IsNumeric((frmMain.cmbPuertos.SelectedItem).ToString().Replace("COM", "")) Then
                        PUERTO_COM_SELECCION_ACTUAL = frmMain.cmbPuertos.SelectedItem
                    End If
                    frmMain.Hide()
                    Mi_Sleep(2000)
                    frmMain.Cargar_Parametros_Segun_TipoBaliza(True)
                    frmMain.Show()
                    Mi_Sleep(500)
                Else : MsgBoxOni(mvarCadenaTraduccion(627), vbOKOnly + vbExclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
            mvarTimeOutDuranteLecturaBaliza = True
            Return False

        ElseIf InStr(RespuestaIn, "TimeOut") > 0 Then
            MsgBoxOni(mvarCadenaTraduccion(530), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            mvarTimeOutDuranteLecturaBaliza = True
            Return False

        ElseIf InStr(RespuestaIn, "StopComunicacion") > 0 Then
            MsgBoxOni(mvarCadenaTraduccion(531), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False

        ElseIf InStr(RespuestaIn, "RecepcionEnMicroCortado") > 0 Then
            MsgBoxOni(mvarCadenaTraduccion(532), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False

        ElseIf InStr(RespuestaIn, "COM_Ocupado") > 0 Then
            MsgBoxOni(mvarCadenaTraduccion(533), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return False
        Else
            Return True

        End If
    End Function

    ''' <summary>
    ''' After the user confirms, it drops Bluetooth and COM connections and starts the companion
    ''' executable from the application folder with the port and a type. Then it exits the whole
    ''' application. If the executable is missing, it only shows a message.
    ''' </summary>
    Public Sub CambioDeSoftware_aPeticionCliente(RespuestaIn As String)
        Try
            Dim StartInfoMF07 As ProcessStartInfo
            Dim MiPrograma As String
            Dim MiParametro As String

            If MsgBoxOni(mvarCadenaTraduccion(741) & " " & mvarCadenaTraduccion(742), vbQuestion, vbYesNo, "", Nothing) = vbYes Then
                If mvarModuloBluetoothConfigurado Then ConexionBluetooth(BluetoothStatus.DesconectarTodo, False)
                DesconectarCom()
                mvarTipoBaliza = TipoBaliza.MF07
                If System.IO.File.Exists(Application.StartupPath & "\smartcomMF07.exe") Then

                    If IsNumeric((frmMain.cmbPuertos.SelectedItem).ToString().Replace("COM", "")) Then
                        PUERTO_COM_SELECCION_ACTUAL = frmMain.cmbPuertos.SelectedItem
                    End If

                    MiPrograma = Application.StartupPath & "\smartcomMF07.exe"
                    StartInfoMF07 = New ProcessStartInfo
                    StartInfoMF07.FileName = System.IO.Path.GetFileName(MiPrograma)
                    StartInfoMF07.WorkingDirectory = System.IO.Path.GetDirectoryName(MiPrograma)

                    ' The argument is the remembered port plus the device type: port "COM4" with a
                    ' DISPOSITIVO_MF08 response gives "COM4 TIPO=8". Any response without the MF07
                    ' marker gets TIPO=8.
                    If InStr(RespuestaIn, "DISPOSITIVO_MF07") > 0 Then
                        MiParametro = PUERTO_COM_SELECCION_ACTUAL & " TIPO=7"
                    Else
                        MiParametro = PUERTO_COM_SELECCION_ACTUAL & " TIPO=8"
                    End If

                    StartInfoMF07.Arguments = MiParametro
                    StartInfoMF07.UseShellExecute = False
                    Process.Start(StartInfoMF07)
                    Mi_Sleep(500)
                    ' Application.Exit asks the forms to close, and End then stops the process at
                    ' once, so nothing after this runs.
                    Application.Exit()
                    End
                Else
                    MsgBoxOni(mvarCadenaTraduccion(627), vbOKOnly + vbExclamation, MsgBoxStyle.OkCancel, "", Nothing)
                End If
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the read, write and test controls on several forms together. The two
    ''' radio status labels are hidden in both cases.
    ''' </summary>
    Public Sub HabilitarBotones(Activar As Boolean)
        Try
            frmMain.btnLeerBaliza.Enabled = Activar
            frmMain.btnEscribirBaliza.Enabled = Activar
            fTelemandos.btnTestLecturaParametros.Enabled = Activar
            fTelemandos.pnlBotonesTelemandos.Enabled = Activar
            fConfiguracion.pnlProBotones.Enabled = Activar
            fConfiguracion.btnGPSautoDeteccion.Enabled = Activar
            frmMain.lblMainbRadioEsperando.Visible = False
            frmMain.lblMainRadioReintentos.Visible = False
        Catch ex As Exception

        End Try
    End Sub

#Region "Conversión"
    ''' <summary>
    ''' Returns the four bytes of the Single in the machine's byte order, matching what BytesToFloat
    ''' expects.
    ''' </summary>
    Public Function FloatToBytes(ValorIn As Single) As Byte()
        Try
            Return BitConverter.GetBytes(ValorIn)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The copy must hold at least four bytes for ToSingle; fewer, or a range past the array end,
    ''' returns 0.0.
    ''' </summary>
    Public Function BytesToFloat(vectorIn() As Byte, posIni As Integer, numBytes As Integer) As Single
        Try
            Dim vectorEntrada(numBytes - 1) As Byte
            Array.Copy(vectorIn, posIni, vectorEntrada, 0, numBytes)
            Return BitConverter.ToSingle(vectorEntrada, 0)
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Decodes ASCII and strips NUL padding, so bytes 41 42 00 00 give "AB". Bytes above 127 decode
    ''' as "?".
    ''' </summary>
    Public Function BytesToString(vectorIn() As Byte, posIni As Integer, numBytes As Integer) As String
        Try
            Dim vectorEntrada(numBytes - 1) As Byte
            Array.Copy(vectorIn, posIni, vectorEntrada, 0, numBytes)
            Return System.Text.Encoding.ASCII.GetString(vectorEntrada).Replace(Chr(0), "")

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Five-byte layout: degrees, whole minutes, fractional minutes in ten-thousandths (high byte
    ''' then low byte), and the ASCII code of the direction letter. It returns degrees, minutes and
    ''' direction as text.
    ''' </summary>
    Public Function BytesToCoordenadasGeograficas(TipoIn As String, vectorIn() As Byte, PosIni As Byte, numBytes As Integer) As String()
        Try
            Dim vectorEntrada(numBytes - 1) As Byte
            Array.Copy(vectorIn, PosIni, vectorEntrada, 0, numBytes)

            Dim CartaCardinal As String = ""
            If InStr(TipoIn, "Lat") > 0 Then
                ' 78 is the ASCII code of "N" and 69 of "E", as written by
                ' CoordenadasGeograficasToBytes with Asc; any other byte gives "S" or "W".
                CartaCardinal = IIf(vectorEntrada(4) = 78, "N", "S")
            ElseIf InStr(TipoIn, mvarCadenaTraduccion(362)) > 0 Then
                CartaCardinal = IIf(vectorEntrada(4) = 69, "E", "W")
            End If

            Dim valor1 As String
            Dim valor2 As String
            valor1 = vectorEntrada(0)
            ' Example: bytes 40, 15, 18, 52 give 15 + (18×256 + 52)/10000 = 15.4660, formatted
            ' with four decimals and no digit grouping in the current culture.
            valor2 = FormatNumber(vectorEntrada(1) + (vectorEntrada(2) * 256 + vectorEntrada(3)) / 10000, 4, TriState.True, TriState.False, TriState.False)

            ' 91 and 181 are the blank markers written by CoordenadasGeograficasToBytes, so an
            ' empty coordinate round-trips to empty strings; the direction letter is still
            ' returned.
            If valor1 = "91" Then
                valor1 = ""
                valor2 = ""
            End If

            If valor1 = "181" Then
                valor1 = ""
                valor2 = ""
            End If

            Return {valor1, valor2, CartaCardinal}
        Catch ex As Exception
            Return {0, 0, 0}
        End Try
    End Function

    ''' <summary>
    ''' Inverse of BytesToCoordenadasGeograficas. Degrees above 255, or minutes whose whole or
    ''' four-digit parts do not fit their bytes, make CByte throw, and the Catch then returns five
    ''' zero bytes.
    ''' </summary>
    Public Function CoordenadasGeograficasToBytes(CoordGrados As String, CoordMinutos As String, CoordDireccion As String) As Byte()
        Dim Return_Bytes(4) As Byte

        Try

            CoordGrados = CoordGrados.Replace(" ", "")

            If IsNumeric(CoordGrados) And IsNumeric(CoordMinutos) Then

                'ponemos punto decimal a la coordenada
                CoordMinutos = CoordMinutos.Replace(",", ".")

                '*** Ahora examinamos si hay parte decimal y la separamos del entero. la parte entera la asignamos naturalmente, con la parte decimal tenemos que hacer manipulaciones para poder dividirla en dos bytes
                Dim arr() As String = Nothing
                ' The first four decimal digits, padded with zeros, are taken as a whole number
                ' of ten-thousandths: "15.4660" gives 4660 = 18×256 + 52, "15.5" gives 5000 and
                ' "15" gives 0.
                arr = Split(CoordMinutos & ".", ".")
                arr(1) = Left(arr(1) & "0000", 4)
                ' CByte rounds rather than truncates, so "40.6" degrees is stored as 41.
                Return_Bytes(0) = CByte(CoordGrados)
                Return_Bytes(1) = CByte(arr(0))
                Return_Bytes(2) = CByte(CLng(arr(1)) \ 256)
                Return_Bytes(3) = CByte(CDbl(arr(1)) Mod 256)

                Return_Bytes(4) = Asc(CoordDireccion)
            Else
                'es blanco, por tanto pintamos 91 y del final pongo en función de si es N o S...revisar si se ha mirado la dirección WE
                If CoordDireccion = "N" Or CoordDireccion = "S" Then
                    ' When degrees or minutes are not numeric, the coordinate is stored blank: 91
                    ' for a latitude direction and 181 for anything else. An empty direction makes
                    ' Asc throw, so the call ends with all zeros.
                    Return_Bytes(0) = "91"
                Else
                    Return_Bytes(0) = "181"
                End If

                Return_Bytes(1) = Nothing
                Return_Bytes(2) = Nothing
                Return_Bytes(3) = Nothing
                Return_Bytes(4) = Asc(CoordDireccion)
            End If

            Return Return_Bytes
        Catch ex As Exception
            ReDim Return_Bytes(4)
            Return Return_Bytes
        End Try
    End Function

    ''' <summary>
    ''' Six bytes: year since 2000, month, day, hour, minute, second. A valid value is shown as the
    ''' culture's short date, four spaces and 24-hour time.
    ''' </summary>
    Public Function BytesToFechaStr(vectorIn() As Byte, PosIni As Byte, numBytes As Integer) As String
        Try
            Dim vectorEntrada(numBytes - 1) As Byte
            Array.Copy(vectorIn, PosIni, vectorEntrada, 0, numBytes)

            Dim unafecha As Date
            Dim Return_str_aux As String = ""

            Try
                unafecha = New Date(vectorEntrada(0) + 2000, vectorEntrada(1), vectorEntrada(2), vectorEntrada(3), vectorEntrada(4), vectorEntrada(5))
                Return_str_aux = FormatDateTime(unafecha, DateFormat.ShortDate)
                Return_str_aux = Return_str_aux + "    " + Format(unafecha, "HH:mm:ss")
            Catch ex As Exception
                Return_str_aux = vectorEntrada(0) & "-" & vectorEntrada(1) & "-" & vectorEntrada(2) & "-" & vectorEntrada(3) & "-" & vectorEntrada(4) & "-" & vectorEntrada(5)
                ' Invalid values, for example a month byte of 0 or 13, are shown raw as
                ' day/month/year with the year byte padded to four digits and 2000 not added, so
                ' the bytes stay visible.
                Return_str_aux = vectorEntrada(2).ToString.PadLeft(2, "0") & "/" & vectorEntrada(1).ToString.PadLeft(2, "0") & "/" & vectorEntrada(0).ToString.PadLeft(4, "0") & "    " & vectorEntrada(3).ToString.PadLeft(2, "0") & ":" & vectorEntrada(4).ToString.PadLeft(2, "0") & ":" & vectorEntrada(5).ToString.PadLeft(2, "0")
            End Try

            Return Return_str_aux
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Little-endian read of 3 or 4 bytes, returned as text: bytes 01 02 03 00 give 1 + 2×256 +
    ''' 3×65536 = 197121. Any other count returns Nothing.
    ''' </summary>
    Public Function BytesToUint32(vectorIn() As Byte, posIni As Integer, numBytes As Integer) As String
        Try
            If numBytes = 4 Then
                Return (vectorIn(posIni + 3) * 65536L * 256L) + (vectorIn(posIni + 2) * 65536L) + (vectorIn(posIni + 1) * 256L) + vectorIn(posIni)
            ElseIf numBytes = 3 Then
                Return (vectorIn(posIni + 2) * 65536L) + (vectorIn(posIni + 1) * 256L) + vectorIn(posIni)
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns four bytes in machine order; on little-endian machines BytesToUint32 reads them back
    ''' unchanged.
    ''' </summary>
    Public Function Uint32ToBytes(ValorIn As UInt32) As Byte()
        Try
            Return BitConverter.GetBytes(ValorIn)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Records the opposite separator of the culture's decimal mark, so input typed with the other
    ''' mark can be detected and replaced.
    ''' </summary>
    Public Sub Detectar_Simbolo_Decimal()
        Try
            If mvarSimboloDecimalBueno = "." Then
                mvarSimboloDecimalMalo = ","
            Else
                mvarSimboloDecimalMalo = "."
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes each listed character from the text box. The caret is moved one place before its old
    ''' position, which suits a single character just typed and never goes below 0.
    ''' </summary>
    Public Sub ImpedirCaracteresRaros(ControlIn As Syncfusion.Windows.Forms.Tools.TextBoxExt)
        Try
            If InStr(ControlIn.Text, ":") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace(":", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
            If InStr(ControlIn.Text, "×") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("×", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
            If InStr(ControlIn.Text, "÷") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("÷", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
            If InStr(ControlIn.Text, "€") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("€", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
            If InStr(ControlIn.Text, "£") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("£", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
            If InStr(ControlIn.Text, "¿") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("¿", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
            If InStr(ControlIn.Text, "¡") > 0 Then
                Dim selectionIndex As Integer = ControlIn.SelectionStart - 1
                ControlIn.Text = ControlIn.Text.Replace("¡", "")
                ControlIn.SelectionStart = Math.Max(selectionIndex, 0)
                ControlIn.SelectionLength = 0
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared look of the date pickers and starts the value at the first day of the
    ''' current year.
    ''' </summary>
    Public Sub DarFormato_DateTimeEdit_General(dtpIn As SfDateTimeEdit)
        Try
            dtpIn.Value = New Date(Now.Year, 1, 1)
            dtpIn.DropDownSize = New System.Drawing.Size(230, 210)
            dtpIn.MonthCalendar.EnableAnimation = False
            dtpIn.MonthCalendar.NavigationButtonAlignment = Syncfusion.WinForms.Input.Enums.NavigationButtonAlignment.Outside
            dtpIn.MonthCalendar.HeaderHeight = 65
            dtpIn.MonthCalendar.FooterHeight = 25
            dtpIn.MonthCalendar.ShowToday = True
            dtpIn.MonthCalendar.Style.Cell.SelectedCellForeColor = COLOR_AZUL_TELSAREX
            dtpIn.MonthCalendar.Style.Cell.SelectedCellBorderColor = COLOR_AZUL_TELSAREX

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the first run of digits and dots: for "FW v1.23b", the leading non-digits are
    ''' skipped while nothing is collected, "1.23" is gathered, and "b" ends the scan. An input with
    ''' no digits gives "". FwIn is not modified despite ByRef.
    ''' </summary>
    Public Function RevisarFw_Numeric(ByRef FwIn As String) As String
        Try
            Dim CadenaSalida As String = ""

            For idx = 0 To FwIn.Length - 1
                If IsNumeric(FwIn.Substring(idx, 1)) Or FwIn.Substring(idx, 1) = "." Then
                    CadenaSalida += FwIn.Substring(idx, 1)
                Else
                    If CadenaSalida <> "" Then Exit For
                End If
            Next
            Return CadenaSalida

        Catch ex As Exception
            Return FwIn
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds both topics from the same text box, so they always share one prefix.
    ''' </summary>
    Public Sub MontarCadenasMQTT()
        MontarCadenaMQTT_Publish()
        MontarCadenaMQTT_Subscribe()

    End Sub

    Public Sub MontarCadenaMQTT_Publish()
        Try
            ' An empty text box clears the topic. Otherwise the suffix is appended and each "//"
            ' pair is collapsed once, so a prefix ending in "/" does not double the separator
            ' before a suffix that starts with "/".
            If frmMain.txtMqttTopic.Text <> "" Then
                mvarMQTT_Topic_Publish = frmMain.txtMqttTopic.Text + CTE_MQTT_PUBLISH
                mvarMQTT_Topic_Publish = mvarMQTT_Topic_Publish.Replace("//", "/")
            Else
                mvarMQTT_Topic_Publish = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub MontarCadenaMQTT_Subscribe()
        Try
            ' Same rule as the publish topic, with the subscribe suffix.
            If frmMain.txtMqttTopic.Text <> "" Then
                mvarMQTT_Topic_Subscribe = frmMain.txtMqttTopic.Text + CTE_MQTT_SUBSCRIBE
                mvarMQTT_Topic_Subscribe = mvarMQTT_Topic_Subscribe.Replace("//", "/")
            Else
                mvarMQTT_Topic_Subscribe = ""
            End If
        Catch ex As Exception

        End Try
    End Sub


End Module
