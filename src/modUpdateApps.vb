Imports System.IO

Module modUpdateApps


    '->devuelve "ERROR_CHANGELOG" si error
    '->devuelve "VERSION_ACTUALIZADA_OK" si no hay version nueva
    '->devuelve el texto de la descarga de la version nueva si la hay
    Public Function BuscarActualizaciones(URI As String, AppVersionActual As String, EsRevisionAutomaticaIn As Boolean) As String

        Try

            Dim partesversion() As String = Split(AppVersionActual, ".")


            'sacar version actual numerica: Major, minor, build, revision
            Dim Version_Vigente_major As Integer = CInt(partesversion(0))
            Dim Version_Vigente_minor As Integer = CInt(partesversion(1))
            Dim Version_Vigente_build As Integer = 0
            Dim Version_Vigente_revision As Integer = 0
            If partesversion.Length > 2 Then Version_Vigente_build = CInt(partesversion(2))
            If partesversion.Length > 3 Then Version_Vigente_revision = CInt(partesversion(3))

            ' Create a request for the URL. 
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(URI)
            ' If required by the server, set the credentials.
            request.Credentials = System.Net.CredentialCache.DefaultCredentials
            ' Get the response.
            Dim response As System.Net.WebResponse = Nothing
            Try
                response = request.GetResponse()
            Catch ex As System.Net.WebException
                If EsRevisionAutomaticaIn = False Then
                    If ex.Status = Net.WebExceptionStatus.NameResolutionFailure Then
                        MsgBoxOni(mvarCadenaTraduccion(830), MsgBoxStyle.Exclamation)
                    ElseIf ex.Status = Net.WebExceptionStatus.ProtocolError Then
                        MsgBoxOni(mvarCadenaTraduccion(588), MsgBoxStyle.Exclamation)
                    Else
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    End If
                End If
                Return "ERROR_CHANGELOG"
            End Try

            ' Display the status .
            Console.WriteLine(CType(response, System.Net.HttpWebResponse).StatusDescription)

            If Trim(CType(response, System.Net.HttpWebResponse).StatusDescription) <> "OK" Then
                If EsRevisionAutomaticaIn = False Then
                    MsgBoxOni(mvarCadenaTraduccion(590), MsgBoxStyle.Information)
                End If
                response.Close()
                Return "ERROR_CHANGELOG"
            End If

            ' Get the stream containing content returned by the server.
            Dim dataStream As Stream = response.GetResponseStream()
            ' Open the stream using a StreamReader for easy access.
            ' UTF8 ES CHEVERE PARA QUE LOS ACENTOS, ETC APAREZCA EN NOTEPAD BLOC DE NOTAS
            Dim reader As New StreamReader(dataStream, System.Text.Encoding.UTF8, False)
            ' Read the content.
            Dim responseFromServer As String = reader.ReadToEnd()
            ' Display the content.
            Console.WriteLine(responseFromServer)
            ' Clean up the streams.
            reader.Close()
            response.Close()


            Dim versiones = Split(responseFromServer, "* Version:")


            Dim Version_Buscada As String = ""
            Dim partes() As String
            Dim VERSION_Buscada_vector() As String = {}
            Dim retval As String = ""

            For ixversion = 0 To versiones.Length - 1


                'ahora voy buscando por versiones
                If Trim(versiones(ixversion)) <> "" Then

                    'partirlo para quitar primera linea que es version, esta vacia y ultima linea aunque puede ser que haya versiones con enters entre medio de las vueltas de carro
                    partes = Split(versiones(ixversion), vbNewLine)

                    'ahora calcular version de esa parte 
                    Version_Buscada = Trim(partes(0))
                    Version_Buscada = Trim(RevisarFw_Numeric(Version_Buscada)) '->sacar la b y la c para pasarla a .01 .02...

                    VERSION_Buscada_vector = Split(Version_Buscada, ".")

                    If VERSION_Buscada_vector.Length = 2 Then
                        ReDim Preserve VERSION_Buscada_vector(3)
                        VERSION_Buscada_vector(2) = 0
                        VERSION_Buscada_vector(3) = 0
                    ElseIf VERSION_Buscada_vector.Length = 3 Then
                        ReDim Preserve VERSION_Buscada_vector(3)
                        VERSION_Buscada_vector(3) = 0
                    End If


                    frmDownload.VERSION_NUEVA = "" 'inicializar cada vez que entre aqui
                    If VERSION_Buscada_vector.Length >= 3 Then
                        If CDbl(VERSION_Buscada_vector(0)) > Version_Vigente_major Then
                            frmDownload.VERSION_NUEVA = Version_Buscada

                            retval = Trim(partes(1).Replace("*", "").Replace("File:", ""))
                            Exit For '************************LO HAGO CON RETVAL PORQUE CON FRMDOWNLOAD VERSION NUEVA ME DA PROBLEMAS A VECES Y ES NOTHING
                        ElseIf CDbl(VERSION_Buscada_vector(0)) = Version_Vigente_major And CDbl(VERSION_Buscada_vector(1)) > Version_Vigente_minor Then
                            frmDownload.VERSION_NUEVA = Version_Buscada

                            retval = Trim(partes(1).Replace("*", "").Replace("File:", ""))
                            Exit For '************************LO HAGO CON RETVAL PORQUE CON FRMDOWNLOAD VERSION NUEVA ME DA PROBLEMAS A VECES Y ES NOTHING
                        ElseIf CDbl(VERSION_Buscada_vector(0)) = Version_Vigente_major And CDbl(VERSION_Buscada_vector(1)) = Version_Vigente_minor And CDbl(VERSION_Buscada_vector(2)) > Version_Vigente_build Then
                            frmDownload.VERSION_NUEVA = Version_Buscada

                            retval = Trim(partes(1).Replace("*", "").Replace("File:", ""))
                            Exit For '************************LO HAGO CON RETVAL PORQUE CON FRMDOWNLOAD VERSION NUEVA ME DA PROBLEMAS A VECES Y ES NOTHING
                        ElseIf CDbl(VERSION_Buscada_vector(0)) = Version_Vigente_major And CDbl(VERSION_Buscada_vector(1)) = Version_Vigente_minor And CDbl(VERSION_Buscada_vector(2)) = Version_Vigente_build And CDbl(VERSION_Buscada_vector(3)) > Version_Vigente_revision Then
                            frmDownload.VERSION_NUEVA = Version_Buscada

                            retval = Trim(partes(1).Replace("*", "").Replace("File:", ""))
                            Exit For '************************LO HAGO CON RETVAL PORQUE CON FRMDOWNLOAD VERSION NUEVA ME DA PROBLEMAS A VECES Y ES NOTHING
                        End If
                    End If
                End If
            Next

            'mostrar parametros
            If retval = "" Then
                If EsRevisionAutomaticaIn = False Then
                    MsgBoxOni(mvarCadenaTraduccion(589), MsgBoxStyle.Information)
                End If
                Return "VERSION_ACTUALIZADA_OK"
            End If

            ' en la siguiente vuelta de ixversion puse la parte anterior y no iria errores en las formatos

            For ixversion = 0 To versiones.Length - 1

                'nuevo
                If versiones(ixversion) <> "" Then

                    'partirlo para quitar primera linea que es version, esta vacia y ultima linea aunque puede ser que haya versiones con enters entre medio de las vueltas de carro
                    partes = Split(versiones(ixversion), vbNewLine)

                    frmDownload.RichTextBox1.AppendText(vbNewLine)
                    frmDownload.RichTextBox1.SelectionStart = frmDownload.RichTextBox1.TextLength
                    frmDownload.RichTextBox1.SelectionColor = System.Drawing.Color.FromArgb(255, 0, 74, 112)
                    frmDownload.RichTextBox1.SelectionFont = New Drawing.Font(frmDownload.RichTextBox1.Font, FontStyle.Bold)
                    frmDownload.RichTextBox1.AppendText("  Version: " & partes(0) & vbNewLine)


                    frmDownload.RichTextBox1.AppendText(vbNewLine)



                    'nuevo
                    For ixparte = 1 To partes.Length - 1

                        If partes(ixparte) <> "" Then

                            If InStr(partes(ixparte), "Log:") = 0 Then
                                If InStr(partes(ixparte), "File:") = 0 Then
                                    frmDownload.RichTextBox1.SelectionStart = frmDownload.RichTextBox1.TextLength
                                    frmDownload.RichTextBox1.SelectionFont = frmDownload.RichTextBox1.Font
                                    frmDownload.RichTextBox1.SelectionColor = System.Drawing.Color.FromArgb(255, 0, 0, 0)
                                    frmDownload.RichTextBox1.AppendText(partes(ixparte) & vbNewLine)
                                End If
                            End If
                        End If

                    Next

                End If


            Next


            If EsRevisionAutomaticaIn = True Then
                'devolver texto de la descarga partes(1)
                Return retval
            End If

            MsgBoxOni(mvarCadenaTraduccion(585) & ": " & Version_Buscada & vbNewLine, MsgBoxStyle.Information)

            Return retval
        Catch ex As Exception
            If EsRevisionAutomaticaIn = False Then
                MsgBoxOni("Error changelog: " & ex.Message, MsgBoxStyle.Exclamation)
            End If
            Return "ERROR_CHANGELOG"
        End Try

    End Function

    '->devuelve cadena vacia si no encuentra nada
    Private Function BuscarStrVector(partes() As String, Tag As String, ByRef posinicio As Integer) As String
        Try
            Dim ix As Integer
            For ix = posinicio To partes.Length - 1
                If InStr(partes(ix), Tag) > 0 Then
                    posinicio = ix
                    Return partes(ix)
                End If
            Next

            Return ""
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' Download a resource from the Web.
    Public Function DescargarFicheroWeb(ByVal URI As String, ByVal destino As String, ByVal overwrite As Boolean) As Boolean
        Try
            Dim myUri As New Uri(URI)
            ' Download the Web resource and save it into the current filesystem folder.
            ' Without the runtime's progress dialog (showUI False): under Mono it throws before downloading.
            My.Computer.Network.DownloadFile(myUri, destino, System.Net.CredentialCache.DefaultCredentials, False, 100000, overwrite)
            Return True
        Catch ex As Exception
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

End Module
