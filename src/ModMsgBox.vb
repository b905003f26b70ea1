Module ModMsgBox

    ''' <summary>
    ''' Holds the answer of the last box; it is reset to No before each dialog, so No comes back
    ''' unless something sets it while the dialog is open.
    ''' </summary>
    Public mvarRespuestaMsgBoxOni As MsgBoxResult = MsgBoxResult.No

    Public Function MsgBoxOni(ByVal Cuerpo As String, Icono As MsgBoxStyle, Optional Btn As MsgBoxStyle = MsgBoxStyle.OkCancel, Optional Titulo As String = "", Optional frmPropietario As Form = Nothing) As MsgBoxResult
        Try
            ' El titulo es el nombre del propietario o el nombre de la APP
            ' Si se pasa un formulario será propietario

            ' Control de Vacios y valida parámetros
            Try
                ' Reading frmMain sits in its own Try so a failure there does not abort the box.
                If frmMain.Visible AndAlso IsNothing(frmPropietario) Then

                    ' Si  es vacio tratar de asignar el propietario
                    frmPropietario = frmMain
                End If
                If Titulo = "" Then
                    Titulo = frmMain.lblTitulo.Text
                End If
            Catch ex As Exception
                ' Any failure above also replaces a caller-supplied title with this fixed name and
                ' leaves no owner.
                Titulo = "Smartcom 360"
            End Try


            ' Configura formulario
            Dim mvarForm As New frmMsgbox
            ' Simula una propiedad de un SystemBox
            mvarForm.mvarCuerpo = Cuerpo
            ' Ahora indicamos el tipo de caja y palabras claves de personalizacion 
            mvarForm.mvarIcono = Icono
            mvarForm.mvarBtn = Btn
            ' Titulo del Formulario
            mvarForm.mvarTitulo = Titulo
            ' ShowDialog only accepts a top-level form.
            mvarForm.TopLevel = True

            ' Asigna dimensiones del formulario
            If Cuerpo.Length >= 43679 Then
                ' Controla longitudes máximas de texto
                Dim sT As String = Mid(Cuerpo, 1, 100)
                ' Starting at Length-100 keeps the last 101 characters, so a 50000-character body
                ' becomes 100 + " [...] " + 101 = 208 characters, and that shorter text is what
                ' gets measured below.
                Dim sB As String = Mid(Cuerpo, Cuerpo.Length - 100, Cuerpo.Length)
                Cuerpo = sT & " [...] " & sB
                ' The form already received the full text above, so it has to be replaced here.
                mvarForm.mvarCuerpo = Cuerpo
            End If

            ' Monta el formulario para obtener sus propiedades de tamaño segun el cuerpo

            Dim cTexto As Size = TextRenderer.MeasureText(Cuerpo, mvarForm.lblCuerpo.Font)
            Dim tWidth As Integer = cTexto.Width
            Dim tHeight As Integer = cTexto.Height
            Dim multiplicador As Integer = 0


            ' Factor de corrección relativo a los textos. 
            ' Se calculado para fuentes de 12 
            ' A medida que crece el Width se hace bajar el factor de corrección
            ' Al crecer de Width, se estrecha el formulario

            If tWidth > 900 Then

                ' Redimensiones del Form
                Do Until tWidth / 2 / (tHeight * 2) <= 1.3
                    ' Calcular nuevas medidas y aumentar multiplicador
                    tWidth = CType(tWidth / 2, Integer)
                    ' Each pass halves the width and doubles the height until width/(4*height) <=
                    ' 1.3. Text measuring 2000x20 goes to 1000x40, then 500x80, then 250x160,
                    ' which gives a 335x260 form.
                    tHeight = tHeight * 2
                    multiplicador = multiplicador + 1
                Loop

                mvarForm.Width = tWidth + 85
                mvarForm.Height = tHeight + 100
            Else
                ' mas pendiente mas horizontal
                mvarForm.Width = CType(cTexto.Width / 3, Integer) + 85

            End If


            mvarRespuestaMsgBoxOni = MsgBoxResult.No
            ' An owner is used only while it is visible; otherwise the box opens unowned.
            If Not IsNothing(frmPropietario) AndAlso frmPropietario.Visible Then
                mvarForm.ShowDialog(frmPropietario)

            Else
                mvarForm.ShowDialog()
            End If
            mvarForm.Dispose()

            Return mvarRespuestaMsgBoxOni

        Catch ex As Exception
            ' A box that could not be shown counts as No, never as a confirmation.
            Return MsgBoxResult.No
        End Try
    End Function

End Module
