' Stand-in host (not part of the program): starts the program with the stand-in for the
' SerialPort.DataReceived event that Mono 6.8 never raises (stubs/StandIns/SerialDataReceived.vb)
' attached to the serial port of the program's main form, so that under Mono the program reads
' what comes in on its serial link. Start MonoSerial.exe in its own folder instead of elnevo.exe.
Imports System.IO.Ports
Imports System.Reflection

Module MonoSerial

    <STAThread>
    Sub Main(args() As String)
        Dim programa As Assembly = GetType(elnevo.frmMain).Assembly
        ' The timer starts here, on the thread the program's message loop will run on; it finds the
        ' main form once the program has shown it.
        Using enlace As New SerialDataReceived(Function()
                                                   Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) TypeOf x Is elnevo.frmMain)
                                                   If f Is Nothing Then Return Nothing
                                                   Return CType(f.GetType().GetProperty("comActivo", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), SerialPort)
                                               End Function)
            programa.EntryPoint.Invoke(Nothing, {args})
        End Using
    End Sub

End Module
