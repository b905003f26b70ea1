' Keeps the application's settings in one module-level strSettings value and mirrors them to an
' appSettings file beside the executable, one key per structure field. At start-up
' Establecer_Fichero_Configuracion fills the structure with defaults and opens the file into
' sConfig. Montar_Fichero_Configuracion then walks the fields by reflection, adding missing keys
' from the defaults and reading present ones back through WriteSettings. Save later copies every
' field into sConfig and writes the file, so it depends on that start-up pass having run. The
' password field is protected per user on disk and decoded on load.
Imports System.Configuration
Imports System.IO
Module ModSettings
    ''' <summary>
    ''' Este Módulo contiene el script para almacenar la configuración del software
    ''' Se almacena en el fichero smartcom.config.exe
    ''' Esta práctica se rige para resolver problemas de persistencia de la estructura en .NET
    ''' 
    ''' </summary>

#Region "Structures"

    ''' <summary>
    ''' Only the file name; Establecer_Fichero_Configuracion places it in the directory of the
    ''' executable's own config file.
    ''' </summary>
    Private ConfigFileName As String = "smartcom.config.exe"
    Public sConfig As Configuration
    ''' <summary>
    ''' Single shared copy that the rest of the program reads and edits; Save writes from here.
    ''' </summary>
    Public MySettings As strSettings

    ''' <summary>
    ''' Each field name is used verbatim as its key in the file, so renaming a field orphans the
    ''' stored value and the next load writes the default under the new name.
    ''' </summary>
    Public Structure strSettings

        Dim Idioma As String ' ENG - Español
        Dim TipoUsuario As Integer
        Dim PuertoCOM As String ' - Idem. en Configuration Manager 
        Dim ConexionIP_IP As String
        Dim ConexionIP_Puerto As String
        Dim ConexionGPRS_IP As String
        Dim ConexionGPRS_Puerto As String
        Dim ActualizacionAuto As Boolean
        Dim frmSeleccion_Modelo As String
        Dim TipoComunicacion As Integer
        Dim NombreBalizaBT As String
        Dim MacBalizaBT As String

        Dim ConexionMQTT_Direccion As String
        Dim ConexionMQTT_Puerto As String
        Dim ConexionMQTT_Usuario As String
        Dim ConexionMQTT_Pass As String
        Dim ConexionMQTT_Ssl As Integer
        Dim ConexionMQTT_Topic As String

        'tLan
        Dim paInt As String
        Dim TimeOut As Integer

        ''' <summary>
        ''' Reads from the module-level MySettings, not from the instance it is called on. A key
        ''' absent from the file yields Nothing from the indexer, which throws and lands in the
        ''' error box, as does a Nothing sConfig, so the load pass must have run. Numbers and
        ''' Booleans become text on assignment, e.g. TimeOut 1 becomes "1" and ActualizacionAuto
        ''' becomes "True".
        ''' </summary>
        Public Sub Save()
            Try
                sConfig.AppSettings.Settings("Idioma").Value = MySettings.Idioma
                sConfig.AppSettings.Settings("TipoUsuario").Value = MySettings.TipoUsuario
                sConfig.AppSettings.Settings("PuertoCOM").Value = MySettings.PuertoCOM
                sConfig.AppSettings.Settings("ConexionIP_IP").Value = MySettings.ConexionIP_IP
                sConfig.AppSettings.Settings("ConexionIP_Puerto").Value = MySettings.ConexionIP_Puerto
                sConfig.AppSettings.Settings("ConexionGPRS_IP").Value = MySettings.ConexionGPRS_IP
                sConfig.AppSettings.Settings("ConexionGPRS_Puerto").Value = MySettings.ConexionGPRS_Puerto
                sConfig.AppSettings.Settings("ActualizacionAuto").Value = MySettings.ActualizacionAuto
                sConfig.AppSettings.Settings("frmSeleccion_Modelo").Value = MySettings.frmSeleccion_Modelo
                sConfig.AppSettings.Settings("TipoComunicacion").Value = MySettings.TipoComunicacion
                sConfig.AppSettings.Settings("NombreBalizaBT").Value = MySettings.NombreBalizaBT
                sConfig.AppSettings.Settings("MacBalizaBT").Value = MySettings.MacBalizaBT

                sConfig.AppSettings.Settings("ConexionMQTT_Direccion").Value = MySettings.ConexionMQTT_Direccion
                sConfig.AppSettings.Settings("ConexionMQTT_Puerto").Value = MySettings.ConexionMQTT_Puerto
                sConfig.AppSettings.Settings("ConexionMQTT_Usuario").Value = MySettings.ConexionMQTT_Usuario
                ' The broker password is stored protected for the current user, not as plain text.
                sConfig.AppSettings.Settings("ConexionMQTT_Pass").Value = ProtegerTexto(MySettings.ConexionMQTT_Pass)
                sConfig.AppSettings.Settings("ConexionMQTT_Ssl").Value = MySettings.ConexionMQTT_Ssl
                sConfig.AppSettings.Settings("ConexionMQTT_Topic").Value = MySettings.ConexionMQTT_Topic

                sConfig.AppSettings.Settings("paInt").Value = MySettings.paInt
                sConfig.AppSettings.Settings("TimeOut").Value = MySettings.TimeOut

                ' Full mode writes every setting, not only the changed ones.
                sConfig.Save(ConfigurationSaveMode.Full)


            Catch ex As Exception
                MsgBoxOni("Config Error [6]: " & ex.Message, vbExclamation)
            End Try
        End Sub

    End Structure

