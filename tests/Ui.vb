Imports System.Threading
Imports elnevo

''' <summary>
''' Starts the program's default frmMain, as the program itself creates it, on one UI thread that
''' all tests share, runs test code on that thread, and answers the program's message boxes.
''' </summary>
Public Module Ui
    Private hilo As Thread
    Private ReadOnly cerrojo As New Object
    Public Main As frmMain
    ''' <summary>Text of every message box the program showed, in order.</summary>
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>The button the next message boxes get: Yes (the second button) or No.</summary>
    Public Respuesta As MsgBoxResult = MsgBoxResult.Yes

    Public Function Form() As frmMain
        SyncLock cerrojo
            If hilo Is Nothing Then
                Dim listo As New ManualResetEvent(False)
                hilo = New Thread(Sub()
                                      Dim cierre As New System.Windows.Forms.Timer With {.Interval = 150}
                                      AddHandler cierre.Tick, AddressOf CerrarMensajes
                                      cierre.Start()
                                      ' Settings from their defaults, but without the update check at start: its
                                      ' address is a fixed public host (UpdateTests serve their own changelog).
                                      IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "smartcom.config.exe"),
                                                           "<configuration><appSettings><add key=""ActualizacionAuto"" value=""False"" /></appSettings></configuration>")
                                      Main = elnevo.My.MyProject.Forms.frmMain
                                      Main.Show()
                                      listo.Set()
                                      Application.Run()
                                  End Sub)
                hilo.SetApartmentState(ApartmentState.STA)
                hilo.IsBackground = True
                hilo.Start()
                listo.WaitOne()
            End If
        End SyncLock
        Return Main
    End Function

    Public Sub Run(accion As Action)
        Form().Invoke(accion)
    End Sub

    Public Function Run(Of T)(funcion As Func(Of T)) As T
        Return CType(Form().Invoke(funcion), T)
    End Function

    ''' <summary>Lets the UI thread work until the condition holds or the time runs out.</summary>
    Public Function Esperar(condicion As Func(Of Boolean), Optional milisegundos As Integer = 15000) As Boolean
        Dim limite = Date.Now.AddMilliseconds(milisegundos)
        Do
            If Run(condicion) Then Return True
            Thread.Sleep(100)
        Loop While Date.Now < limite
        Return False
    End Function

    ''' <summary>The message boxes shown while the action ran.</summary>
    Public Function MensajesDe(accion As Action) As List(Of String)
        Dim desde As Integer
        Form() ' the boxes of the program's start belong to no test
        SyncLock Mensajes
            desde = Mensajes.Count
        End SyncLock
        Run(accion)
        SyncLock Mensajes
            Return Mensajes.Skip(desde).ToList()
        End SyncLock
    End Function

    Public Function Texto(id As Integer) As String
        Return Run(Function() ModConstantes.mvarCadenaTraduccion(id))
    End Function

    Private Sub CerrarMensajes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim caja = TryCast(f, frmMsgbox)
            If caja Is Nothing OrElse Not caja.Visible Then Continue For
            SyncLock Mensajes
                Mensajes.Add(caja.mvarCuerpo)
            End SyncLock
            If caja.btnDos.Visible AndAlso Respuesta = MsgBoxResult.Yes Then
                caja.btnDos.PerformClick()
            Else
                caja.btnUno.PerformClick()
            End If
        Next
    End Sub
End Module
