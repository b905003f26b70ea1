Imports System.IO

''' <summary>
''' Starts the beacon stand-in (stubs/Beacon) with the given arguments, keeps what it prints, and
''' stops it on Dispose.
''' </summary>
Public Class Baliza
    Implements IDisposable

    Private ReadOnly proceso As Process
    Private ReadOnly lineas As New List(Of String)

    Public Sub New(argumentos As String, Optional esperarTexto As String = "listening")
        Dim exe As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
                                             "..", "..", "stubs", "Beacon", "bin", "Debug", "net48", "Beacon.exe"))
        proceso = New Process With {.StartInfo = New ProcessStartInfo("mono", """" & exe & """ " & argumentos) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}}
        ' A null Data marks the end of the output stream, so it is not added as a line.
        AddHandler proceso.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then SyncLock lineas : lineas.Add(e.Data) : End SyncLock
        proceso.Start()
        proceso.BeginOutputReadLine()
        ' The constructor returns only once the wait text has appeared. Otherwise it throws with
        ' whatever the process wrote to standard error.
        If Not Esperar(esperarTexto) Then Throw New Exception("The beacon stand-in did not start: " & proceso.StandardError.ReadToEnd())
    End Sub

    ''' <summary>Everything the stand-in printed so far.</summary>
    Public ReadOnly Property Salida As String
        Get
            SyncLock lineas
                Return String.Join(vbLf, lineas)
            End SyncLock
        End Get
    End Property

    Public Function Esperar(texto As String, Optional milisegundos As Integer = 10000) As Boolean
        Dim limite = Date.Now.AddMilliseconds(milisegundos)
        ' The output is checked every 50 ms. The function gives False once the deadline passes, or
        ' once the process has exited without printing the text.
        Do Until Salida.Contains(texto)
            If Date.Now > limite OrElse proceso.HasExited Then Return False
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not proceso.HasExited Then proceso.Kill()
        proceso.WaitForExit(5000)
    End Sub
End Class