#End Region

#Region "Loads"

    ''' <summary>
    ''' Declared as a Function but returns nothing and is called only for its effect. These values
    ''' last only for keys the file lacks, because Montar_Fichero_Configuracion overwrites the rest
    ''' from the file.
    ''' </summary>
    Private Function DefaultSettingsValues()
        ' Establece los valores por defecto de las configuraciones de la APP
        ' No utilizar en reinicio de configuración.
        Try

            MySettings.Idioma = "ENG"
            MySettings.TipoUsuario = 0
            MySettings.PuertoCOM = ""
            MySettings.ConexionIP_IP = ""
            MySettings.ConexionIP_Puerto = ""
            MySettings.ConexionGPRS_IP = ""
            MySettings.ConexionGPRS_Puerto = ""
            MySettings.ActualizacionAuto = True
            MySettings.frmSeleccion_Modelo = ""
            MySettings.TipoComunicacion = 0

            MySettings.NombreBalizaBT = ""
            MySettings.MacBalizaBT = ""

            MySettings.ConexionMQTT_Direccion = ""
            MySettings.ConexionMQTT_Puerto = ""
            MySettings.ConexionMQTT_Usuario = ""
            MySettings.ConexionMQTT_Pass = ""
            MySettings.ConexionMQTT_Ssl = 0
            MySettings.ConexionMQTT_Topic = ""

            ' Configuraciones para tLan - Tcp y datos de la baliza
            MySettings.paInt = ""

            MySettings.TimeOut = 1

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Maps a key name to the current field value when Montar_Fichero_Configuracion adds a missing
    ''' key; a name with no branch falls off the end and returns Nothing. The password comes back
    ''' unprotected, but at load time it is still the empty default, for which plain and protected
    ''' text are the same.
    ''' </summary>
    Private Function ReadSettings(vbleIn As String)
        Try
            If vbleIn = "Idioma" Then Return MySettings.Idioma
            If vbleIn = "TipoUsuario" Then Return MySettings.TipoUsuario
            If vbleIn = "PuertoCOM" Then Return MySettings.PuertoCOM
            If vbleIn = "ConexionIP_IP" Then Return MySettings.ConexionIP_IP
            If vbleIn = "ConexionIP_Puerto" Then Return MySettings.ConexionIP_Puerto
            If vbleIn = "ConexionGPRS_IP" Then Return MySettings.ConexionGPRS_IP
            If vbleIn = "ConexionGPRS_Puerto" Then Return MySettings.ConexionGPRS_Puerto
            If vbleIn = "ActualizacionAuto" Then Return MySettings.ActualizacionAuto
            If vbleIn = "frmSeleccion_Modelo" Then Return MySettings.frmSeleccion_Modelo
            If vbleIn = "TipoComunicacion" Then Return MySettings.TipoComunicacion
            If vbleIn = "NombreBalizaBT" Then Return MySettings.NombreBalizaBT
            If vbleIn = "MacBalizaBT" Then Return MySettings.MacBalizaBT

            If vbleIn = "ConexionMQTT_Direccion" Then Return MySettings.ConexionMQTT_Direccion
            If vbleIn = "ConexionMQTT_Puerto" Then Return MySettings.ConexionMQTT_Puerto
            If vbleIn = "ConexionMQTT_Usuario" Then Return MySettings.ConexionMQTT_Usuario
            If vbleIn = "ConexionMQTT_Pass" Then Return MySettings.ConexionMQTT_Pass
            If vbleIn = "ConexionMQTT_Ssl" Then Return MySettings.ConexionMQTT_Ssl
            If vbleIn = "ConexionMQTT_Topic" Then Return MySettings.ConexionMQTT_Topic

            If vbleIn = "paInt" Then Return MySettings.paInt
            If vbleIn = "TimeOut" Then Return MySettings.TimeOut

            ' Retorna un null
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Values arrive as strings from the file and are converted late-bound into each field's type,
    ''' so "0" fills TipoUsuario and "True" fills ActualizacionAuto. A value that will not convert,
    ''' such as "abc" for TimeOut, throws, is swallowed and leaves that field at its default; only
    ''' one branch matches, so no other field is affected.
    ''' </summary>
    Private Sub WriteSettings(vbleIn As String, valueIn As Object)
        ' Escribe en la estructura las configuraciones vienen del fichero 
        ' No utilizar para reseteo de configuraciones
        Try
            If vbleIn = "Idioma" Then MySettings.Idioma = valueIn
            If vbleIn = "TipoUsuario" Then MySettings.TipoUsuario = valueIn
            If vbleIn = "PuertoCOM" Then MySettings.PuertoCOM = valueIn
            If vbleIn = "ConexionIP_IP" Then MySettings.ConexionIP_IP = valueIn
            If vbleIn = "ConexionIP_Puerto" Then MySettings.ConexionIP_Puerto = valueIn
            If vbleIn = "ConexionGPRS_IP" Then MySettings.ConexionGPRS_IP = valueIn
            If vbleIn = "ConexionGPRS_Puerto" Then MySettings.ConexionGPRS_Puerto = valueIn
            If vbleIn = "ActualizacionAuto" Then MySettings.ActualizacionAuto = valueIn
            If vbleIn = "frmSeleccion_Modelo" Then MySettings.frmSeleccion_Modelo = valueIn
            If vbleIn = "TipoComunicacion" Then MySettings.TipoComunicacion = valueIn
            If vbleIn = "NombreBalizaBT" Then MySettings.NombreBalizaBT = valueIn
            If vbleIn = "MacBalizaBT" Then MySettings.MacBalizaBT = valueIn

            If vbleIn = "ConexionMQTT_Direccion" Then MySettings.ConexionMQTT_Direccion = valueIn
            If vbleIn = "ConexionMQTT_Puerto" Then MySettings.ConexionMQTT_Puerto = valueIn
            If vbleIn = "ConexionMQTT_Usuario" Then MySettings.ConexionMQTT_Usuario = valueIn
            ' Decoded here so the structure always holds the plain password, which Save protects
            ' again.
            If vbleIn = "ConexionMQTT_Pass" Then MySettings.ConexionMQTT_Pass = DesprotegerTexto(valueIn)
            If vbleIn = "ConexionMQTT_Ssl" Then MySettings.ConexionMQTT_Ssl = valueIn
            If vbleIn = "ConexionMQTT_Topic" Then MySettings.ConexionMQTT_Topic = valueIn

            If vbleIn = "paInt" Then MySettings.paInt = valueIn
            If vbleIn = "TimeOut" Then MySettings.TimeOut = valueIn

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Encrypts a secret for the current user (ProtectedData) and gives it as Base64 text; empty
    ''' text stays empty.
    ''' </summary>
    Private Function ProtegerTexto(Texto As String) As String
        If Texto = "" Then Return ""
        ' CurrentUser scope ties the cipher text to this Windows account, so the same file read
        ' under another account cannot be decoded; no extra entropy is mixed in.
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(Texto), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Reverses ProtegerTexto. Text that was not protected, as in a file saved before the
    ''' password was, comes back as it is.
    ''' </summary>
    Private Function DesprotegerTexto(Texto As String) As String
        Try
            ' Any failure, whether the text is not Base64 or cannot be decrypted for this user,
            ' returns the stored text unchanged, and that text then becomes the password.
            Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(Texto), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return Texto
        End Try
    End Function

    ''' <summary>
    ''' Must run before any Save; defaults go in first so that keys missing from the file are
    ''' created with them.
    ''' </summary>
    Public Sub Establecer_Fichero_Configuracion()
        ' Origen: frmSplash

        Try

            DefaultSettingsValues()
            ' Obtiene el directorio base de la aplicación
            Dim sPath As String = Path.GetDirectoryName(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).FilePath)
            ' Trata de abrir el fichero de configuración y lo crea si no existe
            Dim ConfigFile As New ExeConfigurationFileMap With {.ExeConfigFilename = sPath & "\" & ConfigFileName}
            ' A file that does not exist yet gives an empty configuration, and the save at the end
            ' of the load pass creates it.
            sConfig = ConfigurationManager.OpenMappedExeConfiguration(ConfigFile, ConfigurationUserLevel.None)
            Montar_Fichero_Configuracion()

        Catch ex As Exception
            MsgBoxOni("File Config Error [1]: " & ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub Montar_Fichero_Configuracion()
        ' Origen: Set_ConfigFile
        Try
            ' Snapshot of the keys present before this pass, so keys added inside the loop do not
            ' change what it checks.
            Dim strColl As String() = sConfig.AppSettings.Settings.AllKeys
            Dim member As String = ""

            ' GetFields returns the public instance fields, which include every Dim in the
            ' structure. A new field therefore needs branches in ReadSettings, WriteSettings and
            ' Save, or its key is added with Nothing and its file value never reaches the
            ' structure.
            For Each fieldInfo As System.Reflection.FieldInfo In GetType(strSettings).GetFields
                member = fieldInfo.Name
                If Not strColl.Contains(member) Then
                    sConfig.AppSettings.Settings.Add(member, ReadSettings(member))
                Else
                    WriteSettings(member, sConfig.AppSettings.Settings(member).Value)
                End If
            Next

            ' Writes back at once so the file ends up holding a key for every field, which Save
            ' relies on.
            sConfig.Save(ConfigurationSaveMode.Full)

        Catch ex As Exception
            MsgBoxOni("File Config Error [2]: " & ex.Message, vbExclamation)
        End Try

    End Sub


#End Region

End Module
