' Moves configuration and status data between the forms' controls, the device's byte frames and a
' plain text file. Read requests come from MontarGrupoTramas_LecturaDispositivo and
' MontarTrama_SolicitudGeneral. Each reply is decoded by one of the Rellenar_Controles_* parsers,
' which walk a byte offset through the data after the 11-byte header and pass settings through
' Verificar_Limites_Control, so out-of-range bytes are clamped or reset before they reach a
' control. Writes run the other way: MontarTramaEscrituraDispositivo_BASICA and _NOTA pack control
' values into blocks, Revision_Size_Trama checks each block's size, and
' MontarTrama_EscrituraDispositivo_General wraps each block in header, address and CRC. Files hold
' one "name}#{value" line per control, written by RecopilarDatosForm_FILE and read back by
' Rellenar_Controles, both driven by GetListaControles; lstCtrlGeneral, filled by
' CargarListaControlesGeneral, supplies the readable labels in range warnings.
Imports System.Text
Imports System.Runtime.InteropServices
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.Input
Imports Syncfusion.WinForms.ListView
Imports System.Globalization
Imports System.Reflection


Module ModControles

    Dim mvarLecturaCamposTellelioCorrectos As Boolean = True

    ''' <summary>
    ''' Maps a control name to a string array for every screen, merged by
    ''' CargarListaControlesGeneral. Verificar_Limites_Control and Verificar_Limites_Control_Fecha
    ''' use element 0 as the label in their warnings, and fall back to the bare control name when
    ''' the name is missing here.
    ''' </summary>
    Dim lstCtrlGeneral As New SortedList(Of String, String())

    ''' <summary>
    ''' Gives the button a 1-pixel border in one colour and a hover border in another. Any exception
    ''' from the style objects is swallowed, so a failure here does not interrupt the caller.
    ''' </summary>
    Public Sub DarFormato_BordeBotones(ByVal btnIn As Syncfusion.WinForms.Controls.SfButton)
        Try
            btnIn.Style.Border = New Pen(Color.FromArgb(255, 0, 74, 108), 1)
            btnIn.Style.HoverBorder = New Pen(Color.FromArgb(255, 236, 172, 0), 1)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub DarFormato_NumText(ByVal ctrlIn As Syncfusion.WinForms.Input.SfNumericTextBox, ByVal NumDecimales As Integer)

        Try
            Dim myNumberFormatInfo As NumberFormatInfo
            ' The NumberFormatInfo of the invariant culture is read-only, so it is cloned before
            ' it is changed. The clone has no group separator and a fixed number of decimals, so
            ' with NumDecimales = 2 the value 1234.5 is formatted as 1234.50, with a dot and no
            ' thousands mark.
            myNumberFormatInfo = CType(CultureInfo.InvariantCulture.NumberFormat.Clone(), NumberFormatInfo)
            myNumberFormatInfo.NumberGroupSeparator = ""
            myNumberFormatInfo.NumberDecimalDigits = NumDecimales
            ctrlIn.NumberFormatInfo = myNumberFormatInfo

            ctrlIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            ctrlIn.Style.BorderColor = COLOR_AZUL_TELSAREX_MEDIO
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends one line per control of the TipoIn list to TextoOut. TextoOut is ByRef, so the
    ''' caller passes the text built so far and gets it back extended. Several screen types can
    ''' therefore be collected into one file text by calling this once per type.
    ''' </summary>
    Public Sub RecopilarDatosForm_FILE(ByVal TipoIn As String, ByRef TextoOut As String)
        Try
            'Tomamos todos los controles del formulario para ir rellenando el fichero
            RecopiarDatosContenedorFILE(TipoIn, TextoOut)

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(538) & TipoIn, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Walks the sorted control list of TipoIn, finds each control anywhere under frmMain and
    ''' writes "Name}#{value" followed by a line break. Checkboxes and radio buttons give True or
    ''' False, combos give SelectedIndex, numeric controls give their value with a dot decimal, and
    ''' dates give ddmmyy or ddmm. A single Try covers the whole loop, so one control that cannot be
    ''' found ends the output at that point and shows message 539.
    ''' </summary>
    Private Sub RecopiarDatosContenedorFILE(ByVal TipoIn As String, ByRef TextoOut As String)
        Try
            'Tomamos todos los controles del Tab para ir rellenando el fichero
            Dim ctrlActual As Control
            Dim mensajeIntermedio As String = ""
            Dim lstCtrl As New SortedList(Of String, String())
            ' The new list from the line above is replaced by this one. SortedList keys come out
            ' in name order, so file lines follow the alphabetical order of the control names, not
            ' their position on screen.
            lstCtrl = GetListaControles(TipoIn)
            Dim nombreControl As String = ""
            For x = 0 To lstCtrl.Count - 1
                nombreControl = lstCtrl.Keys.Item(x)
                ' Find returns every match in the frmMain tree and the first one is used. When
                ' there is no match, the indexing throws into the outer catch.
                ctrlActual = frmMain.Controls.Find(nombreControl, True)(0)
                If Not ctrlActual.Name = "" Then
                    If TypeOf (ctrlActual) Is CheckBox Then
                        Dim ctrlTipado = DirectCast(ctrlActual, CheckBox)
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.Checked.ToString & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is TextBox Then
                        Dim ctrlTipado = DirectCast(ctrlActual, TextBox)
                        ' IIf evaluates both branches. Numeric text has its comma replaced by a
                        ' dot, so "3,5" is stored as "3.5"; non-numeric text is written as it is.
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & IIf(IsNumeric(ctrlTipado.Text), ctrlTipado.Text.ToString.Replace(",", "."), ctrlTipado.Text) & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is MaskedTextBox Then
                        Dim ctrlTipado = DirectCast(ctrlActual, MaskedTextBox)
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.Text.ToString & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is ComboBox Then
                        Dim ctrlTipado = DirectCast(ctrlActual, ComboBox)
                        ' The combo's index is stored, not its text, so the file depends on the
                        ' item order of the combo. -1 is written when nothing is selected.
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.SelectedIndex & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is RadioButton Then
                        Dim ctrlTipado = DirectCast(ctrlActual, RadioButton)
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.Checked.ToString & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is Windows.Forms.NumericUpDown Then
                        Dim ctrlTipado = DirectCast(ctrlActual, Windows.Forms.NumericUpDown)
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.Text.ToString.Replace(",", ".") & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is Syncfusion.Windows.Forms.Tools.TextBoxExt Then
                        Dim ctrlTipado = DirectCast(ctrlActual, Syncfusion.Windows.Forms.Tools.TextBoxExt)
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & IIf(IsNumeric(ctrlTipado.Text), ctrlTipado.Text.ToString.Replace(",", "."), ctrlTipado.Text) & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is Syncfusion.Windows.Forms.Tools.NumericUpDownExt Then
                        Dim ctrlTipado = DirectCast(ctrlActual, Syncfusion.Windows.Forms.Tools.NumericUpDownExt)
                        ' Value.ToString follows the current culture, so a comma decimal is turned
                        ' into a dot; this keeps the file the same on machines with different
                        ' regional settings.
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.Value.ToString.Replace(",", ".") & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is Syncfusion.WinForms.Input.SfNumericTextBox Then
                        Dim ctrlTipado = DirectCast(ctrlActual, Syncfusion.WinForms.Input.SfNumericTextBox)
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & ctrlTipado.Value.ToString.Replace(",", ".") & Constants.vbNewLine
                    ElseIf TypeOf (ctrlActual) Is Syncfusion.WinForms.ListView.SfComboBox Then
                        Dim ctrlTipado = DirectCast(ctrlActual, Syncfusion.WinForms.ListView.SfComboBox)
                        Dim indice As Integer = ctrlTipado.SelectedIndex
                        TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & indice & Constants.vbNewLine
                        ' Saving also resets the read-only editor colour to black, which clears
                        ' the red that Rellenar_Controles puts on changed values.
                        TryCast(ctrlTipado.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
                    ElseIf TypeOf (ctrlActual) Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                        Dim ctrlTipado = DirectCast(ctrlActual, Syncfusion.WinForms.Input.SfDateTimeEdit)
                        ' Custom-pattern dates keep a two-digit year counted from 2000: 5 March
                        ' 2024 gives day 5, month 3 and year 24, padded to "050324". Other
                        ' patterns store only day and month, "0503". Value.Value throws when the
                        ' control holds no date, and that ends the loop through the outer catch.
                        If ctrlTipado.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.Custom Then
                            Dim dia As String = ctrlTipado.Value.Value.Day
                            Dim mes As String = ctrlTipado.Value.Value.Month
                            Dim ano As String = ctrlTipado.Value.Value.Year - 2000
                            TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & dia.PadLeft(2, "0") & mes.PadLeft(2, "0") & ano.PadLeft(2, "0") & Constants.vbNewLine
                            ctrlTipado.Style.ForeColor = Color.Black
                        Else
                            Dim dia As String = ctrlTipado.Value.Value.Day
                            Dim mes As String = ctrlTipado.Value.Value.Month
                            TextoOut = TextoOut & ctrlTipado.Name.ToString & "}#{" & dia.PadLeft(2, "0") & mes.PadLeft(2, "0") & Constants.vbNewLine
                            ctrlTipado.Style.ForeColor = Color.Black
                        End If
                    End If
                    ' After a value is saved, its control's text goes back to black, and a
                    ' checkbox goes back to its blue colour constant, so colour marks of earlier
                    ' changes disappear.
                    ctrlActual.ForeColor = Color.Black
                    If TypeOf ctrlActual Is CheckBox Then
                        ctrlActual.ForeColor = COLOR_AZUL_TELSAREX
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(539) & TipoIn, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Checks a value that arrives as text against the control that will receive it and returns the
    ''' value to assign, warning the user when the value has to change. For an SfComboBox the value
    ''' must be a valid index into its DataSource, otherwise 0 is returned. For a NumericUpDown the
    ''' value is clamped to Minimum and Maximum, so Minimum 1, Maximum 60 and an incoming byte of
    ''' 200 give 60. Every other control type gives 0. Any exception shows message 445 with the
    ''' label and value and returns 0.
    ''' </summary>
    Public Function Verificar_Limites_Control(ByVal Valor As String, ByVal Ctrl As Control) As String
        Dim mensajeIntermedio As String = ""

        Try
            ' The label starts as the control name and is replaced by element 0 of its
            ' lstCtrlGeneral entry when that entry exists, followed by two line breaks before the
            ' message text.
            mensajeIntermedio = Ctrl.Name
            If lstCtrlGeneral.ContainsKey(Ctrl.Name) Then
                mensajeIntermedio = lstCtrlGeneral(Ctrl.Name)(0) & ": " & vbNewLine & vbNewLine
            End If

            ' The combo and numeric branches look the control up again by name under frmMain. A
            ' name that is not found there makes the indexing throw, and the catch then returns 0.
            If TypeOf (Ctrl) Is SfComboBox Then
                ''Verificamos que el valor que nos ha llegado (en string) esta en en el rango soportado por el control
                Dim ctrlCOMBO = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), SfComboBox)

                'Verificamos si el indice existe 
                If (CDbl(Valor) > -1 And Valor < ctrlCOMBO.DataSource.count) Then 'Existe el indice. 
                    ' Both sides of And are evaluated. With a 4-item DataSource the values 0 to 3
                    ' pass; 4 or 7 lead to the warning, which shows the item count, and to index
                    ' 0.
                    Verificar_Limites_Control = CInt(Valor)
                Else
                    MsgBoxOni(mensajeIntermedio & mvarCadenaTraduccion(681).Replace(".", " (" & ctrlCOMBO.DataSource.count & "). ") & ": " & Valor & " -> " & 0, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Verificar_Limites_Control = 0
                End If
            ElseIf TypeOf (Ctrl) Is NumericUpDown Then
                ''Verificamos que el valor que nos ha llegado (en string) esta en en el rango soportado por el control
                Dim ctrlNUD = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), NumericUpDown)
                ' Text that is not numeric cannot be clamped, so the lower usable bound, never
                ' below 0, is returned at once: Minimum -5 gives 0 and Minimum 3 gives 3.
                If IsNumeric(Valor) = False Then
                    MsgBoxOni(mensajeIntermedio & mvarCadenaTraduccion(779) & ": " & Valor & "  [" & ctrlNUD.Minimum & "," & ctrlNUD.Maximum & "]. " & vbNewLine & mvarCadenaTraduccion(780) & " " & Math.Max(0, ctrlNUD.Minimum), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                    Verificar_Limites_Control = Math.Max(0, ctrlNUD.Minimum)
                    Exit Function
                Else
                    ' An out-of-range value is replaced by the bound it crossed before the final
                    ' CorreccionDecimal. A reading of 0 for a control with Minimum 1 becomes 1,
                    ' with a warning that shows both bounds.
                    If CorreccionDecimal(Valor) < ctrlNUD.Minimum Then
                        MsgBoxOni(mensajeIntermedio & mvarCadenaTraduccion(779) & ": " & Valor & "  [" & ctrlNUD.Minimum & "," & ctrlNUD.Maximum & "]. " & vbNewLine & mvarCadenaTraduccion(780) & " " & ctrlNUD.Minimum, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Valor = ctrlNUD.Minimum
                    ElseIf CorreccionDecimal(Valor) > ctrlNUD.Maximum Or Double.IsNaN(Valor) Or Single.IsNaN(Valor) Then
                        MsgBoxOni(mensajeIntermedio & mvarCadenaTraduccion(779) & ": " & Valor & "  [" & ctrlNUD.Minimum & "," & ctrlNUD.Maximum & "]. " & vbNewLine & mvarCadenaTraduccion(780) & " " & ctrlNUD.Maximum, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
                        Valor = ctrlNUD.Maximum
                    End If
                End If

                ' Every accepted or clamped numeric value passes through CorreccionDecimal before
                ' it is returned as text.
                Valor = CorreccionDecimal(Valor)
                Verificar_Limites_Control = Valor
            Else
                Verificar_Limites_Control = 0
            End If

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(445) & vbNewLine & vbNewLine & "" & mensajeIntermedio.Replace(vbNewLine, "") & " = " & Valor & vbNewLine & vbNewLine & "  Error: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds the date for an SfDateTimeEdit from separate year, month and day texts. A Custom
    ''' pattern uses all three parts; other patterns keep day and month and take the current year. A
    ''' control of another type, or parts that form no valid date such as month 13, give 31 December
    ''' 2000, which callers receive as the fallback date.
    ''' </summary>
    Public Function Verificar_Limites_Control_Fecha(ByVal ValorYear As String, ByVal ValorMonth As String, ByVal ValorDay As String, ByVal Ctrl As Control) As Date
        Dim mensajeIntermedio As String = ""

        Try
            mensajeIntermedio = Ctrl.Name
            If lstCtrlGeneral.ContainsKey(Ctrl.Name) Then
                mensajeIntermedio = lstCtrlGeneral(Ctrl.Name)(0) & ": " & vbNewLine & vbNewLine
            End If

            If TypeOf (Ctrl) Is SfDateTimeEdit Then
                ''Verificamos que el valor que nos ha llegado (en string) esta en en el rango soportado por el control
                Dim ctrlFecha = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), SfDateTimeEdit)

                If ctrlFecha.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.Custom Then
                    Return New Date(CInt(ValorYear), CInt(ValorMonth), CInt(ValorDay))
                Else
                    Return New Date(Now.Year, CInt(ValorMonth), CInt(ValorDay))
                End If
            Else
                Return New Date(2000, 12, 31)
            End If

        Catch ex As Exception
            ' An invalid date is reported only when none of the three parts is 0 or 255. Blank
            ' readings such as month 0 therefore fall back to the default without a message, while
            ' month 13 shows the warning.
            If Not CDbl(ValorYear) = 0 And Not CDbl(ValorYear) = 255 And Not CDbl(ValorMonth) = 0 And Not CDbl(ValorMonth) = 255 And Not CDbl(ValorDay) = 0 And Not CDbl(ValorDay) = 255 Then
                MsgBoxOni(mensajeIntermedio & mvarCadenaTraduccion(445) & vbNewLine & vbNewLine & "Error: " & ex.Message & " (" & Ctrl.Name & ")", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If
            Return New Date(2000, 12, 31)
        End Try
    End Function

    ''' <summary>
    ''' Decodes a configuration reply. The 24-bit start address in bytes 7 to 9 tells which memory
    ''' block the data belongs to. The data between the 11-byte header and the 2-byte CRC is copied
    ''' out and parsed from index 0. Each known address fills its own controls; an unknown address
    ''' changes nothing and the function still returns True.
    ''' </summary>
    Public Function Rellenar_Controles_CONFIGURACION(ByVal TramaIn As Byte()) As Boolean
        Dim posicion As Integer
        ' As in the other parsers, a failure shows the position reached and resumes after it.
        On Error GoTo _Err

        ''NOTA: En la primera version se pensó que la trama se componìa de dos subtramas uno de 60 y otra de 60. Posteriormente se unificaron, y se dejó posiciòn de resreva. 
        Dim mvarPosicionIniTrama As Integer = (TramaIn(7) * 65536) + (TramaIn(8) * 256) + TramaIn(9)
        ' The data length is the frame length minus 13 header and CRC bytes, so a 100-byte frame
        ' carries 87 data bytes starting at frame index 11.
        Dim datos(TramaIn.Length - 13 - 1) As Byte
        Array.Copy(TramaIn, 11, datos, 0, datos.Length)


        ''En la comunicaciòn a veces viene el valor 255 por diferentes causas. 
        ''Para evitar pasarle el valor 255 a los controles correspondientes, realizamos la media de los datos. 
        ''Si la media es 255, no actualizamos los controles. 
        Dim dblTotal As Double = 0
        Dim intTotalDatos As Integer = 0
        ' The average reaches 255 only when every byte is 255. A single 0 among 87 bytes lowers it
        ' to about 252.1. With no data bytes the division gives NaN, which never equals 255.
        For x = 0 To datos.Length - 1
            dblTotal = dblTotal + datos(x)
            intTotalDatos += 1
        Next
        dblTotal = dblTotal / intTotalDatos

        Select Case mvarPosicionIniTrama
            Case DIRECCION_MEMORIA_NOMBRE_BALIZA
                ' Only the basic block applies the all-255 test. When it applies, the user is told
                ' and False is returned before any control changes.
                If dblTotal = 255 Then
                    MsgBoxOni(mvarCadenaTraduccion(541), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                    Return False
                Else
                    ' The offsets follow the 87-byte layout that
                    ' MontarTramaEscrituraDispositivo_BASICA writes: name 0–14,
                    ' txtComBluetoothPass 15–16, five single bytes 17–21, then the floats and
                    ' two-byte fields, ending with the 16-byte password at 71–86.
                    posicion = -1
                    posicion += 1
                    ' BytesToString reads text fields at fixed widths: name 15 bytes, serial 8,
                    ' part number 20 and password 16.
                    fConfiguracion.txtInfoNombre.Text = BytesToString(datos, posicion, 15)
                    posicion += 15

                    ' The two bytes are combined with the high byte first: 18 and 52 give 18 × 256
                    ' + 52 = 4660.
                    fConfiguracion.txtComBluetoothPass.Text = CStr(CLng(datos(posicion) * 256) + (datos(posicion + 1)))
                    posicion += 2
                    ' Every one-byte setting goes through Verificar_Limites_Control, so a byte
                    ' outside the control's range is clamped with a warning instead of making the
                    ' Value assignment throw.
                    fConfiguracion.nudProTimeoutEfemerides.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudProTimeoutEfemerides)
                    posicion += 1
                    fConfiguracion.nudProMinutosSleepGps.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudProMinutosSleepGps)
                    posicion += 1
                    fConfiguracion.nudProMinutosWakeUpGps.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudProMinutosWakeUpGps)
                    posicion += 1
                    fConfiguracion.nudProMinSatelitesSincroGps.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudProMinSatelitesSincroGps)
                    posicion += 1
                    ' The quality byte holds tenths: 35 becomes 3.5. This is the inverse of the ×
                    ' 10 applied when writing.
                    fConfiguracion.nudProCalidadMinGps.Value = Verificar_Limites_Control(datos(posicion) / 10, fConfiguracion.nudProCalidadMinGps)
                    posicion += 1
                    ' Each float takes four bytes and is decoded by BytesToFloat; the position
                    ' then moves on by 4.
                    fConfiguracion.nudProAlarmaBateriaOFF.Value = Verificar_Limites_Control(BytesToFloat(datos, posicion, 4), fConfiguracion.nudProAlarmaBateriaOFF)

                    posicion += 4
                    fConfiguracion.nudProAlarmaBateriaON.Value = Verificar_Limites_Control(BytesToFloat(datos, posicion, 4), fConfiguracion.nudProAlarmaBateriaON)

                    posicion += 4
                    ' The two-byte value is turned into text before the range check, because
                    ' Verificar_Limites_Control takes a string.
                    fConfiguracion.nudProAlPanelSolar.Value = Verificar_Limites_Control(CStr(CLng(datos(posicion) * 256) + (datos(posicion + 1))), fConfiguracion.nudProAlPanelSolar)
                    posicion += 2
                    fConfiguracion.nudProPanelSolarActivado.Value = Verificar_Limites_Control(BytesToFloat(datos, posicion, 4), fConfiguracion.nudProPanelSolarActivado)
                    posicion += 4
                    fConfiguracion.nudProPanelSolarDesactivado.Value = Verificar_Limites_Control(BytesToFloat(datos, posicion, 4), fConfiguracion.nudProPanelSolarDesactivado)
                    posicion += 4
                    fConfiguracion.nudFotoOffsetSeguridad.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudFotoOffsetSeguridad)
                    posicion += 1

                    fConfiguracion.txtProNsBaliza.Text = BytesToString(datos, posicion, 8) '8
                    posicion += 8
                    fConfiguracion.txtProPartNumber.Text = BytesToString(datos, posicion, 20) '20
                    posicion += 20
                    fConfiguracion.nudGsmNumEstacion.Value = Verificar_Limites_Control(CStr(CLng(datos(posicion) * 256) + (datos(posicion + 1))), fConfiguracion.nudGsmNumEstacion)
                    posicion += 2
                    fConfiguracion.txtGsmPass.Text = BytesToString(datos, posicion, 16) '16 
                End If

            ' Time-zone block. Byte 0 holds the hour offset plus 12 and byte 1 holds the minutes,
            ' so bytes 7 and 0 give HorasGMT -5 and the text "(UTC -05:00)", while 12 and 30 give
            ' "(UTC +00:30)".
            Case DIRECCION_MEMORIA_GPS_DESVIO_HORARIO_HORAS ' => 60 + 119
                posicion = -1
                posicion += 1
                Dim HorasGMT As Integer = datos(posicion) - 12
                Dim MinutosGMT As Integer = (datos(posicion + 1))

                ' For a negative offset the minus sign is removed before padding and written by
                ' the literal, so -5 becomes "-05" and not "0-5".
                If HorasGMT < 0 Then
                    fConfiguracion.cmbGpsZonasHorarias.Text = "(UTC -" & HorasGMT.ToString.Replace("-", "").PadLeft(2, "0") & ":" & MinutosGMT.ToString.PadLeft(2, "0") & ")"
                Else
                    fConfiguracion.cmbGpsZonasHorarias.Text = "(UTC +" & HorasGMT.ToString.PadLeft(2, "0") & ":" & MinutosGMT.ToString.PadLeft(2, "0") & ")"
                End If
                posicion += 2
                fConfiguracion.nudGpsHorarioVeranoMesIni.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudGpsHorarioVeranoMesIni) '3
                posicion += 1
                fConfiguracion.nudGpsHorarioVeranoMesFin.Value = Verificar_Limites_Control(datos(posicion), fConfiguracion.nudGpsHorarioVeranoMesFin) '4

            ' Select Case uses the first Case that matches. When the data is shorter than
            ' LONGITUD_MAX_NOTA, this expression equals the note address and catches the reply.
            ' Otherwise it is -1, which an address built from non-negative bytes can never equal,
            ' so the reply reaches the later Case.
            Case If(datos.Length < LONGITUD_MAX_NOTA, DIRECCION_MEMORIA_NOTA, -1)
                ' Only the five-byte check of the full read: the whole note goes to the second Case DIRECCION_MEMORIA_NOTA.
                ' Five 255 bytes at the start are the "no note" marker written by
                ' MontarTramaEscrituraDispositivo_NOTA. Any other content counts as a note. Either
                ' way the note is flagged as read.
                posicion = 0

                If datos(posicion + 0) = 255 And datos(posicion + 1) = 255 And datos(posicion + 2) = 255 And datos(posicion + 3) = 255 And datos(posicion + 4) = 255 Then
                    fConfiguracion.mvarExisteNota = False
                Else
                    fConfiguracion.mvarExisteNota = True
                End If
                fConfiguracion.mvarConfiguracionNotaLeida = True

            ' Serial block. Bytes 0 to 2 form a 24-bit number, and bytes 3 and 4 are added after "
            ' - " and "/", so 0, 1, 2, 7, 22 show "258 - 7/22".
            Case DIRECCION_MEMORIA_NS_DESTELLADOR_PERMANENTE
                posicion = -1
                posicion += 1
                fConfiguracion.lblInfoNsDestellador.Text = datos(posicion) * 65536 + datos(posicion + 1) * 256 + datos(posicion + 2) & " - "
                posicion += 3
                fConfiguracion.lblInfoNsDestellador.Text = fConfiguracion.lblInfoNsDestellador.Text & datos(posicion) & "/"
                posicion += 1
                fConfiguracion.lblInfoNsDestellador.Text = fConfiguracion.lblInfoNsDestellador.Text & datos(posicion)


            ' The full note text is shown only when the five-byte no-note marker is absent;
            ' otherwise the box is cleared. In both cases the note counts as read.
            Case DIRECCION_MEMORIA_NOTA
                If datos(0) = 255 And datos(1) = 255 And datos(2) = 255 And datos(3) = 255 And datos(4) = 255 Then
                    fConfiguracion.mvarExisteNota = False
                    fConfiguracion.txtConfNota.Text = ""
                Else
                    fConfiguracion.mvarExisteNota = True
                    posicion = 0
                    fConfiguracion.txtConfNota.Text = BytesToString(datos, posicion, LONGITUD_MAX_NOTA)
                End If
                fConfiguracion.mvarConfiguracionNotaLeida = True

            ' The battery type is one byte, stored in the shared mvarTipoBateriaHw.
            Case DIRECCION_MEMORIA_PERMANENTE_TIPO_BATERIA
                mvarTipoBateriaHw = datos(0)

        End Select
        Return True
