Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports elnevo

''' <summary>
''' The update check against a changelog that the test serves from 127.0.0.1, the download form,
''' the download, and the about box.
''' </summary>
Public Class UpdateTests

    <Fact>
    Public Sub NewerVersionOpensDownloadFormWithItsChanges()
        Using web As New Servidor("* Version: 1.0.0" & vbCrLf & "* File: coord_1.0.0.exe" & vbCrLf & "- Radio page reads the channel again" & vbCrLf & vbCrLf &
                                  "* Version: 0.0.11" & vbCrLf & "* File: coord_0.0.11.exe" & vbCrLf & "- First release" & vbCrLf)
            Dim visto As String = ""
            Dim fichero As String = ""
            Dim mensajes = Ui.MensajesDe(Sub()
                                             ' Setting the default instance to Nothing makes the
                                             ' next access through Formas build a fresh download
                                             ' form, so state left by an earlier test cannot leak
                                             ' in.
                                             Formas.frmDownload = Nothing
                                             fichero = modUpdateApps.BuscarActualizaciones(web.Carpeta & "smartcom_coord.log", ModConstantes.CTE_VERSION, True)
                                             ' handed on and shown as Comprobar_Actualizaciones does at start
                                             Formas.frmDownload.URL_DESCARGA = web.Carpeta & fichero
                                             ' The watcher must be armed before ShowDialog,
                                             ' because ShowDialog blocks until the form closes.
                                             ' The watcher's timer ticks inside the dialog's modal
                                             ' loop and closes it from there.
                                             AlAbrir(Formas.frmDownload, Sub()
                                                                             visto = Formas.frmDownload.lblVersionNueva.Text & vbLf & Formas.frmDownload.RichTextBox1.Text
                                                                             Formas.frmDownload.btnCerrar2.PerformClick()
                                                                         End Sub)
                                             Formas.frmDownload.ShowDialog()
                                         End Sub)
            Assert.Empty(mensajes)
            Assert.Equal("coord_1.0.0.exe", fichero)
            ' 1.0.0 is listed first and is newer, so it is the version shown and the file
            ' returned. The older 0.0.11 entry still has its change text shown.
            Assert.StartsWith(Ui.Texto(585) & ": 1.0.0" & vbLf, visto)
            Assert.Contains("Version:  1.0.0", visto)
            Assert.Contains("- Radio page reads the channel again", visto)
            Assert.Contains("- First release", visto)
            ' The "* File:" lines give the name to download and are kept out of the text the user
            ' reads.
            Assert.DoesNotContain("File:", visto)
            Assert.False(Ui.Run(Function() Formas.frmDownload.Visible))
            ' Reset afterwards so later tests and the program get a new download form.
            Ui.Run(Sub() Formas.frmDownload = Nothing)
        End Using
    End Sub

    <Theory>
    <InlineData("0.0.12", "coord.exe")>
    <InlineData("0.0.11", "VERSION_ACTUALIZADA_OK")>
    <InlineData("0.1", "coord.exe")>
    <InlineData("0.x", "ERROR_CHANGELOG")>
    Public Sub VersionRule(version As String, esperado As String)
        ' a newer build; the same version; a missing field, taken as 0; a field that is no number
        Using web As New Servidor("* Version: " & version & vbCrLf & "* File: coord.exe" & vbCrLf & "- change" & vbCrLf)
            Dim resultado As String = ""
            ' No outcome, including the error one, shows a message box. For "0.1", the missing
            ' third field makes it 0.1.0, and its second field 1 beats the 0 of 0.0.11, so the
            ' build counts as newer.
            Assert.Empty(Ui.MensajesDe(Sub() resultado = modUpdateApps.BuscarActualizaciones(web.Carpeta & "smartcom_coord.log", ModConstantes.CTE_VERSION, True)))
            Assert.Equal(esperado, resultado)
            Ui.Run(Sub() Formas.frmDownload = Nothing)
        End Using
    End Sub

    <Fact>
    Public Sub UnreachableChangelogIsAnError()
        ' The server is disposed before the check runs, so its port no longer accepts connections
        ' and the request fails.
        Dim carpeta As String
        Using web As New Servidor("")
            carpeta = web.Carpeta
        End Using
        Dim resultado As String = ""
        Assert.Empty(Ui.MensajesDe(Sub() resultado = modUpdateApps.BuscarActualizaciones(carpeta & "smartcom_coord.log", ModConstantes.CTE_VERSION, True)))
        Assert.Equal("ERROR_CHANGELOG", resultado)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheFile()
        Using web As New Servidor("NEW BUILD")
            Dim destino = Path.Combine(Path.GetTempPath(), "coord_update_test.exe")
            ' Removing any leftover copy first means the file read below can only come from this
            ' download. File.Delete does not throw when the file is absent.
            File.Delete(destino)
            Dim descargado As Boolean
            Assert.Empty(Ui.MensajesDe(Sub() descargado = modUpdateApps.DescargarFicheroWeb(web.Carpeta & "coord.exe", destino, True)))
            Assert.True(descargado)
            Assert.Equal("NEW BUILD", File.ReadAllText(destino))
            File.Delete(destino)
        End Using
    End Sub

    <Fact>
    Public Sub HelpButtonAndVersionLinkOpenAboutBoxWithVersion()
        Dim vistos As New List(Of String)
        ' The second opener invokes the protected OnLinkClicked by reflection, which raises
        ' LinkClicked just as a user's click on the first link would.
        Dim abrir As Action() = {Sub() Ui.Main.btnAyuda.PerformClick(),
                                 Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                           Invoke(Ui.Main.lnkVersionSw, {New LinkLabelLinkClickedEventArgs(Ui.Main.lnkVersionSw.Links(0))})}
        For Each accion In abrir
            Ui.Run(Sub()
                       ' Armed inside the same Ui.Run, because the action opens the about box
                       ' modally and blocks there until the watcher closes it.
                       AlAbrir(Formas.frmAcercaDe, Sub()
                                                       vistos.Add(Formas.frmAcercaDe.lblVersionSw.Text)
                                                       Formas.frmAcercaDe.btnCerrar2.PerformClick()
                                                   End Sub)
                       accion()
                   End Sub)
            Assert.False(Ui.Run(Function() Formas.frmAcercaDe.Visible))
        Next
        ' Both openers must show the same text: text 3, a space, and the program's version.
        Dim esperado = Ui.Texto(3) & " " & ModConstantes.CTE_VERSION
        Assert.Equal({esperado, esperado}, vistos)
    End Sub

    ''' <summary>The program's default form instances. They are kept per thread: reach them inside Ui.Run.</summary>
    Private Shared ReadOnly Property Formas As elnevo.My.MyProject.MyForms
        Get
            ' Any access here from a test thread would reach a different set of instances than the
            ' UI thread's, so every use sits inside Ui.Run.
            Return elnevo.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs the action on the UI thread once the modal form is showing.</summary>
    Private Shared Sub AlAbrir(forma As Form, accion As Action)
        ' A Windows Forms timer ticks on the thread that created it, the UI thread, and keeps
        ' ticking inside a modal loop started later.
        Dim reloj As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   ' The form object is captured now. Ticks before ShowDialog
                                   ' makes it visible do nothing.
                                   If Not forma.Visible Then Exit Sub
                                   ' Stopping and disposing before the action ensures it runs
                                   ' once, even though the action closes the form.
                                   reloj.Stop()
                                   reloj.Dispose()
                                   accion()
                               End Sub
        reloj.Start()
    End Sub

    ''' <summary>Answers every GET on 127.0.0.1 with the same body, until disposed.</summary>
    Private Class Servidor
        Implements IDisposable
        ''' <summary>
        ''' Port 0 lets the system pick any free local port, so parallel or repeated runs do not
        ''' collide.
        ''' </summary>
        Private ReadOnly escucha As New TcpListener(IPAddress.Loopback, 0)
        Public ReadOnly Carpeta As String

        Public Sub New(cuerpo As String)
            escucha.Start()
            ' The port is known only after Start. Every URL under this folder gets the same body.
            Carpeta = "http://127.0.0.1:" & CType(escucha.LocalEndpoint, IPEndPoint).Port & "/upd/"
            Dim datos = System.Text.Encoding.UTF8.GetBytes(cuerpo)
            Dim hilo As New Thread(Sub()
                                       ' Stop makes the pending AcceptTcpClient throw, and the
                                       ' empty Catch then ends the thread quietly.
                                       Try
                                           Do
                                               ' Connections are served one at a time and closed
                                               ' after each reply.
                                               Using cliente = escucha.AcceptTcpClient(), flujo = cliente.GetStream()
                                                   Dim lector As New StreamReader(flujo)
                                                   ' Request headers are skipped up to the blank line.
                                                   ' ReadLine returns Nothing at end of stream, and VB
                                                   ' compares Nothing equal to "", so a dropped
                                                   ' connection also ends the loop.
                                                   Do While lector.ReadLine() <> ""
                                                   Loop
                                                   ' Content-Length counts the UTF-8 bytes, not the
                                                   ' characters. "Connection: close" tells the client
                                                   ' that no second request will be read on this
                                                   ' connection.
                                                   Dim cabecera = System.Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & datos.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                                                   flujo.Write(cabecera, 0, cabecera.Length)
                                                   flujo.Write(datos, 0, datos.Length)
                                               End Using
                                           Loop
                                       Catch ex As Exception
                                       End Try
                                   End Sub)
            ' As a background thread it cannot keep the test process alive.
            hilo.IsBackground = True
            hilo.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Closing the listener is the only thing that ends the accept loop.
            escucha.Stop()
        End Sub
    End Class

End Class
