' Stand-in for the DataReceived event that Mono 6.8's SerialPort never raises (it has the event and
' an internal OnDataReceived that raises it, but nothing calls that). While the port is open and
' bytes wait, this calls that OnDataReceived on the UI thread, so the handlers of the port's own
' DataReceived run (on .NET they run on a worker thread; a handler's DoEvents from a worker thread
' hung Mono's WinForms at times). A System.Windows.Forms.Timer of the thread that creates this finds
' the port and raises the event; as Mono's timers tick at most every 15 ms, and the program's console
' reads the port from its own timer, a watching thread also posts the raise to the UI thread as soon
' as bytes wait, as .NET raises the event at once. A raise that comes while a handler runs (the
' program's handlers wait with DoEvents) does nothing. Used by the launcher stubs/MonoSerial and by
' the tests.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

Public Class SerialDataReceived
    Implements IDisposable

    Private Shared ReadOnly onDataReceived As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private Shared ReadOnly argumentos As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {SerialData.Chars}, Nothing)

    Private ReadOnly buscar As Func(Of SerialPort)
    Private ReadOnly reloj As New System.Windows.Forms.Timer With {.Interval = 20}
    Private ReadOnly vigia As New Thread(AddressOf Vigilar) With {.IsBackground = True}
    Private hiloUI As SynchronizationContext
    Private puerto As SerialPort
    Private dentro, avisado, fin As Boolean

    ''' <param name="buscar">Gives the port (called on the UI thread), or Nothing while there is none yet.</param>
    Public Sub New(buscar As Func(Of SerialPort))
        Me.buscar = buscar
        AddHandler reloj.Tick, Sub() Lanzar()
        reloj.Start()
        vigia.Start()
    End Sub

    Private Sub Lanzar()
        avisado = False
        If hiloUI Is Nothing Then hiloUI = SynchronizationContext.Current
        If dentro OrElse fin Then Return
        puerto = buscar()
        If puerto Is Nothing OrElse Not puerto.IsOpen OrElse puerto.BytesToRead = 0 Then Return
        dentro = True
        Try
            onDataReceived.Invoke(puerto, {argumentos})
        Finally
            dentro = False
        End Try
    End Sub

    ''' <summary>Only looks at the port; the raise itself runs on the UI thread.</summary>
    Private Sub Vigilar()
        Do Until fin
            Thread.Sleep(1)
            Dim p = puerto, h = hiloUI
            If avisado OrElse p Is Nothing OrElse h Is Nothing Then Continue Do
            Try
                If Not p.IsOpen OrElse p.BytesToRead = 0 Then Continue Do
            Catch ex As Exception
                ' Closed on the UI thread meanwhile.
                Continue Do
            End Try
            avisado = True
            h.Post(Sub(o) Lanzar(), Nothing)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        fin = True
        reloj.Dispose()
    End Sub

End Class