' Return True above keeps a normal run from reaching this label.
_Err:
        MsgBoxOni(mvarCadenaTraduccion(543) & posicion, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function
    ''' <summary>
    ''' Decodes the status reply from the whole frame, starting after the 11-byte header. In order:
    ''' UTC and local date-time, sunrise and sunset texts, the summer-time flag, satellites, GPS
    ''' quality, latitude and longitude, firmware and hardware versions, ten alarm flags and the
    ''' live measurements. Unused bytes are stepped over with bare increments that keep the later
    ''' offsets aligned, so removing one shifts every field after it.
    ''' </summary>
    Public Function Rellenar_Controles_ESTADO_PARTE_1(ByVal datos() As Byte) As Boolean
        Dim posicion As Integer = 11 'Comenzamos en la posicion 11 de la trama para saltar la cabecera comun a todas las tramas. 

        On Error GoTo _Err

        fConfiguracion.txtGpsFechaHoraUTC.Text = BytesToFechaStr(datos, posicion, 6)
        posicion += 6
        fConfiguracion.txtGpsFechaHoraLocal.Text = BytesToFechaStr(datos, posicion, 6)
        posicion += 6
        fConfiguracion.txtGpsOrtoLocal.Text = BytesToString(datos, posicion, 5)
        posicion += 5
        fConfiguracion.txtGpsOcasoLocal.Text = BytesToString(datos, posicion, 5)
        posicion += 5
        ' A byte equal to 1 shows translation 304; any other value shows translation 273.
        fConfiguracion.lblGpsActualmenteEsHorarioVerano.Text = IIf(datos(posicion) = 1, mvarCadenaTraduccion(304), mvarCadenaTraduccion(273))
        posicion += 1
        fConfiguracion.txtGpsSatelitesEnUso.Text = datos(posicion)
        posicion += 1
        ' Quality is stored in tenths: 35 shows as 3.5.
        fConfiguracion.txtGpsCalidadGPS.Text = datos(posicion) / 10
        Dim LatRemotoGrados_Minutos_CientaMilesimas_NS(2) As String
        LatRemotoGrados_Minutos_CientaMilesimas_NS = {0, 0, 0}
        posicion += 1
        ' Each coordinate takes five bytes, latitude at 36–40 and longitude at 41–45. The first
        ' three strings returned by the helper are joined with "º" and spaces.
        LatRemotoGrados_Minutos_CientaMilesimas_NS = BytesToCoordenadasGeograficas("Lat", datos, posicion, 5)
        fConfiguracion.txtGpsLatReal.Text = LatRemotoGrados_Minutos_CientaMilesimas_NS(0) & "º " & LatRemotoGrados_Minutos_CientaMilesimas_NS(1) & " " & LatRemotoGrados_Minutos_CientaMilesimas_NS(2)
        posicion += 5
        Dim LonRemotoGrados_Minutos_CientaMilesimas_EW(2) As String
        LonRemotoGrados_Minutos_CientaMilesimas_EW = {0, 0, 0}
        LonRemotoGrados_Minutos_CientaMilesimas_EW = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), datos, posicion, 5)
        fConfiguracion.txtGpsLonReal.Text = LonRemotoGrados_Minutos_CientaMilesimas_EW(0) & "º " & LonRemotoGrados_Minutos_CientaMilesimas_EW(1) & " " & LonRemotoGrados_Minutos_CientaMilesimas_EW(2)
        posicion += 5

        ' Bytes 46 to 52 are not shown. These increments only keep the later offsets aligned.
        posicion += 2

        posicion += 1

        posicion += 1

        posicion += 1

        posicion += 2

        ' Firmware text is at 53–58 and hardware text at 59–64. The firmware checks further down
        ' read this label.
        fConfiguracion.lblInfoVersionFirmware.Text = BytesToString(datos, posicion, 6)
        posicion += 6

        fConfiguracion.lblInfoVersionHardware.Text = BytesToString(datos, posicion, 6)
        posicion += 6


        ' Bytes 65 to 67 are skipped, so the first alarm flag is read at 68 and the ten flags
        ' cover 68–77.
        posicion += 1
        posicion += 1

        Dim RelesActivados As String = ""
        posicion += 1
        ' A flag counts as on only when it is exactly 1, and then it adds one "- text" line that
        ' ends in a line break. Any other value, 255 included, counts as off.
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(227) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(228) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(232) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(231) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(229) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(233) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(230) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(572) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(573) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(574) & vbNewLine


        ' Each active flag ends with a line break, so Split gives one more piece than there are
        ' flags. Two flags give three pieces and a count of 2; no flags give one empty piece, a
        ' count of 0, the "none" text and the green colour.
        Dim Alarmas As String() = Split(RelesActivados, (vbNewLine))
        Dim mensajeIntermedio As String = ""
        If Not Alarmas.Count - 1 = 0 Then
            mensajeIntermedio = mvarCadenaTraduccion(318) & ": " & (Alarmas.Count - 1) & vbNewLine & RelesActivados
            fTelemandos.txtTelemandosAlarmas.ForeColor = Color.Red
        Else
            mensajeIntermedio = mvarCadenaTraduccion(318) & ": " & mvarCadenaTraduccion(273)
            fTelemandos.txtTelemandosAlarmas.ForeColor = COLOR_TELSAREX_VERDE
        End If
        fTelemandos.txtTelemandosAlarmas.Text = mensajeIntermedio

        ' Measurements start at 78: battery float 78–81, LED current as an unsigned 32-bit integer
        ' 82–85, panel current 86–89, temperature 90–93, LED current float 94–97, lux 98–101 and
        ' the PWM byte at 102.
        posicion += 1

        ' FormatNumber with 2 decimals, a leading digit and no grouping turns 12.3 into 12.30 in
        ' the current culture.
        fTelemandos.txtTestTensionBateria.Text = FormatNumber(BytesToFloat(datos, posicion, 4), 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        ' The unsigned integer is first placed in the box as text and then reformatted from that
        ' text with two decimals.
        fTelemandos.txtTestCorrienteActualLeds.Text = BytesToUint32(datos, posicion, 4)
        fTelemandos.txtTestCorrienteActualLeds.Text = FormatNumber(fTelemandos.txtTestCorrienteActualLeds.Text, 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        fTelemandos.txtTestCorrientePanelSolar.Text = BytesToFloat(datos, posicion, 4)
        fTelemandos.txtTestCorrientePanelSolar.Text = FormatNumber(fTelemandos.txtTestCorrientePanelSolar.Text, 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        fTelemandos.txtTestTemperatura.Text = BytesToFloat(datos, posicion, 4)
        posicion += 4

        fTelemandos.txtTestCorrienteLeds.Text = FormatNumber(BytesToFloat(datos, posicion, 4), 0, TriState.True, TriState.False, TriState.False)
        posicion += 4
        Dim mvarLuxLeida As Double = BytesToFloat(datos, posicion, 4)
        ' Readings of 7999 lux or more are shown as "8000+" instead of a number.
        If mvarLuxLeida >= 7999 Then
            fTelemandos.txtTestFotocelulaLux.Text = "8000+"
        Else
            fTelemandos.txtTestFotocelulaLux.Text = FormatNumber(mvarLuxLeida, 0, TriState.True, TriState.False, TriState.False)
        End If
        posicion += 4

        fTelemandos.txtPWMAplicadoLeds.Text = datos(posicion)  'Controlada desde fuera

        Return True

_Err:
        MsgBoxOni(mvarCadenaTraduccion(545) & posicion, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    ''' <summary>
    ''' Reads the second status area from index 19. There are three five-byte groups, and each one
    ''' is reported when all five bytes are 255, which means a sum of 5 × 255 = 1275. The
    ''' accumulated-charge float follows at 35–38. At the end, boxes whose text is NaN, including
    ''' those filled earlier by Rellenar_Controles_ESTADO_PARTE_1, are set to "-".
    ''' </summary>
    Public Function Rellenar_Controles_ESTADO_PARTE_2(ByVal datos() As Byte) As Boolean

        Dim posicion As Integer = 11 - 1
        ''En la primera version se pensò que la trama contaba con 2 partes, 
        ''Posteriormente se unificaron pero se dejò la diferenciaciòn de parte1 y parte2 pero tomando un valor de inicio de la 2

        On Error GoTo _Err

        posicion += 8


        Dim AlarmasAlimentacion As String = ""
        posicion += 1
        ' CInt on the first byte makes the sum an Integer. In Visual Basic, Byte + Byte gives a
        ' Byte, so adding five raw bytes would overflow once the total passed 255.
        Dim SumaDatos As Integer = CInt(datos(posicion)) + datos(posicion + 1) + datos(posicion + 2) + datos(posicion + 3) + datos(posicion + 4)
        If SumaDatos = 1275 Then AlarmasAlimentacion = AlarmasAlimentacion & " - " & mvarCadenaTraduccion(363) & vbNewLine
        posicion += 5
        SumaDatos = CInt(datos(posicion)) + datos(posicion + 1) + datos(posicion + 2) + datos(posicion + 3) + datos(posicion + 4)
        If SumaDatos = 1275 Then AlarmasAlimentacion = AlarmasAlimentacion & " - " & mvarCadenaTraduccion(364) & vbNewLine
        posicion += 5
        SumaDatos = CInt(datos(posicion)) + datos(posicion + 1) + datos(posicion + 2) + datos(posicion + 3) + datos(posicion + 4)
        If SumaDatos = 1275 Then AlarmasAlimentacion = AlarmasAlimentacion & " - " & mvarCadenaTraduccion(365) & vbNewLine
        ' The three power alarms are shown together in one message box, and only when at least one
        ' group was all 255.
        If Not AlarmasAlimentacion = "" Then
            AlarmasAlimentacion = mvarCadenaTraduccion(366) & ": " & vbNewLine & AlarmasAlimentacion
            MsgBoxOni(AlarmasAlimentacion, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        End If

        posicion += 5

        ' After the third group the offset moves to 35, skipping 34, for the accumulated-charge
        ' float shown with two decimals.
        posicion += 1
        fTelemandos.txtTestCorrienteAcumuladaAh.Text = FormatNumber(BytesToFloat(datos, posicion, 4), 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        posicion += 1


        posicion += 1
        ' A box whose text converts to NaN shows "-" instead. Text that cannot be converted goes
        ' to _Err, whose Resume Next continues with the next check.
        If Double.IsNaN(fTelemandos.txtTestTensionBateria.Text) Then fTelemandos.txtTestTensionBateria.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteActualLeds.Text) Then fTelemandos.txtTestCorrienteActualLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrientePanelSolar.Text) Then fTelemandos.txtTestCorrientePanelSolar.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestTemperatura.Text) Then fTelemandos.txtTestTemperatura.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteLeds.Text) Then fTelemandos.txtTestCorrienteLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestFotocelulaLux.Text) Then fTelemandos.txtTestFotocelulaLux.Text = "-"
        If Double.IsNaN(fTelemandos.txtPWMAplicadoLeds.Text) Then fTelemandos.txtPWMAplicadoLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteAcumuladaAh.Text) Then fTelemandos.txtTestCorrienteAcumuladaAh.Text = "-"

        Return True
_Err:
        MsgBoxOni(mvarCadenaTraduccion(545) & posicion, MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function
    ''' <summary>
    ''' Reads only the two five-byte coordinates, at 11–15 and 16–20, into the same latitude and
    ''' longitude boxes that Rellenar_Controles_ESTADO_PARTE_1 fills. The function has no declared
    ''' return type and returns True.
    ''' </summary>
    Public Function Rellenar_Controles_GPS(ByVal datos() As Byte)

        Dim posicion As Integer = 11

        On Error GoTo _Err


        Dim LatTeoGrados_Minutos_CientaMilesimas_NS(2) As String
        LatTeoGrados_Minutos_CientaMilesimas_NS = {0, 0, 0}



        LatTeoGrados_Minutos_CientaMilesimas_NS = BytesToCoordenadasGeograficas("Lat", datos, posicion, 5)
        fConfiguracion.txtGpsLatReal.Text = LatTeoGrados_Minutos_CientaMilesimas_NS(0) & "º " & LatTeoGrados_Minutos_CientaMilesimas_NS(1) & " " & LatTeoGrados_Minutos_CientaMilesimas_NS(2)
        posicion += 5
        Dim LonTeoGrados_Minutos_CientaMilesimas_EW(2) As String
        LonTeoGrados_Minutos_CientaMilesimas_EW = {0, 0, 0}

        LonTeoGrados_Minutos_CientaMilesimas_EW = BytesToCoordenadasGeograficas(mvarCadenaTraduccion(362), datos, posicion, 5)
        fConfiguracion.txtGpsLonReal.Text = LonTeoGrados_Minutos_CientaMilesimas_EW(0) & "º " & LonTeoGrados_Minutos_CientaMilesimas_EW(1) & " " & LonTeoGrados_Minutos_CientaMilesimas_EW(2)
        posicion += 5
        posicion += 2


        Return True
_Err:
        MsgBoxOni(mvarCadenaTraduccion(548) & posicion, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function
    ''' <summary>
    ''' Decodes the test reply. Its alarm flags start at 11, not at 68, and are followed by battery
    ''' 21–24, LED current integer 25–28, panel current 29–32, temperature 33–36, LED current float
    ''' 37–40, lux 41–44, PWM 45 and accumulated charge 46–49. The same flag counting and "8000+"
    ''' rule as in the status parser apply.
    ''' </summary>
    Public Function Rellenar_Controles_TEST(ByVal datos() As Byte)
        Dim posicion As Integer = 11
        On Error GoTo _Err


        Dim RelesActivados As String = ""
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(227) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(228) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(232) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(231) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(229) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(233) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(230) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(572) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(573) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(574) & vbNewLine

        Dim Alarmas As String() = Split(RelesActivados, (vbNewLine))
        Dim mensajeIntermedio As String = ""
        If Not Alarmas.Count - 1 = 0 Then
            mensajeIntermedio = mvarCadenaTraduccion(318) & ": " & (Alarmas.Count - 1) & vbNewLine & RelesActivados
            fTelemandos.txtTelemandosAlarmas.ForeColor = Color.Red
        Else
            mensajeIntermedio = mvarCadenaTraduccion(318) & ": " & mvarCadenaTraduccion(273)
            fTelemandos.txtTelemandosAlarmas.ForeColor = COLOR_TELSAREX_VERDE
        End If
        fTelemandos.txtTelemandosAlarmas.Text = mensajeIntermedio

        posicion += 1

        fTelemandos.txtTestTensionBateria.Text = FormatNumber(BytesToFloat(datos, posicion, 4), 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        fTelemandos.txtTestCorrienteActualLeds.Text = BytesToUint32(datos, posicion, 4)
        fTelemandos.txtTestCorrienteActualLeds.Text = FormatNumber(fTelemandos.txtTestCorrienteActualLeds.Text, 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        fTelemandos.txtTestCorrientePanelSolar.Text = BytesToFloat(datos, posicion, 4)
        fTelemandos.txtTestCorrientePanelSolar.Text = FormatNumber(fTelemandos.txtTestCorrientePanelSolar.Text, 2, TriState.True, TriState.False, TriState.False)
        posicion += 4

        fTelemandos.txtTestTemperatura.Text = BytesToFloat(datos, posicion, 4)
        posicion += 4

        fTelemandos.txtTestCorrienteLeds.Text = FormatNumber(BytesToFloat(datos, posicion, 4), 0, TriState.True, TriState.False, TriState.False)
        posicion += 4

        Dim mvarLuxLeida As Double = BytesToFloat(datos, posicion, 4)
        If mvarLuxLeida >= 7999 Then
            fTelemandos.txtTestFotocelulaLux.Text = "8000+"
        Else
            fTelemandos.txtTestFotocelulaLux.Text = FormatNumber(mvarLuxLeida, 0, TriState.True, TriState.False, TriState.False)
        End If
        posicion += 4

        fTelemandos.txtPWMAplicadoLeds.Text = datos(posicion)  'Controlada desde fuera
        posicion += 1

        ' Unlike the status reply, the test reply carries the accumulated charge itself, right
        ' after the PWM byte.
        fTelemandos.txtTestCorrienteAcumuladaAh.Text = FormatNumber(BytesToFloat(datos, posicion, 4), 2, TriState.True, TriState.False, TriState.False)

        ' The same dash rule for NaN values as in Rellenar_Controles_ESTADO_PARTE_2.
        If Double.IsNaN(fTelemandos.txtTestTensionBateria.Text) Then fTelemandos.txtTestTensionBateria.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteActualLeds.Text) Then fTelemandos.txtTestCorrienteActualLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrientePanelSolar.Text) Then fTelemandos.txtTestCorrientePanelSolar.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestTemperatura.Text) Then fTelemandos.txtTestTemperatura.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteLeds.Text) Then fTelemandos.txtTestCorrienteLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestFotocelulaLux.Text) Then fTelemandos.txtTestFotocelulaLux.Text = "-"
        If Double.IsNaN(fTelemandos.txtPWMAplicadoLeds.Text) Then fTelemandos.txtPWMAplicadoLeds.Text = "-"
        If Double.IsNaN(fTelemandos.txtTestCorrienteAcumuladaAh.Text) Then fTelemandos.txtTestCorrienteAcumuladaAh.Text = "-"

        fTelemandos.btnTestLecturaParametros.Focus()

        Return True
_Err:
        MsgBoxOni(mvarCadenaTraduccion(549) & posicion, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    ''' <summary>
    ''' Only the ten alarm flags from index 11, with the same text and colour rule: red when any
    ''' flag is 1, COLOR_TELSAREX_VERDE otherwise.
    ''' </summary>
    Public Function Rellenar_Controles_ALARMAS(ByVal datos() As Byte)
        Dim posicion As Integer = 11
        On Error GoTo _Err


        Dim RelesActivados As String = ""
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(227) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(228) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(232) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(231) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(229) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(233) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(230) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(572) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(573) & vbNewLine

        posicion += 1
        If datos(posicion) = 1 Then RelesActivados = RelesActivados & "- " & mvarCadenaTraduccion(574) & vbNewLine

        Dim Alarmas As String() = Split(RelesActivados, (vbNewLine))
        Dim mensajeIntermedio As String = ""
        If Not Alarmas.Count - 1 = 0 Then
            mensajeIntermedio = mvarCadenaTraduccion(318) & ": " & (Alarmas.Count - 1) & vbNewLine & RelesActivados
            fTelemandos.txtTelemandosAlarmas.ForeColor = Color.Red
        Else
            mensajeIntermedio = mvarCadenaTraduccion(318) & ": " & mvarCadenaTraduccion(273)
            fTelemandos.txtTelemandosAlarmas.ForeColor = COLOR_TELSAREX_VERDE
        End If
        fTelemandos.txtTelemandosAlarmas.Text = mensajeIntermedio

        Return True
' Shows message 551 with the offset reached, then resumes after the failing statement.
_Err:
        MsgBoxOni(mvarCadenaTraduccion(551) & posicion, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        Resume Next
    End Function

    ''' <summary>
    ''' Decodes the radio configuration reply when its address is DIRECCION_MEMORIA_RADIO_PIN; any
    ''' other address changes nothing. From index 11: PIN high and low byte, power as a combo index,
    ''' network id, status update frequency and reset time. This is the order in which
    ''' MontarTramaEscrituraDispositivo_BASICA writes the six radio bytes. The function declares no
    ''' return type and returns False only for a missing frame.
    ''' </summary>
    Public Function Rellenar_Controles_CONF_RADIO(ByVal datos() As Byte)
        Try
            If IsNothing(datos) Then Return False
            Dim mvarPosicionIniTrama As Integer = (datos(7) * 65536) + (datos(8) * 256) + datos(9)

            Dim Posicion As Integer = 10

            Select Case mvarPosicionIniTrama

                Case DIRECCION_MEMORIA_RADIO_PIN
                    Posicion += 1
                    ' CInt on the second byte keeps the sum an Integer: 3 and 232 give 3 × 256 +
                    ' 232 = 1000.
                    fRadio.txtRadioPIN.Text = datos(Posicion) * 256 + CInt(datos(Posicion + 1))
                    Posicion += 2
                    fRadio.cmbRadioPotencia.SelectedIndex = Verificar_Limites_Control(datos(Posicion), fRadio.cmbRadioPotencia)
                    Posicion += 1
                    fRadio.nudRadioIdRed.Value = Verificar_Limites_Control(datos(Posicion), fRadio.nudRadioIdRed)
                    Posicion += 1
                    fRadio.nudRadioFrecuenciaActualizacionEstado.Value = Verificar_Limites_Control(datos(Posicion), fRadio.nudRadioFrecuenciaActualizacionEstado)
                    Posicion += 1
                    fRadio.nudRadioTiempoReset.Value = Verificar_Limites_Control(datos(Posicion), fRadio.nudRadioTiempoReset)

            End Select

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(711), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Builds the radio info text. The 20-byte model is at 11–30 and the 16-byte serial at 31–46;
    ''' when the frame is long enough, the station number follows at 47–48 and a state byte at 49.
    ''' The optional part has its own Try, so a short or malformed tail still leaves model and
    ''' serial on screen.
    ''' </summary>
    Public Function Rellenar_Controles_INFO_RADIO(ByVal datos() As Byte)
        Dim posicion As Integer = 11
        Try

            Dim Estado As Integer = 0
            Dim mvarModeloCaudalimetro As String = BytesToString(datos, posicion, 20)

            posicion += 20
            Dim mvarNumSerieCaudalimetro As String = BytesToString(datos, posicion, 16)
            ' The first line reuses the caption of fConfiguracion.Label11 followed by ": RADIO".
            fTelemandos.txtTeleInfo.Text = fConfiguracion.Label11.Text & ": RADIO" & vbNewLine & mvarCadenaTraduccion(603) & ": " & mvarModeloCaudalimetro & vbNewLine & "SN: " & mvarNumSerieCaudalimetro & vbNewLine

            Try
                posicion += 16
                ' With posicion at 47, the test needs index 49 to exist, which holds for frames of
                ' 50 bytes or more.
                If (posicion + 2 < datos.Length) Then
                    Dim mvarNumEstacionCaudalimetro As Integer = CInt(datos(posicion) * 256) + CInt(datos(posicion + 1))
                    posicion += 2
                    Estado = datos(posicion)
                    fTelemandos.txtTeleInfo.Text = fTelemandos.txtTeleInfo.Text & mvarCadenaTraduccion(797) & ": " & mvarNumEstacionCaudalimetro & vbNewLine
                    ' Only the state values 0 and 1 are shown, as translation 273 or 304; any
                    ' other value adds no state line.
                    If (Estado = 0 Or Estado = 1) Then
                        Dim mvarEstado As String = IIf(Estado = 1, mvarCadenaTraduccion(304), mvarCadenaTraduccion(273))
                        fTelemandos.txtTeleInfo.Text = fTelemandos.txtTeleInfo.Text & mvarCadenaTraduccion(879) & ": " & mvarEstado
                    End If

                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(592) & " (RADIO): " & posicion, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function
    ''' <summary>
    ''' Decodes one IoT configuration reply, choosing the fields by the start address in bytes 7 to
    ''' 9; every block starts reading at index 11. Each address matches a block written by
    ''' MontarTramaEscrituraDispositivo_BASICA and requested by
    ''' MontarGrupoTramas_LecturaDispositivo, with the same offsets and lengths. Any exception shows
    ''' message 642 with "GSM" replaced by "IOT".
    ''' </summary>
    Public Function Rellenar_Controles_CONF_IOT(ByVal datos() As Byte)
        Try

            If IsNothing(datos) Then Return False
            Dim mvarPosicionIniTrama As Integer = (datos(7) * 65536) + (datos(8) * 256) + datos(9)

            Dim Posicion As Integer = 10


            Posicion += 1
            Select Case mvarPosicionIniTrama
                ' Hardware block: peripheral combo index at 11, ON at 12, OFF at 13, PIN at 14–15
                ' with the high byte first, and PUK as an unsigned 32-bit integer at 16–19.
                Case DIRECCION_MEMORIA_IOT_HARDWARE
                    fIOT.cmbGsmHardwardPeriferico.SelectedIndex = Verificar_Limites_Control(datos(Posicion), fIOT.cmbGsmHardwardPeriferico)
                    Posicion += 1
                    fIOT.nudGsmON.Value = Verificar_Limites_Control(datos(Posicion), fIOT.nudGsmON)
                    Posicion += 1
                    fIOT.nudGsmOFF.Value = Verificar_Limites_Control(datos(Posicion), fIOT.nudGsmOFF)
                    Posicion += 1
                    fIOT.txtGsmPIN.Text = datos(Posicion) * 256 + CInt(datos(Posicion + 1))
                    Posicion += 2
                    fIOT.txtGsmPUK.Text = BytesToUint32(datos, Posicion, 4)

                Case DIRECCION_MEMORIA_IOT_APN_LARGO
                    fIOT.txtGsmAPN.Text = BytesToString(datos, Posicion, LEN_IOT_APN)

                Case DIRECCION_MEMORIA_IOT_USUARIO_APN
                    fIOT.txtGsmUsuarioGPRS.Text = BytesToString(datos, Posicion, LEN_IOT_APN_USUARIO)
                Case DIRECCION_MEMORIA_IOT_PASS_APN
                    fIOT.txtGsmPassGPRS.Text = BytesToString(datos, Posicion, LEN_IOT_APN_PASS)
                Case DIRECCION_MEMORIA_AUTENTICACION
                    fIOT.cmbGsmAutenticarAPN.SelectedIndex = Verificar_Limites_Control(datos(Posicion), fIOT.cmbGsmAutenticarAPN)

                Case DIRECCION_MEMORIA_SERVER_MQTT_DIRECCION
                    fIOT.txtGsmServ_Direccion.Text = BytesToString(datos, Posicion, LEN_IOT_SERVER_MQTT_DIRECCION)
                Case DIRECCION_MEMORIA_SERVER_MQTT_PUERTO
                    ' The port is stored with the high byte first, so 7 and 91 give 7 × 256 + 91 =
                    ' 1883. The server user text follows at index 13.
                    fIOT.nudGsmServ_Puerto.Value = CInt(datos(Posicion) * 256) + CInt(datos(Posicion + 1))
                    Posicion += 2
                    fIOT.txtGsmServ_Usuario.Text = BytesToString(datos, Posicion, LEN_IOT_SERVER_MQTT_USUARIO)
                Case DIRECCION_MEMORIA_SERVER_MQTT_PASS
                    fIOT.txtGsmServ_Password.Text = BytesToString(datos, Posicion, LEN_IOT_SERVER_MQTT_PASS)

                ' The route arrives in two replies; this first 28-byte part replaces the text in
                ' the box.
                Case DIRECCION_MEMORIA_SERVER_MQTT_RUTA_TOPIC
                    fIOT.txtGsmServ_RutaMQTT.Text = BytesToString(datos, Posicion, 28)   'incremento 28

                ' 1010 is the address of the 100-byte second read of the route. Its text is added
                ' after the first part, so the 28-byte reply must be handled before this one.
                Case 1010
                    fIOT.txtGsmServ_RutaMQTT.Text = fIOT.txtGsmServ_RutaMQTT.Text & BytesToString(datos, Posicion, 100)   'incremento 100

                Case DIRECCION_MEMORIA_IOT_ENABLE_DRX
                    ' Mode byte 0 checks Off and 1 checks Auto; any other value leaves both radio
                    ' buttons as they were.
                    If datos(Posicion) = 0 Then
                        fIOT.rbtnIoT_Off.Checked = True
                    ElseIf datos(Posicion) = 1 Then
                        fIOT.rbtnIoT_Auto.Checked = True
                    End If

                    Dim mvarTiempoPag_eMTC As Integer = datos(Posicion + 1)       'incremento 1 byte
                    Dim mvarTiempoPag_IOT As Integer = datos(Posicion + 2)     'incremento 1 byte
                    Dim mvarTiempoDRX As Integer = datos(Posicion + 3)    'incremento 1 byte

                    ' A time byte becomes a combo index: 255 means "not set" and selects index 0,
                    ' and every other value is shifted by one, so byte 0 selects index 1 and byte
                    ' 4 selects index 5. The write side reverses this mapping.
                    If mvarTiempoPag_eMTC = 255 Then
                        fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = 0
                    Else
                        fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = mvarTiempoPag_eMTC + 1
                    End If

                    If mvarTiempoPag_IOT = 255 Then
                        fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = 0
                    Else
                        fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = mvarTiempoPag_IOT + 1
                    End If

                    If mvarTiempoDRX = 255 Then
                        fIOT.cmbIOTtiempoDRX.SelectedIndex = 0
                    Else
                        fIOT.cmbIOTtiempoDRX.SelectedIndex = mvarTiempoDRX + 1
                    End If

                    ' The MQTT id is 15 bytes from Posicion + 4 (indices 15–29), and the SSL flag
                    ' is at Posicion + 19 (index 30), which matches the 20-byte block length.
                    fIOT.txtIdMQTT.Text = BytesToString(datos, Posicion + 4, 15)    'incremento 15 bytes
                    fIOT.chkIotSSL.Checked = IIf(datos(Posicion + 19) = 1, True, False)    'incremento 1 byte
            End Select
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(642).Replace("GSM", "IOT"), MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)

        End Try

    End Function

    ''' <summary>
    ''' Turns a photocell state number from 0 to 6 into its translation string. Any other number
    ''' gives " - ", and a failure while looking up the text gives an empty string.
    ''' </summary>
    Public Function Estado_Actual_Fotocelula(ByVal valor As Integer) As String
        Try
            'Tabla de traduccion con respecto al fichero de comunicaciones. 
            Dim mvarResultado As String = ""
            Select Case valor
                Case 0
                    mvarResultado = mvarCadenaTraduccion(367)
                Case 1
                    mvarResultado = mvarCadenaTraduccion(368)
                Case 2
                    mvarResultado = mvarCadenaTraduccion(369)
                Case 3
                    mvarResultado = mvarCadenaTraduccion(370)
                Case 4
                    mvarResultado = mvarCadenaTraduccion(371)
                Case 5
                    mvarResultado = mvarCadenaTraduccion(372)
                Case 6
                    mvarResultado = mvarCadenaTraduccion(671)
                Case Else
                    mvarResultado = " - "
            End Select
            Return mvarResultado

        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Sets a single control from a text value with the same per-type rules as the loop in
    ''' Rellenar_Controles: numeric text goes through CorreccionDecimal, combos are set by index,
    ''' numeric up-downs are clamped, checkboxes and radio buttons get a Boolean, and dates come
    ''' from "ddmm" text in the current year. An empty value returns False with no change. Errors
    ''' while setting are swallowed and the result is still True.
    ''' </summary>
    Public Function Rellenar_Control(ByVal Ctrl As Control, ByVal Valor_Control As String) As Boolean
        Try
            Dim mvarNombreControl As String
            Dim mvarNombreFormulario As String
            mvarNombreControl = Ctrl.Name
            If Valor_Control = "" Then Return False
            Dim estadoIntermedio As String = ""
            Dim estadoIntermedioVALOR_CONTROL As String = ""
            Try
                mvarNombreFormulario = Ctrl.FindForm.Name
                ' When colour changes are allowed, the colour is first reset to black, or to blue
                ' for a checkbox, so only the marks set below remain.
                If mvarPermitirCambioDeColorControles Then
                    Ctrl.ForeColor = Color.Black
                    If TypeOf Ctrl Is CheckBox Then
                        Ctrl.ForeColor = COLOR_AZUL_TELSAREX
                    End If
                End If


                ' TextBoxExt is excluded here, so a Syncfusion text box that also passes one of
                ' these TypeOf tests is handled by the next branch.
                If (TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is Label Or TypeOf Ctrl Is MaskedTextBox Or TypeOf Ctrl Is SfNumericTextBox) And Not TypeOf Ctrl Is TextBoxExt Then
                    estadoIntermedio = Ctrl.Text
                    If IsNumeric(Valor_Control) Then
                        Ctrl.Text = CorreccionDecimal(Valor_Control)
                    Else
                        Ctrl.Text = Valor_Control
                    End If
                    estadoIntermedioVALOR_CONTROL = Ctrl.Text


                ElseIf TypeOf (Ctrl) Is TextBoxExt Then
                    If IsNumeric(Ctrl.Text) And InStr(Ctrl.Text, ".") = 0 And InStr(Ctrl.Text, ",") = 0 Then
                        estadoIntermedio = CInt(Ctrl.Text)
                    Else
                        estadoIntermedio = Ctrl.Text
                    End If
                    If IsNumeric(Valor_Control) Then
                        Ctrl.Text = CorreccionDecimal(Valor_Control)
                    Else
                        Ctrl.Text = Valor_Control
                    End If
                    estadoIntermedioVALOR_CONTROL = Ctrl.Text


                ElseIf TypeOf (Ctrl) Is ComboBox Then
                    Dim ctrlCOMBO = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), ComboBox)
                    estadoIntermedio = ctrlCOMBO.Text
                    Try
                        ' Clearing the index and the text first makes the final assignment a real
                        ' change even when the same index is set again. The string value is
                        ' converted to an index implicitly, and an index outside the list throws
                        ' into the inner catch.
                        ctrlCOMBO.SelectedIndex = -1
                        ctrlCOMBO.Text = ""
                    Catch ex As Exception
                        ctrlCOMBO.Text = ""
                    End Try
                    ctrlCOMBO.SelectedIndex = Valor_Control
                    estadoIntermedioVALOR_CONTROL = ctrlCOMBO.Text


                ElseIf TypeOf Ctrl Is SfComboBox Then
                    Dim ctrlCOMBO = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), SfComboBox)
                    estadoIntermedio = ctrlCOMBO.Text
                    Try
                        ctrlCOMBO.SelectedIndex = -1
                        ctrlCOMBO.Text = ""
                    Catch ex As Exception
                        ctrlCOMBO.Text = ""
                    End Try
                    ctrlCOMBO.SelectedIndex = Valor_Control
                    estadoIntermedioVALOR_CONTROL = ctrlCOMBO.Text

                    ' Red marks a combo whose displayed text differs from before; otherwise, or
                    ' when colour changes are off, the text is black.
                    If mvarPermitirCambioDeColorControles AndAlso Not estadoIntermedio = estadoIntermedioVALOR_CONTROL Then
                        CType(ctrlCOMBO.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Red
                    Else
                        CType(ctrlCOMBO.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
                    End If

                ElseIf TypeOf (Ctrl) Is NumericUpDown Then
                    Dim ctrlNUD = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), NumericUpDown)
                    estadoIntermedio = ctrlNUD.Value
                    If IsNumeric(Valor_Control) = False Then
                        ' Same bounds rule as Verificar_Limites_Control, but without any warning:
                        ' text that is not numeric gives max(0, Minimum), and other values are
                        ' clamped.
                        ctrlNUD.Value = Math.Max(0, ctrlNUD.Minimum)
                    Else
                        If CorreccionDecimal(Valor_Control) < ctrlNUD.Minimum Then
                            Valor_Control = ctrlNUD.Minimum
                        ElseIf CorreccionDecimal(Valor_Control) > ctrlNUD.Maximum Then
                            Valor_Control = ctrlNUD.Maximum
                        End If
                        ctrlNUD.Value = CorreccionDecimal(Valor_Control)
                    End If
                    estadoIntermedioVALOR_CONTROL = ctrlNUD.Value


                ElseIf TypeOf Ctrl Is CheckBox Then
                    Dim ctrlCHK = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), CheckBox)
                    estadoIntermedio = ctrlCHK.Checked
                    ' Setting False first means that a True value is always applied as a change,
                    ' even when the box was already checked.
                    ctrlCHK.Checked = False
                    ctrlCHK.Checked = Valor_Control
                    ctrlCHK.Refresh()
                    estadoIntermedioVALOR_CONTROL = ctrlCHK.Checked


                ElseIf TypeOf Ctrl Is RadioButton Then
                    Dim ctrlRBTN = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), RadioButton)
                    estadoIntermedio = ctrlRBTN.Checked
                    ctrlRBTN.Checked = CBool(Valor_Control)
                    estadoIntermedioVALOR_CONTROL = ctrlRBTN.Checked

                ElseIf TypeOf Ctrl Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                    Dim ctrlFecha = DirectCast(frmMain.Controls.Find(Ctrl.Name, True)(0), Syncfusion.WinForms.Input.SfDateTimeEdit)
                    estadoIntermedio = ctrlFecha.Value.Value.Day.ToString.PadLeft(2, "0") & ctrlFecha.Value.Value.Month.ToString.PadLeft(2, "0")

                    ' "0000" means no date and becomes 1 January, because day 0 and month 0 cannot
                    ' form a Date. The text is ddmm, so "2512" gives 25 December of the current
                    ' year.
                    If Valor_Control = "0000" Then
                        Valor_Control = "0101"
                    End If
                    ctrlFecha.Value = New Date(Now.Year, CInt(Valor_Control.Substring(2, 2)), CInt(Valor_Control.Substring(0, 2)))

                    estadoIntermedioVALOR_CONTROL = ctrlFecha.Value.Value.Day.ToString.PadLeft(2, "0") & ctrlFecha.Value.Value.Month.ToString.PadLeft(2, "0")
                    If mvarPermitirCambioDeColorControles AndAlso Not estadoIntermedio = estadoIntermedioVALOR_CONTROL Then
                        ctrlFecha.Style.ForeColor = Color.Red
                    Else
                        ctrlFecha.Style.ForeColor = Color.Black
                    End If

                End If
            Catch ex As Exception

            End Try


            ' Runs after every attempt, including one whose errors the inner Try swallowed.
            ModificarFormato_ControlesCasosEspeciales()
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Restores controls from text written by RecopilarDatosForm_FILE. Each "Name}#{value" line
    ''' names a control under frmMain and its stored value. Values are applied with the per-type
    ''' rules below, and the colour marks the result: red for a changed value when
    ''' mvarPermitirCambioDeColorControles is set, grey for status lists, red or green for alarm
    ''' lists. Each line has its own Try, so a missing control or a bad value skips only that line.
    ''' Empty text, or text without any separator, returns False.
    ''' </summary>
    Public Function Rellenar_Controles(ByVal CadenaDatos As String, Optional ByVal TipoIn As String = "") As Boolean
        Try
            Dim estadoIntermedio As String = ""
            Dim estadoIntermedioVALOR_CONTROL As String = ""


            If CadenaDatos = "" Then Return False
            If InStr(CadenaDatos, "}#{") = 0 Then Return False
            ' Text with only LF line ends is turned into CRLF so the Split below finds the lines;
            ' text that already contains a CRLF is left as it is.
            If InStr(CadenaDatos, vbNewLine) = 0 Then CadenaDatos = CadenaDatos.Replace(vbLf, vbNewLine)

            Dim separados As String() = Split(CadenaDatos, vbNewLine)
            Dim nombreControl As String = ""
            Dim valorControl As String = ""
            Dim linea_temp_spli() As String = New String() {}

            Dim ctrlActual As Control = Nothing

            For x = 0 To separados.Length - 1
                Try

                    ''Separamos el CONTROL del valor del mismo.....

                    'creamos el primer elemento de la secuencia Base=>Campo
                    linea_temp_spli = Split(separados(x), "}#{")

                    ' Lines that do not split into exactly two parts are ignored, including the
                    ' empty piece after the last line break and any value that itself contains
                    ' "}#{".
                    If linea_temp_spli.Length = 2 Then
                        nombreControl = linea_temp_spli(0)
                        valorControl = linea_temp_spli(1)

                        'Obtenemos el control...  
                        ctrlActual = frmMain.Controls.Find(nombreControl, True)(0)
                        Dim nomFOrmCTRL As String = ctrlActual.FindForm.Name
                        If mvarPermitirCambioDeColorControles Then
                            ctrlActual.ForeColor = Color.Black
                            If TypeOf ctrlActual Is CheckBox Then
                                ctrlActual.ForeColor = COLOR_AZUL_TELSAREX
                            End If
                        End If

                        If (TypeOf ctrlActual Is TextBox Or TypeOf ctrlActual Is Label Or TypeOf ctrlActual Is MaskedTextBox Or TypeOf ctrlActual Is SfNumericTextBox) And Not TypeOf ctrlActual Is TextBoxExt Then
                            estadoIntermedio = ctrlActual.Text
                            ' For these two masked boxes a "º" sign in the value is removed before
                            ' the numeric test, so a stored degree sign does not turn the value
                            ' into plain text.
                            If nombreControl = "mskGpsLatTeoricaGrados" Or nombreControl = "mskGpsLonTeoricaGrados" Then
                                valorControl = valorControl.Replace("º", "").Trim
                            End If
                            If IsNumeric(valorControl) Then
                                ctrlActual.Text = CorreccionDecimal(valorControl)
                            Else
                                ctrlActual.Text = valorControl
                            End If
                            estadoIntermedioVALOR_CONTROL = ctrlActual.Text


                        ElseIf TypeOf (ctrlActual) Is TextBoxExt Then
                            ' Integer-looking old text goes through CInt, so "007" is compared as
                            ' "7". Text too large for Integer keeps its raw form through the inner
                            ' catch.
                            If IsNumeric(ctrlActual.Text) And InStr(ctrlActual.Text, ".") = 0 And InStr(ctrlActual.Text, ",") = 0 Then
                                Try
                                    estadoIntermedio = CInt(ctrlActual.Text)
                                Catch ex As Exception
                                    estadoIntermedio = ctrlActual.Text
                                End Try

                            Else
                                estadoIntermedio = ctrlActual.Text
                            End If
                            If IsNumeric(valorControl) Then
                                ctrlActual.Text = CorreccionDecimal(valorControl)
                            Else
                                ctrlActual.Text = valorControl
                            End If
                            estadoIntermedioVALOR_CONTROL = ctrlActual.Text


                        ElseIf TypeOf (ctrlActual) Is ComboBox Then
                            Dim ctrlCOMBO = DirectCast(frmMain.Controls.Find(ctrlActual.Name, True)(0), ComboBox)
                            estadoIntermedio = ctrlCOMBO.Text
                            Try
                                ctrlCOMBO.SelectedIndex = -1
                                ctrlCOMBO.Text = ""
                            Catch ex As Exception
                                ctrlCOMBO.Text = ""
                            End Try
                            ' CInt makes text that is not numeric throw, and so does an index
                            ' outside the list when it is assigned. Either way the per-line catch
                            ' skips this control.
                            ctrlCOMBO.SelectedIndex = CInt(valorControl)
                            estadoIntermedioVALOR_CONTROL = ctrlCOMBO.Text

                        ElseIf TypeOf (ctrlActual) Is SfComboBox Then
                            Dim ctrlCOMBO = DirectCast(frmMain.Controls.Find(ctrlActual.Name, True)(0), SfComboBox)
                            estadoIntermedio = ctrlCOMBO.Text
                            Try
                                ctrlCOMBO.SelectedIndex = -1
                                ctrlCOMBO.Text = ""
                            Catch ex As Exception
                                ctrlCOMBO.Text = ""
                            End Try
                            ' An index that is not below the item count falls back to 0 and tells
                            ' the user which item was picked. With 4 items, a stored index of 6
                            ' selects index 0 and shows that item's text.
                            If valorControl < ctrlCOMBO.DataSource.count Then
                                ctrlCOMBO.SelectedIndex = CInt(valorControl)
                                estadoIntermedioVALOR_CONTROL = ctrlCOMBO.Text
                            Else
                                ctrlCOMBO.SelectedIndex = 0
                                estadoIntermedioVALOR_CONTROL = ctrlCOMBO.Text
                                MsgBoxOni(mvarCadenaTraduccion(681) & ": " & estadoIntermedioVALOR_CONTROL & " (" & ctrlCOMBO.Name & ")", MsgBoxStyle.Information, MsgBoxStyle.OkCancel, "", Nothing)
                            End If

                            If mvarPermitirCambioDeColorControles AndAlso Not estadoIntermedio = estadoIntermedioVALOR_CONTROL Then
                                CType(ctrlCOMBO.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Red
                            Else
                                CType(ctrlCOMBO.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black
                            End If

                        ElseIf TypeOf (ctrlActual) Is NumericUpDown Then
                            Dim ctrlNUD = DirectCast(frmMain.Controls.Find(ctrlActual.Name, True)(0), NumericUpDown)
                            estadoIntermedio = ctrlNUD.Value
                            ' Text that is not numeric sets max(0, Minimum). Numbers outside the
                            ' bounds are clamped without a warning, unlike
                            ' Verificar_Limites_Control.
                            If IsNumeric(valorControl) = False Then
                                ctrlNUD.Value = Math.Max(0, ctrlNUD.Minimum)
                            Else
                                If CorreccionDecimal(valorControl) < ctrlNUD.Minimum Then
                                    valorControl = ctrlNUD.Minimum
                                ElseIf CorreccionDecimal(valorControl) > ctrlNUD.Maximum Then
                                    valorControl = ctrlNUD.Maximum
                                End If
                                ctrlNUD.Value = CorreccionDecimal(valorControl)
                            End If
                            estadoIntermedioVALOR_CONTROL = ctrlNUD.Value

                        ElseIf TypeOf (ctrlActual) Is CheckBox Then
                            Dim ctrlCHK = DirectCast(frmMain.Controls.Find(ctrlActual.Name, True)(0), CheckBox)
                            estadoIntermedio = ctrlCHK.Checked
                            ctrlCHK.Checked = False
                            ' CBool accepts "True" and "False" as well as numbers, where zero
                            ' gives False. Setting False first makes a True value always count as
                            ' a change.
                            ctrlCHK.Checked = CBool(valorControl)
                            ctrlCHK.Refresh()
                            estadoIntermedioVALOR_CONTROL = ctrlCHK.Checked

                        ElseIf TypeOf (ctrlActual) Is RadioButton Then
                            Dim ctrlRBTN = DirectCast(frmMain.Controls.Find(ctrlActual.Name, True)(0), RadioButton)
                            estadoIntermedio = ctrlRBTN.Checked
                            ctrlRBTN.Checked = CBool(valorControl)
                            estadoIntermedioVALOR_CONTROL = ctrlRBTN.Checked

                        ElseIf TypeOf (ctrlActual) Is Syncfusion.WinForms.Input.SfDateTimeEdit Then
                            Dim ctrlFecha = DirectCast(frmMain.Controls.Find(ctrlActual.Name, True)(0), Syncfusion.WinForms.Input.SfDateTimeEdit)
                            ' Custom-pattern dates use ddmmyy with the year counted from 2000:
                            ' "050324" gives 5 March 2024. "000000" becomes 1 January 2001.
                            If ctrlFecha.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.Custom Then
                                estadoIntermedio = ctrlFecha.Value.Value.Day.ToString.PadLeft(2, "0") & ctrlFecha.Value.Value.Month.ToString.PadLeft(2, "0") & (ctrlFecha.Value.Value.Year - 2000).ToString.PadLeft(2, "0")

                                If valorControl = "000000" Then
                                    valorControl = "010101"
                                End If
                                ctrlFecha.Value = New Date((CDbl(valorControl.Substring(4, 2)) + 2000), CInt(valorControl.Substring(2, 2)), CInt(valorControl.Substring(0, 2)))
                                estadoIntermedioVALOR_CONTROL = ctrlFecha.Value.Value.Day.ToString.PadLeft(2, "0") & ctrlFecha.Value.Value.Month.ToString.PadLeft(2, "0") & (ctrlFecha.Value.Value.Year - 2000).ToString.PadLeft(2, "0")
                            Else
                                estadoIntermedio = ctrlFecha.Value.Value.Day.ToString.PadLeft(2, "0") & ctrlFecha.Value.Value.Month.ToString.PadLeft(2, "0")

                                ' Other patterns store ddmm only; "0000" becomes 1 January, and
                                ' the year is always the current one.
                                If valorControl = "0000" Then
                                    valorControl = "0101"
                                End If
                                ctrlFecha.Value = New Date(Now.Year, CInt(valorControl.Substring(2, 2)), CInt(valorControl.Substring(0, 2)))
                                estadoIntermedioVALOR_CONTROL = ctrlFecha.Value.Value.Day.ToString.PadLeft(2, "0") & ctrlFecha.Value.Value.Month.ToString.PadLeft(2, "0")

                            End If
                            If mvarPermitirCambioDeColorControles AndAlso Not estadoIntermedio = estadoIntermedioVALOR_CONTROL Then
                                ctrlFecha.Style.ForeColor = Color.Red
                            Else
                                ctrlFecha.Style.ForeColor = Color.Black
                            End If
                        End If

                        ' Status and alarm lists replace the usual change colouring. "Estado" gets
                        ' a fixed grey. The alarm lists show red when the text equals translation
                        ' 281 and green for anything else.
                        If TipoIn = "Alarmas_Info" Or TipoIn = "Alarmas_Test" Or TipoIn = "Estado" Then

                            If TipoIn = "Estado" Then
                                ctrlActual.ForeColor = Color.FromArgb(&H70, &H70, &H70)

                            Else

                                If ctrlActual.Text = mvarCadenaTraduccion(281) Then
                                    ctrlActual.ForeColor = Color.Red
                                Else
                                    ctrlActual.ForeColor = Color.Green
                                End If

                            End If

                        Else
                            ' The comparison uses the text forms taken before and after the
                            ' assignment, so a value rewritten unchanged stays black, or blue for
                            ' a checkbox.
                            If mvarPermitirCambioDeColorControles AndAlso Not estadoIntermedio = estadoIntermedioVALOR_CONTROL Then
                                ctrlActual.ForeColor = Color.Red
                            Else
                                ctrlActual.ForeColor = Color.Black
                                If TypeOf ctrlActual Is CheckBox Then
                                    ctrlActual.ForeColor = COLOR_AZUL_TELSAREX
                                End If
                            End If

                        End If
                    End If

                Catch ex As Exception
                End Try

            Next
            ' Called once after the whole text has been applied, not once per line.
            ModificarFormato_ControlesCasosEspeciales()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Clears mvarPermitirCambioDeColorControles and then restores the value it had before. If
    ''' anything throws, the flag ends up True rather than at its saved value.
    ''' </summary>
    Public Sub ModificarFormato_ControlesCasosEspeciales()
        Try
            Dim mvarOldColorActivo As Boolean = mvarPermitirCambioDeColorControles

            mvarPermitirCambioDeColorControles = False


            mvarPermitirCambioDeColorControles = mvarOldColorActivo

        Catch ex As Exception
            ''No hace falta lanzar el mensaje, que es redundante. 
            mvarPermitirCambioDeColorControles = True
        End Try
    End Sub

    ''' <summary>
    ''' Packs the note text into a single 100-byte write block at DIRECCION_MEMORIA_NOTA and returns
    ''' it as a one-element list. The text is ASCII-encoded, so characters outside ASCII become "?".
    ''' A blank or whitespace-only note is written with the five-byte 255 marker that the note
    ''' parsers read as "no note", and mvarExisteNota is updated to match.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_NOTA() As List(Of Byte())
        Try
            Dim mvarListaTramasOUT As New List(Of Byte())
            Dim TramaOut As Byte()
            Dim mvarTexto As Byte() = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtConfNota.Text)
            ' ReDim Preserve to index 99 cuts longer notes and pads shorter ones with zero bytes,
            ' so the block always holds 100 bytes.
            ReDim Preserve mvarTexto(99)
            If fConfiguracion.txtConfNota.Text.Trim = "" Then
                ''Sin nota: marcamos el inicio con 255
                mvarTexto(0) = 255
                mvarTexto(1) = 255
                mvarTexto(2) = 255
                mvarTexto(3) = 255
                mvarTexto(4) = 255
                fConfiguracion.mvarExisteNota = False
            Else
                fConfiguracion.mvarExisteNota = True
            End If
            ' A 100-byte array ends at index 99, so the size check passes; reference 12 identifies
            ' this block in a warning.
            Revision_Size_Trama(mvarTexto, 99, 12)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.NOTA_PRO, mvarTexto, DIRECCION_MEMORIA_NOTA)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))
            Return mvarListaTramasOUT

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(554), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the full configuration write as a list of 14 frames, each a block of control values
    ''' at its own memory address: the basic block, the time zone, then IoT hardware, APN, user,
    ''' password, authentication, server address, port and user, server password, the route split
    ''' across two frames, the IoT mode block, and finally the radio block. A failed conversion
    ''' anywhere, such as a PIN that is not numeric or a byte value over 255, drops the whole list:
    ''' message 555 is shown and Nothing is returned.
    ''' </summary>
    Public Function MontarTramaEscrituraDispositivo_BASICA() As List(Of Byte())
        Try
            Dim mvarListaTramasOUT As New List(Of Byte())
            Dim mvarTexto As Byte()
            Dim TramaOut As Byte()
            Dim mvarDatos As Byte()
            Dim mvarBytes(3) As Byte
            ' The basic block buffer is fixed at 87 bytes, the same length the read request asks
            ' for at this address.
            ReDim TramaOut(87 - 1)
            ' Posicion starts at -1 and is increased before each write, so after each field it
            ' points at the last byte written. Revision_Size_Trama relies on that.
            Dim Posicion As Integer = -1

            ''Propiedades / GPS (posicion 0)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtInfoNombre.Text)
            ' The name is ASCII-encoded and cut or zero-padded to exactly 15 bytes, indices 0 to
            ' 14.
            ReDim Preserve mvarTexto(14)
            Dim mvarLongitudRutaMQTT As Integer
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 14
                    Posicion += 1
                    TramaOut(Posicion) = mvarTexto(x)
                Next
            Else
                Return Nothing
            End If

            Posicion += 1
            ' The txtComBluetoothPass value is written with the high byte first: 4660 gives 4660 \
            ' 256 = 18 and 4660 Mod 256 = 52. Values over 65535 overflow CByte and stop the build.
            TramaOut(Posicion) = CByte(CLng(fConfiguracion.txtComBluetoothPass.Text) \ 256)
            Posicion += 1
            TramaOut(Posicion) = CByte(CDbl(fConfiguracion.txtComBluetoothPass.Text) Mod 256)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudProTimeoutEfemerides.Value)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudProMinutosSleepGps.Value)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudProMinutosWakeUpGps.Value)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudProMinSatelitesSincroGps.Value)
            Posicion += 1
            ' Quality is stored in tenths: 3.5 becomes 35, the inverse of the /10 applied when
            ' reading.
            TramaOut(Posicion) = CByte(fConfiguracion.nudProCalidadMinGps.Value * 10)

            ' Each float is written as the four bytes FloatToBytes returns, in that order. A
            ' Nothing result stops the build and returns Nothing.
            mvarBytes = FloatToBytes(CSng(fConfiguracion.nudProAlarmaBateriaOFF.Value))
            If Not IsNothing(mvarBytes) Then
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(0)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(1)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(2)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(3)
            Else
                Return Nothing
            End If

            mvarBytes = FloatToBytes(CSng(fConfiguracion.nudProAlarmaBateriaON.Value))
            If Not IsNothing(mvarBytes) Then
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(0)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(1)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(2)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(3)
            Else
                Return Nothing
            End If

            Posicion += 1
            ' Two-byte fields are written with the high byte first; the \ 256 part overflows CByte
            ' above 65535.
            TramaOut(Posicion) = CByte(CLng(fConfiguracion.nudProAlPanelSolar.Value) \ 256)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudProAlPanelSolar.Value Mod 256)

            mvarBytes = FloatToBytes(CSng(fConfiguracion.nudProPanelSolarActivado.Value))
            If Not IsNothing(mvarBytes) Then
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(0)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(1)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(2)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(3)
            Else
                Return Nothing
            End If

            mvarBytes = FloatToBytes(CSng(fConfiguracion.nudProPanelSolarDesactivado.Value))
            If Not IsNothing(mvarBytes) Then
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(0)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(1)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(2)
                Posicion += 1
                TramaOut(Posicion) = mvarBytes(3)
            Else
                Return Nothing
            End If

            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudFotoOffsetSeguridad.Value)

            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtProNsBaliza.Text)
            ReDim Preserve mvarTexto(7)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 7
                    Posicion += 1
                    TramaOut(Posicion) = mvarTexto(x)
                Next
            Else
                Return Nothing
            End If

            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtProPartNumber.Text)
            ReDim Preserve mvarTexto(19)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 19
                    Posicion += 1
                    TramaOut(Posicion) = mvarTexto(x)
                Next
            Else
                Return Nothing
            End If

            Posicion += 1
            TramaOut(Posicion) = CByte(CLng(fConfiguracion.nudGsmNumEstacion.Value) \ 256)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudGsmNumEstacion.Value Mod 256)

            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fConfiguracion.txtGsmPass.Text)
            ' The password array is padded to 17 bytes but only indices 0 to 15 are copied, so the
            ' basic block ends at index 86.
            ReDim Preserve mvarTexto(16)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 15
                    Posicion += 1
                    TramaOut(Posicion) = mvarTexto(x)
                Next
            End If

            ' With every field written, the last index is 86, the upper bound of the 87-byte
            ' buffer, so no size warning appears. A layout change that misses this raises warning
            ' 25.
            Revision_Size_Trama(TramaOut, Posicion, 25)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, TramaOut, DIRECCION_MEMORIA_NOMBRE_BALIZA)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Zona horaria y horario de verano (posicion 179)
            ReDim TramaOut(4 - 1)
            ' Time-zone block, 4 bytes: hours plus 12, minutes, and the first and last month of
            ' summer time, the layout the CONFIGURACION parser reads back.
            Posicion = -1
            Posicion += 1
            ' The zone text has the form "(UTC -05:00)". Characters 5 to 7 are the signed hours
            ' and 9 to 10 the minutes, so "-05" plus 12 gives byte 7 and "00" gives 0. Text of any
            ' other shape throws and stops the build.
            TramaOut(Posicion) = CByte(CInt(fConfiguracion.cmbGpsZonasHorarias.Text.ToString.Substring(5, 3)) + 12)
            Posicion += 1
            TramaOut(Posicion) = CByte(CInt(fConfiguracion.cmbGpsZonasHorarias.Text.Substring(9, 2)))
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudGpsHorarioVeranoMesIni.Value)
            Posicion += 1
            TramaOut(Posicion) = CByte(fConfiguracion.nudGpsHorarioVeranoMesFin.Value)
            Revision_Size_Trama(TramaOut, Posicion, 15)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, TramaOut, DIRECCION_MEMORIA_GPS_DESVIO_HORARIO_HORAS)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''IOT (posicion 610)
            ReDim mvarDatos(9 - 1)
            Posicion = -1
            Posicion += 1
            ' IoT hardware block, 9 bytes: peripheral index, ON, OFF, PIN high and low byte, then
            ' the PUK as the four bytes from Uint32ToBytes.
            mvarDatos(Posicion) = CByte(fIOT.cmbGsmHardwardPeriferico.SelectedIndex)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fIOT.nudGsmON.Value)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fIOT.nudGsmOFF.Value)
            Posicion += 1
            mvarDatos(Posicion) = CByte(CLng(fIOT.txtGsmPIN.Text) \ 256)
            Posicion += 1
            mvarDatos(Posicion) = CByte(CDbl(fIOT.txtGsmPIN.Text) Mod 256)
            ' The PUK text is converted to an unsigned 32-bit integer, so negative text or text
            ' that is not numeric stops the build.
            mvarBytes = Uint32ToBytes(CUInt(fIOT.txtGsmPUK.Text))
            If Not IsNothing(mvarBytes) Then
                Posicion += 1
                mvarDatos(Posicion) = mvarBytes(0)
                Posicion += 1
                mvarDatos(Posicion) = mvarBytes(1)
                Posicion += 1
                mvarDatos(Posicion) = mvarBytes(2)
                Posicion += 1
                mvarDatos(Posicion) = mvarBytes(3)
            Else
                Return Nothing
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 81)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_IOT_HARDWARE)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''APN (posicion 619)
            Posicion = -1
            ' The APN block is always 48 bytes: the text is cut or padded and only indices 0 to 47
            ' are copied.
            ReDim mvarDatos(47)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmAPN.Text)
            ReDim Preserve mvarTexto(48)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 47
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 83)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_IOT_APN_LARGO)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Usuario GPRS (posicion 687)
            Posicion = -1
            ReDim mvarDatos(31)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmUsuarioGPRS.Text)
            ReDim Preserve mvarTexto(32)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 31
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 84)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_IOT_USUARIO_APN)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Password GPRS (posicion 739)
            Posicion = -1
            ReDim mvarDatos(31)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmPassGPRS.Text)
            ReDim Preserve mvarTexto(32)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 31
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 85)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_IOT_PASS_APN)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Autenticacion APN (posicion 791)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, {CByte(fIOT.cmbGsmAutenticarAPN.SelectedIndex)}, DIRECCION_MEMORIA_AUTENTICACION)
            ' The authentication index is sent as a one-byte block with no size check; a
            ' SelectedIndex of -1 makes CByte throw.
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Direccion del servidor (posicion 792)
            Posicion = -1
            ReDim mvarDatos(63)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_Direccion.Text)
            ReDim Preserve mvarTexto(64)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 63
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 86)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_SERVER_MQTT_DIRECCION)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Puerto y usuario del servidor (posicion 876)
            Posicion = -1
            ' Port and user block, 34 bytes: the port with the high byte first, then 32 bytes of
            ' user text at indices 2 to 33. The read request asks for the same 34 bytes.
            ReDim mvarDatos(33)
            Posicion += 1
            mvarDatos(Posicion) = CByte(CLng(fIOT.nudGsmServ_Puerto.Value) \ 256)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fIOT.nudGsmServ_Puerto.Value Mod 256)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_Usuario.Text)
            ReDim Preserve mvarTexto(32)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 31
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 87)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_SERVER_MQTT_PUERTO)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Password del servidor (posicion 930)
            Posicion = -1
            ReDim mvarDatos(31)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_Password.Text)
            ReDim Preserve mvarTexto(32)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 31
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 88)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_SERVER_MQTT_PASS)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Ruta MQTT (128 bytes en dos tramas, posicion 982)
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtGsmServ_RutaMQTT.Text)
            ' The route is cut or padded to 128 bytes and sent in two frames. The first carries
            ' bytes 0 to LEN_IOT_SERVER_MQTT_RUTA − 101. The second carries the other 100 bytes up
            ' to index 127 and is written at the route address plus the length of the first part.
            ReDim Preserve mvarTexto(127)
            mvarLongitudRutaMQTT = 100
            Posicion = -1
            ReDim mvarDatos(LEN_IOT_SERVER_MQTT_RUTA - mvarLongitudRutaMQTT - 1)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To LEN_IOT_SERVER_MQTT_RUTA - mvarLongitudRutaMQTT - 1
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 89)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_SERVER_MQTT_RUTA_TOPIC)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            Posicion = -1
            ReDim mvarDatos(mvarLongitudRutaMQTT - 1)
            If Not IsNothing(mvarTexto) Then
                ' This loop fills the 100-byte array exactly only when LEN_IOT_SERVER_MQTT_RUTA is
                ' 128, since it runs from that length minus 100 up to 127.
                For x As Integer = LEN_IOT_SERVER_MQTT_RUTA - mvarLongitudRutaMQTT To 127
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            End If
            Revision_Size_Trama(mvarDatos, Posicion, 89)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_SERVER_MQTT_RUTA_TOPIC + (LEN_IOT_SERVER_MQTT_RUTA - mvarLongitudRutaMQTT))
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Modo IoT, tiempos, id MQTT y SSL (posicion 1130)
            Posicion = -1
            ReDim mvarDatos(19)
            Posicion += 1
            ' When neither radio button is checked, the mode byte stays 0, because ReDim leaves
            ' the new array zeroed.
            If fIOT.rbtnIoT_Off.Checked Then
                mvarDatos(Posicion) = 0
            End If
            If fIOT.rbtnIoT_Auto.Checked Then
                mvarDatos(Posicion) = 1
            End If
            Posicion += 1
            ' Combo index 0 is written as 255 and every other index as index − 1, the inverse of
            ' the mapping in Rellenar_Controles_CONF_IOT: index 5 writes 4.
            mvarDatos(Posicion) = CByte(IIf(fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex = 0, 255, fIOT.cmbIOTtiempoPag_eMTC.SelectedIndex - 1))
            Posicion += 1
            mvarDatos(Posicion) = CByte(IIf(fIOT.cmbIOTtiempoPag_IOT.SelectedIndex = 0, 255, fIOT.cmbIOTtiempoPag_IOT.SelectedIndex - 1))
            Posicion += 1
            mvarDatos(Posicion) = CByte(IIf(fIOT.cmbIOTtiempoDRX.SelectedIndex = 0, 255, fIOT.cmbIOTtiempoDRX.SelectedIndex - 1))
            ' The MQTT id takes exactly 15 bytes at indices 4 to 18 and the SSL flag is at index
            ' 19, so the 20-byte block ends at its upper bound.
            mvarTexto = System.Text.Encoding.ASCII.GetBytes(fIOT.txtIdMQTT.Text)
            ReDim Preserve mvarTexto(14)
            If Not IsNothing(mvarTexto) Then
                For x As Integer = 0 To 14
                    Posicion += 1
                    mvarDatos(Posicion) = mvarTexto(x)
                Next
            Else
                Return Nothing
            End If
            Posicion += 1
            mvarDatos(Posicion) = CByte(IIf(fIOT.chkIotSSL.Checked, 1, 0))
            Revision_Size_Trama(mvarDatos, Posicion, 90)
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONF_BASICA_NO_FINAL, mvarDatos, DIRECCION_MEMORIA_IOT_ENABLE_DRX)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            ''Radio (posicion 383)
            ReDim mvarDatos(6 - 1)
            Posicion = -1
            Posicion += 1
            ' Radio block, 6 bytes: PIN high and low byte, power index, network id, update
            ' frequency and reset time, in the order Rellenar_Controles_CONF_RADIO reads them.
            mvarDatos(Posicion) = CByte(CLng(fRadio.txtRadioPIN.Text) \ 256)
            Posicion += 1
            mvarDatos(Posicion) = CByte(CDbl(fRadio.txtRadioPIN.Text) Mod 256)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fRadio.cmbRadioPotencia.SelectedIndex)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fRadio.nudRadioIdRed.Value)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fRadio.nudRadioFrecuenciaActualizacionEstado.Value)
            Posicion += 1
            mvarDatos(Posicion) = CByte(fRadio.nudRadioTiempoReset.Value)
            Revision_Size_Trama(mvarDatos, Posicion, 28)
            ' The radio frame is the only one built with CONFIGURACION_BASICA, and it is added
            ' last.
            TramaOut = MontarTrama_EscrituraDispositivo_General(COMANDO.ESCRITURA, SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA, mvarDatos, DIRECCION_MEMORIA_RADIO_PIN)
            mvarListaTramasOUT.Add(ArrayCopy(TramaOut))

            Return mvarListaTramasOUT

        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(555), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Only CONFIGURACION_BASICA and NOTA_PRO produce frames. Any other subcommand gives an empty list.
    ''' </summary>
    Public Function MontarGrupoTramas_EscrituraDispositivo(ByVal SubComando As SUBCOMANDO_ESCRITURA, Optional RutaFichero As String = "") As List(Of Byte())
        ' When the chosen builder fails, it shows its own message and returns Nothing, and that
        ' Nothing is passed on unchanged.
        Try
            Dim mvarListaTramasOUT As New List(Of Byte())
            If SubComando = SUBCOMANDO_ESCRITURA.CONFIGURACION_BASICA Then
                mvarListaTramasOUT = MontarTramaEscrituraDispositivo_BASICA()

            ElseIf SubComando = SUBCOMANDO_ESCRITURA.NOTA_PRO Then
                mvarListaTramasOUT = MontarTramaEscrituraDispositivo_NOTA()
            End If
            Return mvarListaTramasOUT

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Warns, without stopping, when the array's last index differs from ultimaPos, the last
    ''' position the caller wrote. Referencia tells which block was checked. A Nothing array throws
    ''' and gives the same warning ending in "!".
    ''' </summary>
    Public Sub Revision_Size_Trama(ByVal TramaIn As Byte(), ByVal ultimaPos As Integer, ByVal Referencia As String)
        Try
            If Not TramaIn.Length - 1 = ultimaPos Then
                MsgBoxOni("Warning [" & Referencia & "]: Error size.", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End If
        Catch ex As Exception
            MsgBoxOni("Warning [" & Referencia & "]: Error size!", MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a data block in a write frame: "@", three header characters taken from
    ''' mvarCabeceraTramaRespuesta at positions 1 to 3, total length, command, subcommand, the
    ''' 24-bit start address, the data length, the data, and two bytes for the CRC. A 9-byte block
    ''' gives a total length of 22 and byte 10 = 9. A total above 255 makes CByte throw, so a block
    ''' can be at most 242 bytes.
    ''' </summary>
    Public Function MontarTrama_EscrituraDispositivo_General(ByVal Comando As Integer, ByVal SubComando As Integer, ByVal datosIn() As Byte, ByVal PosIni As Integer) As Byte()
        Try
            Dim Longitud As Integer = 13 'Longitud Minima de la Trama
            If Not IsNothing(datosIn) Then Longitud += datosIn.Length ''Sumamos la longitud de los datos

            Dim lstTramapartidas As New List(Of Byte()) ''Preparamos el element de retorno. 

            Dim TramaOut(10) As Byte 'Despues se rellenaran los hasta el Final (menos el crc y el end)
            TramaOut(0) = &H40 ' "@"
            TramaOut(1) = (Asc(mvarCabeceraTramaRespuesta(1)))
            TramaOut(2) = (Asc(mvarCabeceraTramaRespuesta(2)))
            TramaOut(3) = (Asc(mvarCabeceraTramaRespuesta(3)))
            TramaOut(4) = CByte(Longitud) 'Utilizamos la longitud que hemos generado anteriormente
            TramaOut(5) = CByte(Comando) ''Comando
            TramaOut(6) = CByte(SubComando)


            ' Only three bytes of the address are sent, taken in reverse order from the
            ' Uint32ToBytes result. The parsers rebuild it as byte 7 × 65536 + byte 8 × 256 + byte
            ' 9, treating byte 7 as the most significant.
            Dim PosIniBytes As Byte() = Uint32ToBytes(CUInt(PosIni))
            TramaOut(7) = PosIniBytes(2)
            TramaOut(8) = PosIniBytes(1)
            TramaOut(9) = PosIniBytes(0)
            TramaOut(10) = CByte(Longitud - 13)


            ' A Nothing block gives a 13-byte frame with data length 0.
            If Not IsNothing(datosIn) Then TramaOut = TramaOut.Concat(datosIn).ToArray


            ' Two zero bytes make room for the CRC. Length − 3 is the index of the last byte
            ' before them, and it is passed to CalcularCRC16.
            TramaOut = TramaOut.Concat({0, 0}).ToArray
            CalcularCRC16(TramaOut, TramaOut.Length - 3, True)

            ' Over the radio link, the finished frame, CRC included, is wrapped again by
            ' Generar_Trama_Radio.
            If mvarConectadoxRADIO Then TramaOut = Generar_Trama_Radio(TramaOut)

            Return TramaOut
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(557), MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists the read requests for a subcommand. ESTADO_PARTE_1 requests 18 replies: the
    ''' configuration blocks with the same addresses and lengths the write side uses, the status
    ''' frame, the radio and IoT blocks, the route in a 28-byte and a 100-byte part, and one info
    ''' request. NOTA_PRO requests the full note and TIPO_BATERIA one byte. Any other subcommand
    ''' becomes a single request with address 0 and length 0.
    ''' </summary>
    Public Function MontarGrupoTramas_LecturaDispositivo(ByVal SubComando As SUBCOMANDO_LECTURA) As List(Of Byte())
        Try
            Dim mvarGrupoTramasSolicitudLectura As New List(Of Byte())
            Dim TramaOut As Byte()

            If SubComando = SUBCOMANDO_LECTURA.ESTADO_PARTE_1 Then
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_NOMBRE_BALIZA, 87)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_GPS_DESVIO_HORARIO_HORAS, 4)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                ' Only five bytes of the note are read here, enough for the no-note marker test in
                ' Rellenar_Controles_CONFIGURACION; the full note is read with NOTA_PRO.
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_NOTA, 5)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_NS_DESTELLADOR_PERMANENTE, 5)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.ESTADO_PARTE_1, 0, 0)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_RADIO, DIRECCION_MEMORIA_RADIO_PIN, 6)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_IOT_HARDWARE, 9)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_IOT_APN_LARGO, LEN_IOT_APN)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_IOT_USUARIO_APN, LEN_IOT_APN_USUARIO)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_IOT_PASS_APN, LEN_IOT_APN_PASS)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_AUTENTICACION, 1)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_SERVER_MQTT_DIRECCION, LEN_IOT_SERVER_MQTT_DIRECCION)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_SERVER_MQTT_PUERTO, 34)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_SERVER_MQTT_PASS, LEN_IOT_SERVER_MQTT_PASS)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_SERVER_MQTT_RUTA_TOPIC, 28)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                ' Second part of the route, 100 bytes from address 1010;
                ' Rellenar_Controles_CONF_IOT appends it to the 28-byte part requested just
                ' before.
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, 1010, 100)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONF_IOT, DIRECCION_MEMORIA_IOT_ENABLE_DRX, 20)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.INFO_IRIDIUM, 0, 0)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

            ElseIf SubComando = SUBCOMANDO_LECTURA.NOTA_PRO Then
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_NOTA, LONGITUD_MAX_NOTA)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

            ElseIf SubComando = SUBCOMANDO_LECTURA.TIPO_BATERIA Then
                ''PARA LA lECTURA DE BATERIAS.
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SUBCOMANDO_LECTURA.CONFIGURACION, DIRECCION_MEMORIA_PERMANENTE_TIPO_BATERIA, 1)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

            Else
                TramaOut = MontarTrama_SolicitudGeneral(COMANDO.LECTURA, SubComando, 0, 0)
                mvarGrupoTramasSolicitudLectura.Add(ArrayCopy(TramaOut))

            End If
            Return mvarGrupoTramasSolicitudLectura

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Returns True when the firmware label is numeric and 16 or higher, and also when it is not
    ''' numeric or is 0, so a version not yet read counts as supported: "12" gives False, "17" and
    ''' "" give True.
    ''' </summary>
    Public Function EsFwParaSmartbank() As Boolean
        Try
            Dim mvarFwSmartbank As Decimal = 16
            Dim mvarFw As Decimal = 0
            If IsNumeric(fConfiguracion.lblInfoVersionFirmware.Text) Then mvarFw = fConfiguracion.lblInfoVersionFirmware.Text

            If mvarFw >= mvarFwSmartbank Or mvarFw = 0 Then Return True

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same rule with the threshold 14.24: "14" gives False, and a label that is not numeric or is
    ''' 0 gives True.
    ''' </summary>
    Public Function EsFwParaModbus() As Boolean
        Try
            Dim mvarFw As Decimal = 0
            If IsNumeric(fConfiguracion.lblInfoVersionFirmware.Text) Then mvarFw = fConfiguracion.lblInfoVersionFirmware.Text

            If mvarFw >= 14.24 Or mvarFw = 0 Then Return True

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds a 13-byte request: the same header as the write frames, but with a fixed total length
    ''' of 13, the 24-bit start address, the number of bytes wanted in byte 10, and the CRC in bytes
    ''' 11 and 12. A Longitud over 255 makes CByte throw, and the function returns Nothing.
    ''' </summary>
    Public Function MontarTrama_SolicitudGeneral(ByVal Comando As COMANDO, ByVal Subcomando As Integer, ByVal PosIni As Integer, ByVal Longitud As Integer) As Byte()
        Try
            Dim TramaOut(12) As Byte '11=Tamaño de la cabecera + 2 del CRC

            ''GENERACION de CABECERA COMUN(Solicitud:Lectura/Escritura)
            TramaOut(0) = &H40 ' "@"
            TramaOut(1) = (Asc(mvarCabeceraTramaRespuesta(1)))
            TramaOut(2) = (Asc(mvarCabeceraTramaRespuesta(2)))
            TramaOut(3) = (Asc(mvarCabeceraTramaRespuesta(3)))
            TramaOut(4) = &HD 'Longitud de la trama de solicitud
            TramaOut(5) = CByte(Comando) ''Comando
            TramaOut(6) = CByte(Subcomando)  'SUBCOMANDO

            Dim PosIniBytes As Byte() = Uint32ToBytes(CUInt(PosIni))
            TramaOut(7) = PosIniBytes(2)
            TramaOut(8) = PosIniBytes(1)
            TramaOut(9) = PosIniBytes(0)
            TramaOut(10) = CByte(Longitud) 'Longitud de la respuesta

            CalcularCRC16(TramaOut, TramaOut.Length - 3, True) 'CRC

            If mvarConectadoxRADIO Then TramaOut = Generar_Trama_Radio(TramaOut)

            Return TramaOut
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Wraps a frame for the radio link: a fixed four-byte prefix, the station number from frmMain,
    ''' the inner frame, and a new two-byte CRC over the whole. A station number over 255 or any
    ''' other failure returns the inner frame unwrapped.
    ''' </summary>
    Private Function Generar_Trama_Radio(ByVal TramaIn As Byte()) As Byte()
        Try
            Dim mvarCabeceraRadio(4) As Byte
            mvarCabeceraRadio(0) = &H40
            mvarCabeceraRadio(1) = &H52
            mvarCabeceraRadio(2) = &H33
            mvarCabeceraRadio(3) = &H36
            mvarCabeceraRadio(4) = frmMain.nudMainRadioNumEstacion.Value


            If Not IsNothing(TramaIn) Then mvarCabeceraRadio = mvarCabeceraRadio.Concat(TramaIn).ToArray
            mvarCabeceraRadio = mvarCabeceraRadio.Concat({0, 0}).ToArray

            CalcularCRC16(mvarCabeceraRadio, mvarCabeceraRadio.Length - 3, True)

            Return mvarCabeceraRadio
        Catch ex As Exception
            Return TramaIn
        End Try
    End Function
    ''' <summary>
    ''' Returns a separate copy, so each list entry owns its own array while the builders keep
    ''' reusing their variables. A Nothing input throws and gives Nothing.
    ''' </summary>
    Public Function ArrayCopy(ByVal tramaIn As Byte()) As Byte()
        Try
            Dim tramaOut As Byte()
            ReDim tramaOut(tramaIn.Length - 1)
            Array.Copy(tramaIn, tramaOut, tramaIn.Length)
            Return tramaOut
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns, for a screen name, a sorted list that maps control names to string arrays: either a
    ''' translated label used in range warnings or the device field names of a status value. Unknown
    ''' names and "Tel" give an empty list. A duplicate control name makes Add throw; message 560 is
    ''' then shown and the function ends without a return value, so the caller gets Nothing.
    ''' </summary>
    Public Function GetListaControles(ByVal TipoIn As String) As SortedList(Of String, String())
        Try

            Dim lstCtrl As New SortedList(Of String, String())
            Select Case TipoIn
                Case "IOT"
                    ''PESTAñA CONFIGURACION/IOT
                    lstCtrl.Add(fIOT.cmbGsmExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) & " 1 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt1_Modo.Name, {mvarCadenaTraduccion(597) & " 1 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt1_Nombre.Name, {mvarCadenaTraduccion(657) & " 1 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) & " 2 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt2_Modo.Name, {mvarCadenaTraduccion(597) & " 2 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt2_Nombre.Name, {mvarCadenaTraduccion(657) & " 2 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) & " 3 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt3_Modo.Name, {mvarCadenaTraduccion(597) & " 3 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmExt3_Nombre.Name, {mvarCadenaTraduccion(657) & " 3 (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmHardwardPeriferico.Name, {mvarCadenaTraduccion(600) & " (IOT)"})
                    lstCtrl.Add(fIOT.nudGsmCantidadSmsDia.Name, {mvarCadenaTraduccion(594) & " (IOT)"})

                    lstCtrl.Add(fIOT.nudGsmExt1_Temp.Name, {mvarCadenaTraduccion(596) & " 1 (IOT)"})
                    lstCtrl.Add(fIOT.nudGsmExt2_Temp.Name, {mvarCadenaTraduccion(596) & " 2 (IOT)"})
                    lstCtrl.Add(fIOT.nudGsmExt3_Temp.Name, {mvarCadenaTraduccion(596) & " 3 (IOT)"})
                    lstCtrl.Add(fIOT.nudGsmOFF.Name, {mvarCadenaTraduccion(652) & " (IOT)"})
                    lstCtrl.Add(fIOT.nudGsmON.Name, {mvarCadenaTraduccion(651) & " (IOT)"})

                    lstCtrl.Add(fIOT.txtGsmAPN.Name, {""})
                    lstCtrl.Add(fIOT.txtGsmPassGPRS.Name, {""})
                    lstCtrl.Add(fIOT.txtGsmPIN.Name, {""})
                    lstCtrl.Add(fIOT.txtGsmPUK.Name, {""})
                    lstCtrl.Add(fIOT.txtGsmUsuarioGPRS.Name, {""})

                    lstCtrl.Add(fIOT.txtGsmServ_Direccion.Name, {mvarCadenaTraduccion(836) & " (IOT)"})
                    lstCtrl.Add(fIOT.nudGsmServ_Puerto.Name, {mvarCadenaTraduccion(837) & " (IOT)"})
                    lstCtrl.Add(fIOT.txtGsmServ_Password.Name, {mvarCadenaTraduccion(839) & " (IOT)"})
                    lstCtrl.Add(fIOT.txtGsmServ_Usuario.Name, {mvarCadenaTraduccion(838) & " (IOT)"})
                    lstCtrl.Add(fIOT.txtGsmServ_RutaMQTT.Name, {mvarCadenaTraduccion(840) & " (IOT)"})
                    lstCtrl.Add(fIOT.cmbGsmAutenticarAPN.Name, {mvarCadenaTraduccion(835)})

                    lstCtrl.Add(fIOT.rbtnIoT_Auto.Name, {""})
                    lstCtrl.Add(fIOT.rbtnIoT_Off.Name, {""})
                    lstCtrl.Add(fIOT.cmbIOTtiempoDRX.Name, {""})
                    lstCtrl.Add(fIOT.cmbIOTtiempoPag_eMTC.Name, {""})
                    lstCtrl.Add(fIOT.cmbIOTtiempoPag_IOT.Name, {""})
                    lstCtrl.Add(fIOT.txtIdMQTT.Name, {""})

                    lstCtrl.Add(fIOT.chkIotSSL.Name, {"SSL" & " (IOT)"})
                Case "Radio"
                    '''PESTAñA CONFIGURACION/RADIO

                    lstCtrl.Add(fRadio.nudRadioIdRed.Name, {mvarCadenaTraduccion(713) & " (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioPotencia.Name, {mvarCadenaTraduccion(714) & " (RADIO)"})
                    lstCtrl.Add(fRadio.nudRadioFrecuenciaActualizacionEstado.Name, {mvarCadenaTraduccion(715) & " (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt1_Funcionalidad.Name, {mvarCadenaTraduccion(598) & " 1 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt2_Funcionalidad.Name, {mvarCadenaTraduccion(598) & " 2 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt3_Funcionalidad.Name, {mvarCadenaTraduccion(598) & " 3 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt1_Modo.Name, {mvarCadenaTraduccion(597) & " 1 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt2_Modo.Name, {mvarCadenaTraduccion(597) & " 2 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt3_Modo.Name, {mvarCadenaTraduccion(597) & " 3 (RADIO)"})

                    lstCtrl.Add(fRadio.nudRadioExt1_Temp.Name, {mvarCadenaTraduccion(596) & " 1 (RADIO)"})
                    lstCtrl.Add(fRadio.nudRadioExt2_Temp.Name, {mvarCadenaTraduccion(596) & " 2 (RADIO)"})
                    lstCtrl.Add(fRadio.nudRadioExt3_Temp.Name, {mvarCadenaTraduccion(596) & " 3 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt1_Nombre.Name, {mvarCadenaTraduccion(657) & " 1 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt2_Nombre.Name, {mvarCadenaTraduccion(657) & " 2 (RADIO)"})
                    lstCtrl.Add(fRadio.cmbRadioExt3_Nombre.Name, {mvarCadenaTraduccion(657) & " 3 (RADIO)"})

                    lstCtrl.Add(fRadio.txtRadioPIN.Name, {mvarCadenaTraduccion(717) & " (RADIO)"})
                    lstCtrl.Add(fRadio.nudRadioTiempoReset.Name, {mvarCadenaTraduccion(727) & " (RADIO)"})
                ' This case matches "GPS" and also the fConfiguracion form name without its first
                ' three characters, so both names give the same list.
                Case "GPS", fConfiguracion.Name.Substring(3)
                    '''PESTAñA GPS
                    lstCtrl.Add(fConfiguracion.txtComBluetoothPass.Name, {mvarCadenaTraduccion(20) & " (" & mvarCadenaTraduccion(148) & ")"})
                    lstCtrl.Add(fConfiguracion.nudFotoOffsetSeguridad.Name, {mvarCadenaTraduccion(570) & " (" & mvarCadenaTraduccion(144) & ")"})

                    lstCtrl.Add(fConfiguracion.cmbGpsZonasHorarias.Name, {mvarCadenaTraduccion(90) & " (" & mvarCadenaTraduccion(289) & ")"})
                    lstCtrl.Add(fConfiguracion.nudGpsHorarioVeranoMesIni.Name, {mvarCadenaTraduccion(87) & " (" & mvarCadenaTraduccion(289) & ")"})
                    lstCtrl.Add(fConfiguracion.nudGpsHorarioVeranoMesFin.Name, {mvarCadenaTraduccion(88) & " (" & mvarCadenaTraduccion(289) & ")"})

                    lstCtrl.Add(fConfiguracion.nudProMinutosSleepGps.Name, {mvarCadenaTraduccion(50)})
                    lstCtrl.Add(fConfiguracion.nudProMinutosWakeUpGps.Name, {mvarCadenaTraduccion(53)})
                    lstCtrl.Add(fConfiguracion.nudProMinSatelitesSincroGps.Name, {mvarCadenaTraduccion(52)})
                    lstCtrl.Add(fConfiguracion.nudProCalidadMinGps.Name, {mvarCadenaTraduccion(51)})
                    lstCtrl.Add(fConfiguracion.nudProTimeoutEfemerides.Name, {mvarCadenaTraduccion(48)})


                    lstCtrl.Add(fConfiguracion.nudGsmNumEstacion.Name, {mvarCadenaTraduccion(716)})
                    lstCtrl.Add(fConfiguracion.txtGsmPass.Name, {""})
                Case "EstGPSp1"
                    ''PESTAñA ESTADO//GPS
                    lstCtrl.Add(fConfiguracion.txtGpsFechaHoraUTC.Name, {"cano_utc", "cmes_utc", "cdia_utc", _
                                          "chora_utc", "cminuto_utc", "csegundo_utc"})
                    lstCtrl.Add(fConfiguracion.txtGpsFechaHoraLocal.Name, {"cano_local", "cmes_local", "cdia_local", _
                                          "chora_local", "cminuto_local", "csegundo_local"})
                Case "EstGPSp2"
                    lstCtrl.Add(fConfiguracion.txtGpsOrtoLocal.Name, {"timeOrtoLocal"})
                    lstCtrl.Add(fConfiguracion.txtGpsOcasoLocal.Name, {"timeOcasoLocal"})
                    lstCtrl.Add(fConfiguracion.lblGpsActualmenteEsHorarioVerano.Name, {"cverano_invierno"})
                    lstCtrl.Add(fConfiguracion.txtGpsSatelitesEnUso.Name, {"csatelites"})
                    lstCtrl.Add(fConfiguracion.txtGpsCalidadGPS.Name, {"cqgps"})

                Case "EstGPSp4"
                    lstCtrl.Add(fConfiguracion.txtGpsLatReal.Name, {"cgrados_latitud",
                                          "cminutos_latitud",
                                          "idiez_milesimas_minutos_latitud",
                                          "cnorte_sur"})
                    lstCtrl.Add(fConfiguracion.txtGpsLonReal.Name, {"cgrados_longitud",
                                          "cminutos_longitud",
                                          "idiez_milesimas_minutos_longitud",
                                          "ceste_oeste"})
                Case "ConfigPro"
                    ''PESTAñA CONFIGURACION/PROPIEDADES EN EL SISTEMA
                    lstCtrl.Add(fConfiguracion.nudProAlarmaBateriaON.Name, {mvarCadenaTraduccion(56)})
                    lstCtrl.Add(fConfiguracion.nudProAlarmaBateriaOFF.Name, {mvarCadenaTraduccion(55)})
                    lstCtrl.Add(fConfiguracion.txtProNsBaliza.Name, {"nsTELSAREX"})
                    lstCtrl.Add(fConfiguracion.txtProPartNumber.Name, {""})
                    lstCtrl.Add(fConfiguracion.nudProAlPanelSolar.Name, {mvarCadenaTraduccion(574)})
                    lstCtrl.Add(fConfiguracion.nudProPanelSolarDesactivado.Name, {mvarCadenaTraduccion(740)})
                    lstCtrl.Add(fConfiguracion.nudProPanelSolarActivado.Name, {mvarCadenaTraduccion(739)})
                    lstCtrl.Add(fConfiguracion.lblInfoVersionFirmware.Name, {"vfw"})
                    lstCtrl.Add(fConfiguracion.lblInfoVersionHardware.Name, {"vhw"})
                    lstCtrl.Add(fConfiguracion.txtInfoNombre.Name, {"cNombreBaliza"})

                Case "Test"

                    lstCtrl.Add(fTelemandos.txtTestTensionBateria.Name, {"fbateria"})
                    lstCtrl.Add(fTelemandos.txtTestCorrienteActualLeds.Name, {"lcorriente_medida_leds"})
                    lstCtrl.Add(fTelemandos.txtTestCorrientePanelSolar.Name, {"fcorriente_panel_solar"})
                    lstCtrl.Add(fTelemandos.txtTestTemperatura.Name, {"ftemperatura"})
                    lstCtrl.Add(fTelemandos.txtTestCorrienteLeds.Name, {"fcorriente_leds"})
                    lstCtrl.Add(fTelemandos.txtTestFotocelulaLux.Name, {"flux"})
                    lstCtrl.Add(fTelemandos.txtPWMAplicadoLeds.Name, {"cporcentaje_pwm"})

                Case "Alarmas_Test"
                    ''PESTAñA GENERAL=>test=>Alarmas
                    lstCtrl.Add(fTelemandos.txtTelemandosAlarmas.Name, {mvarCadenaTraduccion(318)})

                Case "Tel"

                Case Else
            End Select
            Return lstCtrl
        Catch ex As Exception
            MsgBoxOni(mvarCadenaTraduccion(560) & TipoIn, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Function
    ''' <summary>
    ''' Resets controls to their defaults; SoloPro limits the reset to the properties group at the
    ''' end. Under On Error Resume Next each line fails on its own, so a control missing from its
    ''' form does not stop the rest. GPS timing fields start at 1, the other numeric fields at 0,
    ''' text boxes start empty and the radio PIN starts as "1".
    ''' </summary>
    Public Sub Inicializar_Controles(ByVal Optional SoloPro As Boolean = False)
        'Uno por cada pestaña
        On Error Resume Next 'Por si alguno no esta en el formulario (integrado el fichero con más formularios).

        If Not SoloPro Then
            ''CONFIGURACION (tab) 
            '''GPS
            fConfiguracion.txtComBluetoothPass.Text = ""
            fConfiguracion.nudFotoOffsetSeguridad.Value = 0

            fConfiguracion.cmbGpsZonasHorarias.SelectedIndex = -1
            fConfiguracion.nudGpsHorarioVeranoMesIni.Value = 0
            fConfiguracion.nudGpsHorarioVeranoMesFin.Value = 0


            '''---- DE SOLO LECTURA TENDRIAN QUE ESTAR EN OTRO TAB.
            ''Posicionamiento. 
            fConfiguracion.txtGpsFechaHoraUTC.Text = ""
            fConfiguracion.txtGpsFechaHoraLocal.Text = ""
            fConfiguracion.txtGpsOrtoLocal.Text = ""
            fConfiguracion.txtGpsOcasoLocal.Text = ""
            fConfiguracion.lblGpsActualmenteEsHorarioVerano.Text = ""
            fConfiguracion.txtGpsSatelitesEnUso.Text = ""
            fConfiguracion.txtGpsCalidadGPS.Text = ""
            fConfiguracion.txtGpsSatelitesDetectados.Text = ""
            fConfiguracion.txtGpsLatReal.Text = ""
            fConfiguracion.txtGpsLonReal.Text = ""

            ''RADIO

            fRadio.nudRadioIdRed.Value = 0
            fRadio.cmbRadioPotencia.SelectedIndex = 0
            fRadio.nudRadioFrecuenciaActualizacionEstado.Value = 0
            fRadio.cmbRadioExt1_Funcionalidad.SelectedIndex = 0
            fRadio.cmbRadioExt2_Funcionalidad.SelectedIndex = 0
            fRadio.cmbRadioExt3_Funcionalidad.SelectedIndex = 0

            fRadio.cmbRadioExt1_Modo.SelectedIndex = 0
            fRadio.cmbRadioExt2_Modo.SelectedIndex = 0
            fRadio.cmbRadioExt3_Modo.SelectedIndex = 0

            fRadio.nudRadioExt1_Temp.Value = 0
            fRadio.nudRadioExt2_Temp.Value = 0
            fRadio.nudRadioExt3_Temp.Value = 0
            fRadio.cmbRadioExt1_Nombre.Text = ""
            fRadio.cmbRadioExt2_Nombre.Text = ""
            fRadio.cmbRadioExt3_Nombre.Text = ""

            fRadio.nudRadioTiempoReset.Value = 0

            fRadio.txtRadioPIN.Text = "1"

            ''PROPIEDADES
            fConfiguracion.txtInfoNombre.Text = ""

            ''telemandos
            fTelemandos.txtTestTensionBateria.Text = ""
            fTelemandos.txtTestCorrienteLeds.Text = ""
            fTelemandos.txtTestCorrientePanelSolar.Text = ""
            fTelemandos.txtTestCorrienteAcumuladaAh.Text = ""
            fTelemandos.txtTestTemperatura.Text = ""
            fTelemandos.txtTestFotocelulaLux.Text = ""
            fTelemandos.txtPWMAplicadoLeds.Text = ""
        End If


        ''CONFIGURACION/PROPIEDADES
        fConfiguracion.nudProMinutosSleepGps.Value = 1
        fConfiguracion.nudProMinutosWakeUpGps.Value = 1
        fConfiguracion.nudProMinSatelitesSincroGps.Value = 1
        fConfiguracion.nudProCalidadMinGps.Value = 1
        fConfiguracion.nudProTimeoutEfemerides.Value = 1

        fConfiguracion.nudProAlarmaBateriaON.Value = 0
        fConfiguracion.nudProAlarmaBateriaOFF.Value = 0
        fConfiguracion.txtProNsBaliza.Text = ""
        fConfiguracion.txtProPartNumber.Text = ""
        fConfiguracion.nudProAlPanelSolar.Value = 0
        fConfiguracion.nudProPanelSolarActivado.Value = 0
        fConfiguracion.nudProPanelSolarDesactivado.Value = 0
        fConfiguracion.txtInfoNombre.Text = ""
    End Sub
    ''' <summary>
    ''' Sets the text colour of the configuration, IoT and radio controls back to black, clearing
    ''' the red marks left by Rellenar_Controles. Syncfusion combos get the colour through their
    ''' read-only editor style. Under On Error Resume Next a failing line is skipped and the rest
    ''' still run.
    ''' </summary>
    Public Sub Controles_ForeColor_Black()
        'Uno por cada pestaña
        On Error Resume Next 'Por si alguno no esta en el formulario (integrado el fichero con más formularios).

        ''CONFIGURACION (tab) 
        '''GPS
        fConfiguracion.txtComBluetoothPass.ForeColor = Color.Black
        fConfiguracion.nudFotoOffsetSeguridad.ForeColor = Color.Black
        TryCast(fConfiguracion.cmbGpsZonasHorarias.Style.ReadOnlyEditorStyle, Syncfusion.WinForms.ListView.Styles.ComboBoxEditorStyleInfo).ForeColor = Color.Black

        fConfiguracion.nudGpsHorarioVeranoMesIni.ForeColor = Color.Black
        fConfiguracion.nudGpsHorarioVeranoMesFin.ForeColor = Color.Black


        '''---- DE SOLO LECTURA TENDRIAN QUE ESTAR EN OTRO TAB.
        ''Posicionamiento. 
        fConfiguracion.txtGpsFechaHoraUTC.ForeColor = Color.Black
        fConfiguracion.txtGpsFechaHoraLocal.ForeColor = Color.Black
        fConfiguracion.txtGpsOrtoLocal.ForeColor = Color.Black
        fConfiguracion.txtGpsOcasoLocal.ForeColor = Color.Black
        fConfiguracion.lblGpsActualmenteEsHorarioVerano.ForeColor = Color.Black
        fConfiguracion.txtGpsSatelitesEnUso.ForeColor = Color.Black
        fConfiguracion.txtGpsCalidadGPS.ForeColor = Color.Black
        fConfiguracion.txtGpsSatelitesDetectados.ForeColor = Color.Black
        fConfiguracion.txtGpsLatReal.ForeColor = Color.Black
        fConfiguracion.txtGpsLonReal.ForeColor = Color.Black

        ''GSM
        ''' Los componentes que necestien cambiar de color. 
        fConfiguracion.nudGsmNumEstacion.ForeColor = Color.Black
        fConfiguracion.txtGsmPass.ForeColor = Color.Black

        fIOT.cmbGsmExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbGsmExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbGsmExt1_Nombre.ForeColor = Color.Black
        fIOT.cmbGsmExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbGsmExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbGsmExt2_Nombre.ForeColor = Color.Black
        fIOT.cmbGsmExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbGsmExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbGsmExt3_Nombre.ForeColor = Color.Black
        fIOT.cmbGsmHardwardPeriferico.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.nudGsmCantidadSmsDia.ForeColor = Color.Black
        fIOT.nudGsmExt1_Temp.ForeColor = Color.Black
        fIOT.nudGsmExt2_Temp.ForeColor = Color.Black
        fIOT.nudGsmExt3_Temp.ForeColor = Color.Black
        fIOT.nudGsmOFF.ForeColor = Color.Black
        fIOT.nudGsmON.ForeColor = Color.Black
        fIOT.nudGsmServ_Puerto.ForeColor = Color.Black
        fIOT.chkIotSSL.ForeColor = Color.Black
        fIOT.txtGsmAPN.ForeColor = Color.Black
        fIOT.txtGsmServ_Direccion.ForeColor = Color.Black
        fIOT.txtGsmPassGPRS.ForeColor = Color.Black
        fIOT.txtGsmPIN.ForeColor = Color.Black
        fIOT.txtGsmPUK.ForeColor = Color.Black
        fIOT.txtGsmUsuarioGPRS.ForeColor = Color.Black
        fIOT.txtGsmServ_Usuario.ForeColor = Color.Black
        fIOT.txtGsmServ_Password.ForeColor = Color.Black
        fIOT.txtGsmServ_RutaMQTT.ForeColor = Color.Black
        fIOT.rbtnIoT_Off.ForeColor = Color.Black
        fIOT.rbtnIoT_Auto.ForeColor = Color.Black
        fIOT.cmbIOTtiempoDRX.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbIOTtiempoPag_IOT.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.cmbIOTtiempoPag_eMTC.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fIOT.txtIdMQTT.ForeColor = Color.Black
        fIOT.cmbGsmAutenticarAPN.Style.ReadOnlyEditorStyle.ForeColor = Color.Black

        fRadio.nudRadioIdRed.ForeColor = Color.Black
        fRadio.cmbRadioPotencia.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.nudRadioFrecuenciaActualizacionEstado.ForeColor = Color.Black
        fRadio.cmbRadioExt1_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.cmbRadioExt2_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.cmbRadioExt3_Funcionalidad.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.cmbRadioExt1_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.cmbRadioExt2_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.cmbRadioExt3_Modo.Style.ReadOnlyEditorStyle.ForeColor = Color.Black
        fRadio.nudRadioExt1_Temp.ForeColor = Color.Black
        fRadio.nudRadioExt2_Temp.ForeColor = Color.Black
        fRadio.nudRadioExt3_Temp.ForeColor = Color.Black
        fRadio.cmbRadioExt1_Nombre.ForeColor = Color.Black
        fRadio.cmbRadioExt2_Nombre.ForeColor = Color.Black
        fRadio.cmbRadioExt3_Nombre.ForeColor = Color.Black
        fRadio.txtRadioPIN.ForeColor = Color.Black
        fRadio.nudRadioTiempoReset.ForeColor = Color.Black

        ''PROPIEDADES
        fConfiguracion.nudProMinutosSleepGps.ForeColor = Color.Black
        fConfiguracion.nudProMinutosWakeUpGps.ForeColor = Color.Black
        fConfiguracion.nudProMinSatelitesSincroGps.ForeColor = Color.Black
        fConfiguracion.nudProCalidadMinGps.ForeColor = Color.Black
        fConfiguracion.nudProTimeoutEfemerides.ForeColor = Color.Black

        fConfiguracion.nudProAlarmaBateriaON.ForeColor = Color.Black
        fConfiguracion.nudProAlarmaBateriaOFF.ForeColor = Color.Black
        fConfiguracion.txtProNsBaliza.ForeColor = Color.Black
        fConfiguracion.txtProPartNumber.ForeColor = Color.Black
        fConfiguracion.nudProAlPanelSolar.ForeColor = Color.Black
        fConfiguracion.nudProPanelSolarActivado.ForeColor = Color.Black
        fConfiguracion.nudProPanelSolarDesactivado.ForeColor = Color.Black
        fConfiguracion.txtInfoNombre.ForeColor = Color.Black


    End Sub

    ''' <summary>
    ''' Merges the control lists of 14 screen names into lstCtrlGeneral, then adds four labels from
    ''' frmMain. Names that GetListaControles does not handle add nothing, and "IOT" is not in the
    ''' array, so IoT controls appear in range warnings under their bare names. The four direct Add
    ''' calls throw on a second run, which shows message boxes with the error text.
    ''' </summary>
    Public Sub CargarListaControlesGeneral()
        Dim ctrlName As String = ""
        Dim x As Integer = -1
        Try
            ''Listamos los controles existentes en todos los formularios y los almacenamos en la lista ''lstCtrlGeneral''
            Dim ArrListado() As String = New String() {"Comunicacion", "Radio", "Fotocelula", "GPS", "EstGPSp1", "EstGPSp2", "EstGPSp3", "EstGPSp4", "ConfigPro", "Calculos", "Rtm23", "Test", "Alarmas_Test", "Alarmas_Info"}
            Dim lstCtrls As New SortedList(Of String, String())
            For Each tmpItem As String In ArrListado
                ctrlName = tmpItem
                lstCtrls = GetListaControles(tmpItem)
                For x = 0 To lstCtrls.Count - 1
                    Try
                        ' ContainsKey keeps the first label when several lists name the same
                        ' control.
                        If Not lstCtrlGeneral.ContainsKey(lstCtrls.Keys(x)) Then
                            lstCtrlGeneral.Add(lstCtrls.Keys(x), lstCtrls.Values(x))
                        End If
                    Catch ex As Exception
                        MsgBoxOni(ex.Message & " " & ctrlName & " " & x, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
                    End Try
                Next
            Next

            ''Añadimos las etiquetas/controles del formulario MAIN que pudieran necesitarse en una ventana emergente. 
            ctrlName = "Estado"
            ' Colons are removed from these translated labels because the warnings add ": " after
            ' the label themselves.
            lstCtrlGeneral.Add("lblEmergencia", {mvarCadenaTraduccion(160).Replace(":", "")})

            lstCtrlGeneral.Add("txtMainModoFotocelula", {mvarCadenaTraduccion(155).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainGpsActivo", {mvarCadenaTraduccion(154).Replace(":", "")})
            lstCtrlGeneral.Add("txtMainVbat", {"Vbat"})
        Catch ex As Exception
            MsgBoxOni(ex.Message & " " & ctrlName & " " & x, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub
End Module
