' Handles the form's communications: it picks and saves the link type (serial COM port, GPRS
' gateway, IP or MQTT), reads raw serial data and checks and routes incoming reply frames, and
' runs the GPRS gateway session and the Bluetooth controls. Serial bytes pile up in
' mvarDatosRecibidosCOM from the DataReceived handler, and Procesar_Trama_Respuesta later takes a
' whole frame and sends it by type and subtype to the matching Rellenar_Controles_* routine. The
' GPRS connection works as a START/STOP state kept in the connect button's Tag, with a one-second
' countdown timer that ends the session when time runs out. Any handler that can run off the UI
' thread re-posts itself with BeginInvoke before it touches controls.
#Region "Imports"

Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.ServiceModel
Imports System.Net.Sockets
Imports System.Text
Imports Syncfusion.Windows.Forms.PdfViewer
Imports Syncfusion.Windows.Forms
Imports Syncfusion.XlsIO
Imports Syncfusion.Grouping
Imports Syncfusion.Data
Imports Syncfusion.WinForms
Imports Syncfusion.WinForms.ListView
Imports Syncfusion.WinForms.Input
Imports Syncfusion.WinForms.Input.Enums
Imports Syncfusion.WinForms.ListView.Events
Imports Timer = System.Threading.Timer
Imports Syncfusion.WinForms.DataGrid.Events
Imports Syncfusion.WinForms.DataGrid.Enums
Imports Syncfusion.Windows.Forms.Diagram
Imports Syncfusion.Windows.Forms.Diagram.Controls
Imports Syncfusion.DocIO.DLS
Imports Syncfusion.Office

Imports System.IO.File
Imports System.Net.Mime.MediaTypeNames
Imports Syncfusion.WinForms.DataGrid
Imports System.Net
Imports System.Drawing
Imports CL2006

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "COMUNICACIONES"


    ''' <summary>
    ''' Saves the chosen link type and shows the panels that go with it. Numeric port names are
    ''' rebuilt as "COMn", so "COM3" becomes "3" and is saved as "COM3", while "GPRS", "IP" and
    ''' "MQTT" are saved as they are. Any exception is swallowed, so a bad selection leaves the
    ''' earlier setting in place.
    ''' </summary>
    Private Sub CmbPuertos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPuertos.SelectedIndexChanged

        Try
            'Almacena el puerto de comunicaciones

            Dim vPuertoSeleccionado As String = sender.text.replace("COM", "")

            ' Only a real serial port gives a numeric rest once "COM" is removed, so this branch
            ' tells physical ports apart from the named network modes.
            If IsNumeric(vPuertoSeleccionado) = True Then

                ' The setting is saved at once so the chosen port is kept even if the application
                ' closes without another save.
                MySettings.PuertoCOM = "COM" & vPuertoSeleccionado
                MySettings.Save()

                pnlIP.Visible = False
                pnlGPRS.Visible = False
                pnlMQTT.Visible = False

                chkMainBluetooth.Visible = True

                If My.Settings.OpcionesAvanzadasVisible = True Then
                    chkMainBluetooth.Visible = True
                End If


                ' Flags that the next serial connection is a first attempt for the newly chosen
                ' port.
                PRIMER_INTENTO_DE_CONEXION = True


            ElseIf sender.text = "GPRS" Then

                ' GPRS mode shows only the gateway panel, and it both unchecks and hides the radio
                ' and Bluetooth options, which do not apply to a gateway link.
                MySettings.PuertoCOM = "GPRS"
                MySettings.Save()

                pnlGPRS.Visible = True
                pnlRADIO.Visible = False
                pnlIP.Visible = False
                pnlMQTT.Visible = False


                ' The radio option is unchecked before it is hidden so no hidden option stays
                ' active.
                chkMainRadio.Checked = False
                chkMainRadio.Visible = False

                chkMainBluetooth.Checked = False
                chkMainBluetooth.Visible = False
            ElseIf sender.text = "IP" Then

                ' IP mode unchecks the radio option but does not hide it, unlike GPRS and MQTT;
                ' only Bluetooth is hidden here.
                MySettings.PuertoCOM = "IP"
                MySettings.Save()

                pnlGPRS.Visible = False
                pnlRADIO.Visible = False
                pnlIP.Visible = True
                pnlMQTT.Visible = False


                chkMainRadio.Checked = False

                chkMainBluetooth.Checked = False
                chkMainBluetooth.Visible = False
            ElseIf sender.text = "MQTT" Then

                ' MQTT mode shows only its own panel and turns off both the radio and Bluetooth
                ' options, the same way GPRS does.
                MySettings.PuertoCOM = "MQTT"
                MySettings.Save()

                pnlGPRS.Visible = False
                pnlRADIO.Visible = False
                pnlIP.Visible = False
                pnlMQTT.Visible = True


                chkMainRadio.Checked = False
                chkMainRadio.Visible = False

                chkMainBluetooth.Checked = False
                chkMainBluetooth.Visible = False

            End If

            ' The radio panel is only moved when it stays visible. Every network branch hides it,
            ' so in practice this acts after a COM choice or an unknown entry.
            If pnlRADIO.Visible = True Then
                If pnlIP.Visible = True Then
                    ' Puts the radio panel 5 pixels below the IP panel; for example, an IP panel
                    ' at Y=100 with height 60 places it at Y=165.
                    pnlRADIO.Location = New System.Drawing.Point(pnlIP.Location.X, (pnlIP.Location.Y + pnlIP.Height) + 5)
                Else
                    ' With the IP panel hidden, the radio panel takes the GPRS panel's place so no
                    ' empty gap is left.
                    pnlRADIO.Location = pnlGPRS.Location
                End If

            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the port list each time the drop-down opens, so the list matches the ports present
    ''' at that moment.
    ''' </summary>
    Private Sub cmbPuertos_DropDownOpening(sender As Object, e As DropDownOpeningEventArgs) Handles cmbPuertos.DropDownOpening

        Call RellenarComboComs_V2(sender)

    End Sub


    ''' <summary>
    ''' Asks the unit for its extra status and reports success. Buttons stay disabled and the serial
    ''' port is closed on both the normal path and the error path, so a failed request cannot leave
    ''' the form locked or the port open.
    ''' </summary>
    Private Sub BtnRefrescarEstado_Click(sender As Object, e As EventArgs)

        Try

            Call HabilitarBotones(False)
            Cursor = Cursors.WaitCursor


            ' Passes 2000 and 2 to the request helper; the information message is shown only when
            ' the request returns True.
            If SolicitarConfiguracion_Baliza(SUBCOMANDO_LECTURA.ESTADO_EXTRAS, 2000, 2) = True Then
                MsgBoxOni(mvarCadenaTraduccion(446), MsgBoxStyle.Information)
            End If

            Call HabilitarBotones(True)

            ' The port is closed after every refresh so other operations can open it again.
            Call DesconectarCom()

            Cursor = Cursors.Default

        Catch ex As Exception
            ' The error path restores the cursor, buttons and port in the same way as the normal
            ' path before it shows the exception text.
            Cursor = Cursors.Default
            Call HabilitarBotones(True)
            Call DesconectarCom()
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub


    ''' <summary>
    ''' Checks a received reply frame and routes it by the type byte at offset 5 and the subtype
    ''' byte at offset 6. It returns False for a null frame, for two or more headers in one buffer,
    ''' for a WHO byte other than 1, or on any exception. For CONFIGURACION it returns the fill
    ''' routine's own result; every other handled path returns True.
    ''' </summary>
    Public Function Procesar_Trama_Respuesta(TramaIn() As Byte) As Boolean


        Try


            ' A null buffer means no frame arrived, so it is rejected before any indexing.
            If IsNothing(TramaIn) = True Then Return False

            ' Null characters are removed so leftover zero padding from the receive buffer does
            ' not split or pollute the text used for the header check.
            Dim vTramaConvertida As String = System.Text.Encoding.ASCII.GetString(TramaIn).Replace(vbNullChar, "")


            ' A single frame that starts with the header splits into 2 parts, an empty part and
            ' the body. Three or more parts mean several frames were joined together, so the whole
            ' buffer is shown to the user and rejected.
            Dim partes As String() = Split(vTramaConvertida, mvarCabeceraTramaRespuesta)
            If partes.Length > 2 Then
                MsgBoxOni(mvarCadenaTraduccion(694) & ": " & vTramaConvertida, MsgBoxStyle.Information)
                Return False
            End If

            ' Fixed offsets are read straight from the raw bytes, so a frame shorter than 11 bytes
            ' raises an exception, and the Catch turns it into False.
            Dim vTipoTrama As Byte = TramaIn(5)
            Dim vSubTipoTrama As Byte = TramaIn(6)
            Dim vWho As Byte = TramaIn(10)

            ' The frame is only processed when the WHO byte at offset 10 equals 1; any other value
            ' is treated as firmware that does not send this header field.
            If vWho = 1 Then
                'El firmware que tiene cargado esta centralita envia la cabecera con el WHO calculado automaticamente
                'aunque para nosotros sea informacion innecesaria en las tramas de respuesta
                '--------------------------------------------------


                'Tramas individuales a la interface
                Select Case vTipoTrama


                    ' Read replies fill the matching group of controls; subtype 1 and
                    ' ESTADO_EXTRAS are accepted but change nothing here.
                    Case COMANDO.LECTURA 'CONFIGURACION

                        Select Case vSubTipoTrama

                            Case 1

                            Case SUBCOMANDO_LECTURA.ESTADO_EXTRAS

                            Case SUBCOMANDO_LECTURA.CONFIGURACION

                                ' Only the configuration reply passes its own success flag back to
                                ' the caller; the other fill routines do not change the result.
                                Return Rellenar_Controles_CONFIGURACION(TramaIn)

                            Case SUBCOMANDO_LECTURA.ESTADO_PARTE_1

                                Rellenar_Controles_ESTADO_PARTE_1(TramaIn)

                            Case SUBCOMANDO_LECTURA.ESTADO_PARTE_2

                                Rellenar_Controles_ESTADO_PARTE_2(TramaIn)

                            Case SUBCOMANDO_LECTURA.ALARMAS

                                Rellenar_Controles_ALARMAS(TramaIn)

                            Case SUBCOMANDO_LECTURA.POSICION_GPS

                                Rellenar_Controles_GPS(TramaIn)

                            Case SUBCOMANDO_LECTURA.PARAM_TEST

                                Rellenar_Controles_TEST(TramaIn)

                            Case SUBCOMANDO_LECTURA.CONF_RADIO

                                Rellenar_Controles_CONF_RADIO(TramaIn)

                            Case SUBCOMANDO_LECTURA.INFO_RADIO

                                Rellenar_Controles_INFO_RADIO(TramaIn)

                            Case SUBCOMANDO_LECTURA.CONF_IOT
                                'SUBTIPO=0x17

                                Rellenar_Controles_CONF_IOT(TramaIn)

                        End Select


                    ' Write acknowledgements (subtypes 0 to 7) are accepted without any action, so
                    ' they simply lead to a True return.
                    Case COMANDO.ESCRITURA 'Gestion a Baliza

                        Select Case vSubTipoTrama

                            Case 0 'Almacenar configuracion

                                '-------------------------------------------
                                'SubTrama Off->[5]
                                '0=Off
                                '1=On
                                '--------------------------------------------
                                'SubTrama Destellos->[6]
                                'Desplazamiento=0
                                '0=Fijo
                                '1=1 Destello
                                '2=2 Destellos
                                '3=3 Destellos
                                'Desplazamiento=2


                            Case 1 'Test de actividad

                                '-------------------------------------------
                                'SubTrama Test estado->[6]
                                '0=Apagado
                                '1=Encendido

                            Case 2


                            Case 3 'Timer Autonomo


                            Case 4 'Configuracion de Puerto Serie


                            Case 5 'solicitud de salida de informacion del GPS

                            Case 6

                            Case 7 'solicitud de salida de informacion de los sensores

                        End Select


                    ' Remote-command replies are accepted with no handling.
                    Case COMANDO.TELEMADOS


                End Select

            Else

                ' Clears the no-WHO firmware flag and warns the user, using this form as the owner
                ' of the message box.
                mvarEsFwSinWho = False
                MsgBoxOni(mvarCadenaTraduccion(832), MsgBoxStyle.Exclamation, , , Me)
                Return False

            End If

            ' Reached for any type or subtype that passed the header and WHO checks, including
            ' ones with no matching Case.
            Return True

        Catch ex As Exception

            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)
            Return False

        End Try


    End Function

    ''' <summary>
    ''' Runs when the serial port reports incoming data; SerialPort raises this event on a worker
    ''' thread, not the UI thread. While a Bluetooth link is being set up it collects text until a
    ''' "#" shows up. Otherwise it appends the raw bytes to mvarDatosRecibidosCOM and watches for
    ''' module status messages.
    ''' </summary>
    Private Sub comActivo_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles comActivo.DataReceived


        Dim CadenaIn As String = ""
        Dim ContenidoTmp As String = ""

        Try


            ' During Bluetooth setup the incoming data is treated as text replies from the module,
            ' not as frames, and the handler returns before the frame buffer is touched.
            If mvarEstableciendoConexionBT Then
                'Si se estable en conexion bluetooth me salgo
                comActivo.ReadTimeout = 200
                CadenaIn = comActivo.ReadExisting
                Console.WriteLine("**")
                Console.Write(CadenaIn)
                If Not IsNothing(CadenaIn) Then
                    If CadenaIn.Length > 0 Then
                        mvarLastTramaRecibida &= CadenaIn

                        ' The 200 ms pause gives the rest of the module's reply time to arrive
                        ' before the collected text is checked.
                        Call Mi_Sleep(200)

                        If Not IsNothing(mvarLastTramaRecibida) Then
                            If mvarLastTramaRecibida.Length > 0 Then
                                ' A "#" anywhere in the collected text ends setup mode, so later
                                ' data goes to the binary frame path.
                                If mvarLastTramaRecibida.Contains("#") Then
                                    mvarEstableciendoConexionBT = False
                                End If

                            End If

                        End If


                    End If

                End If


                ' Leaves here so setup text never reaches the frame buffer.
                Exit Sub

            End If


            Dim cnt As Integer
            Dim Buffer() As Byte


            ' Reads only what is already waiting; a frame can arrive over several events, which is
            ' why the bytes are added to a buffer rather than handled here.
            cnt = comActivo.BytesToRead

            ' When cnt is 0 this makes an empty array (0 To -1), so Read copies nothing and the
            ' Concat adds nothing.
            ReDim Buffer(0 To cnt - 1)
            comActivo.Read(Buffer, 0, cnt)

            If mvarDatosRecibidosCOM Is Nothing Then mvarDatosRecibidosCOM = {}
            ' Adds to the shared receive buffer; this handler only ever grows it and never empties
            ' it.
            mvarDatosRecibidosCOM = mvarDatosRecibidosCOM.Concat(Buffer).ToArray

            ' The echo to the console and the debug file happens only while connected over
            ' Bluetooth and only when console output is turned on.
            If mvarConectadoxBT AndAlso mvarMostrarInfoConsolaBT Then
                ContenidoTmp = System.Text.Encoding.ASCII.GetString(Buffer)
                Call MostrarTextoConsola_v2(ContenidoTmp)
                Filedebug(ContenidoTmp)
            End If

            ' Over Bluetooth the module adds its own status text to the data stream, so each chunk
            ' is scanned for a disconnect message or a module restart message.
            If mvarConectadoxBT = True Then
                Dim vTextoControl As String = System.Text.Encoding.ASCII.GetString(Buffer)
                ' A disconnect message resets the Bluetooth button state and tells the user the
                ' link was lost.
                If InStr(vTextoControl, "+DISCONNECT") <> 0 Then
                    Call Inicializar_BotonBlueTooth()
                    MsgBoxOni(mvarCadenaTraduccion(849), MsgBoxStyle.Exclamation)

                ElseIf InStr(vTextoControl, "+JDY-25M-START") > 0 Then
                    ' A module restart is only reported when the code did not ask for it; the flag
                    ' is then cleared so the next restart is judged on its own.
                    If mvarResetRealizadoPorCodigo = False Then
                        MsgBoxOni(mvarCadenaTraduccion(850), MsgBoxStyle.Exclamation)
                    End If
                    mvarResetRealizadoPorCodigo = False
                End If

            End If


        Catch ex As Exception
            Console.WriteLine("Error:" & ex.Message & "CadenaIn: " & CadenaIn)

        End Try

    End Sub


    ''' <summary>
    ''' Adds text to the console window, re-posting itself to the UI thread when it is called from
    ''' the serial thread.
    ''' </summary>
    Public Sub MostrarTextoConsola_v2(texto As String)

        ' BeginInvoke queues the call and returns at once, so the serial handler is not held up
        ' while the UI updates.
        If Me.InvokeRequired Then

            Dim d As New Delegado_MostrarTextoConsola_v2(AddressOf MostrarTextoConsola_v2)
            Me.BeginInvoke(d, New Object() {texto})

        Else

            Try

                Dim MiForm As Boolean = False

                ' Searches open forms by name before using frmConsola. Referring to the default
                ' instance of a closed VB form would create a new hidden one, so the text is
                ' dropped when the console is not open.
                For Each CtrForms As Form In My.Application.OpenForms

                    If CtrForms.Name = "frmConsola" Then
                        MiForm = True
                    End If

                Next

                If MiForm = False Then
                    Exit Sub
                End If

                frmConsola.rtbConsola.AppendText(texto)

                frmConsola.rtbConsola.ScrollToCaret()

            Catch ex As Exception

                Console.WriteLine("MostrarTextoConsola: " & ex.Message)

            End Try

        End If

    End Sub
#End Region

#Region "Gestion-de-conexion"

#Region "GPRS"
    ''' <summary>
    ''' Sets up the layout once the form first appears. It sizes the button panel to end just below
    ''' the port panel, shows the Bluetooth option only for a COM selection, and adjusts the window
    ''' when the desktop is scaled above 100%.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try

            ' The +1 keeps the port panel's bottom edge inside the background panel.
            pnlFondoBotonesMain.Height = pnlPuerto.Top + pnlPuerto.Height + 1

            ' The Bluetooth option is only offered when the saved selection is a serial port.
            If InStr(CType(cmbPuertos.SelectedItem, String), "COM") > 0 Then
                chkMainBluetooth.Visible = True
            Else
                chkMainBluetooth.Visible = False
            End If

            'Aumento las proporciones del escritorio 150% 125% 175% 
            If mvarEscalaDPI > 1 Then

                ' On scaled desktops the form is moved to the top-left corner and its height is
                ' limited to the screen's working area so it fits on screen.
                Me.Location = New Point(-15, 0)

                ' Obtener la pantalla principal
                Dim pantallaPrincipal As Screen = Screen.PrimaryScreen
                ' Limitar la altura del formulario principal si excede la altura de la pantalla
                If Me.Height > pantallaPrincipal.WorkingArea.Height Then
                    Me.Height = pantallaPrincipal.WorkingArea.Height
                End If

                pnlContenedorFormularios.AutoScroll = True
                ' Scrolling is turned on with the IoT form's size as the minimum, so a form that
                ' no longer fits can still be reached by scrolling.
                pnlContenedorFormularios.AutoScrollMinSize = ModConstantes.fIOT.Size

                pnlContenedorFormularios.VerticalScroll.Visible = True
                pnlContenedorFormularios.HorizontalScroll.Visible = True

                ' The message's "125" is replaced by the real scale percent; for example, a scale
                ' of 1.5 shows 150.
                MsgBox(ModConstantes.mvarCadenaTraduccion(885).Replace("125", mvarEscalaDPI * 100), MsgBoxStyle.Exclamation)


            End If


        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Starts or stops the GPRS gateway session according to the button's Tag. START resolves the
    ''' public IP, makes a random four-digit key, checks the address, connects and saves the
    ''' settings, then sends the key and starts the countdown once connected. Any other Tag value
    ''' closes the session.
    ''' </summary>
    Private Sub btnConectarPasarelaGPRS_Click(sender As Object, e As EventArgs) Handles btnConectarPasarelaGPRS.Click
        Try

            ' The Tag holds the session state: "START" means idle and "STOP" means a session is
            ' open.
            If btnConectarPasarelaGPRS.Tag = "START" Then


                'SOLO EN MODO START
                Dim ipPublica As String = ""
                ' The public IP is shown so the user can see which address the remote unit has to
                ' reach.
                ipPublica = WhatsmyIP()

                lblIPpublica.Text = mvarCadenaTraduccion(696) & " " & ipPublica


                If Not IsNumeric(nudServerPort.Value) Then
                    MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, , mvarCadenaTraduccion(687))
                    Exit Sub
                Else
                    Dim vBytesAleatorios(3) As Byte
                    Using generator As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
                        generator.GetBytes(vBytesAleatorios)
                    End Using
                    ' Four random bytes become an unsigned integer, which is reduced modulo 9999
                    ' and padded to four digits. For example, 12345 gives 12345 Mod 9999 = 2346,
                    ' shown as "2346", so keys fall between "0000" and "9998".
                    mvarkeygprs = Format(BitConverter.ToUInt32(vBytesAleatorios, 0) Mod 9999UI, "0000")
                End If

                Dim ipAddress As System.Net.IPAddress = Nothing
                ' The address is checked, used and saved with points for commas.
                Dim direccion As String = txtDireccionPasarelaGRPS.Text.Replace(",", ".")

                ' Stops before anything connects or is saved if the text, after commas are turned
                ' into dots, is not a valid IP address.
                If Not System.Net.IPAddress.TryParse(direccion, ipAddress) Then
                    MsgBoxOni(mvarCadenaTraduccion(688), MsgBoxStyle.Information, , mvarCadenaTraduccion(689))
                    Exit Sub
                End If

                '=======================================

                ClienteGPRS = New clsCliente(direccion, CInt(nudServerPort.Value))

                ' The wait cursor and Refresh make the UI repaint before Conectar, which may block
                ' for a while.
                Cursor = Cursors.WaitCursor

                Me.Refresh()
                'Iniciar Conexion con el servidor
                ClienteGPRS.Conectar()

                Cursor = Cursors.Default

                ' The address and port are saved even when the connection fails, so the user does
                ' not need to type them again.
                MySettings.ConexionGPRS_IP = direccion
                MySettings.ConexionGPRS_Puerto = nudServerPort.Value
                MySettings.Save()

                'Agrego el KEY GPRS para identificar conexiones GPRS entrantes
                If ClienteGPRS.EstoyConectadoServidoTCPIP Then

                    btnConectarPasarelaGPRS.Tag = "STOP"
                    btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(708)
                    lblEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(704) & "..."
                    pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Amarillo
                    ' The countdown starts from the number of minutes chosen in the timeout
                    ' control.
                    mvartmsTimeoutGPRS = New TimeSpan(0, nudTimeoutConexionGPRS.Value, 0)
                    tmrConexionGPRS.Enabled = True

                    nudServerPort.Enabled = False
                    cmbPuertos.Enabled = False

                    ' The key is sent to the server as ASCII and also stored on the client, so
                    ' incoming GPRS connections can be matched to this session.
                    ClienteGPRS.EnviarDatos(System.Text.Encoding.ASCII.GetBytes(mvarkeygprs))
                    ClienteGPRS.m_keygprs = mvarkeygprs

                    MsgBoxOni(mvarCadenaTraduccion(690) & " " & vbNewLine & "SUCLAVE!GPRS=" & mvarkeygprs, MsgBoxStyle.Information)

                    'Deshabilito el test luminoso para que no me genere problemas de comunicaciones con el GPRS
                    'No se puede enviar en medio del test luminoso la trama de confirmacion
                    Call Habilitar_TestLuminoso(False)

                End If

            Else

                ' Closing the session turns the light test back on, which stays disabled for as
                ' long as a GPRS session is open.
                Call CierreConexionGPRS()

                Call Habilitar_TestLuminoso(True)


            End If

        Catch ex As Exception
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Turns the light-test controls on the remote-command form on or off together; errors are
    ''' ignored, so a form that is not ready does not stop the caller.
    ''' </summary>
    Private Sub Habilitar_TestLuminoso(Valor As Boolean)

        Try
            fTelemandos.btnTeleTestOpticoPorcentaje.Enabled = Valor
            fTelemandos.lblTelePWMtest.Enabled = Valor
            fTelemandos.nudTelePWMtest.Enabled = Valor
            fTelemandos.btnTeleTestOpticoConfig.Enabled = Valor

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Counts down the session time, taking off one second per tick, so the display matches real
    ''' time only if the timer interval is one second.
    ''' </summary>
    Private Sub tmrConexionGPRS_Tick(sender As Object, e As EventArgs) Handles tmrConexionGPRS.Tick

        mvartmsTimeoutGPRS = mvartmsTimeoutGPRS.Subtract(New TimeSpan(0, 0, 1))

        ' When the time runs out, the key is cleared and the timer is stopped before the message
        ' box, so further ticks cannot fire again while the message is open.
        If mvartmsTimeoutGPRS.TotalSeconds <= 0 Then
            mvarkeygprs = ""
            tmrConexionGPRS.Enabled = False
            MsgBoxOni(mvarCadenaTraduccion(691), MsgBoxStyle.Information, , mvarCadenaTraduccion(692))
            Call CierreConexionGPRS()
        End If

        ' Shows minutes and seconds as mm:ss; for example, 4 min 59 s is shown as "04:59".
        lblTimeoutComunicaciones.Text = Format(mvartmsTimeoutGPRS.Minutes, "00") & ":" & Format(mvartmsTimeoutGPRS.Seconds, "00")

    End Sub

    ''' <summary>
    ''' While no session is running, the label shows the full chosen timeout, for example 5 as
    ''' "5:00".
    ''' </summary>
    Private Sub nudTimeoutConexionGPRS_ValueChanged(sender As Object, e As EventArgs) Handles nudTimeoutConexionGPRS.ValueChanged
        lblTimeoutComunicaciones.Text = nudTimeoutConexionGPRS.Value & ":00"
    End Sub

    ''' <summary>
    ''' Puts the GPRS controls back in the idle START state and drops the link if one is open. It is
    ''' called when the user stops the session, when the countdown ends and when the server closes
    ''' the connection, so it must work in each of these cases.
    ''' </summary>
    Private Sub CierreConexionGPRS()
        Try

            tmrConexionGPRS.Enabled = False
            cmbPuertos.Enabled = True

            lblTimeoutComunicaciones.Text = nudTimeoutConexionGPRS.Value & ":00"
            pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Rojo


            nudServerPort.Enabled = True
            ' Desconectar is only called while the client reports it is connected, so closing
            ' twice does not disconnect again.
            If ClienteGPRS.EstoyConectadoServidoTCPIP Then
                ClienteGPRS.Desconectar()
            End If

            btnConectarPasarelaGPRS.Tag = "START"
            nudServerPort.Enabled = True
            btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(709)
            lblEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(705)
            btnConectarPasarelaGPRS.Enabled = True

            Cursor = Cursors.Default

            ' Clears the flag that other code checks to know whether a GPRS session is active.
            mvarConectadoxGPRS = False

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBoxOni(mvarCadenaTraduccion(695) & ": " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Handles the client's connection-ended event, which can come from a network thread, so it
    ''' re-posts itself to the UI thread before it changes any controls.
    ''' </summary>
    Private Sub Permitir_CerrarConexion() Handles ClienteGPRS.ConexionTerminada

        'Invocación para acceder desde otro hilo

        If Me.InvokeRequired Then

            Dim d As New Delegate_CerrarConexion(AddressOf Permitir_CerrarConexion)
            Me.BeginInvoke(d)

        Else

            ' Clears the key and stops the countdown before the session is closed, so a late tick
            ' cannot show the timeout message as well.
            mvarkeygprs = ""
            tmrConexionGPRS.Enabled = False
            MsgBoxOni(mvarCadenaTraduccion(693), MsgBoxStyle.Information)

            CierreConexionGPRS()

            Me.Refresh()

        End If

    End Sub


    ''' <summary>
    ''' Handles the client's server-connection event on the UI thread. It sets the green indicator,
    ''' marks GPRS as connected, restarts the countdown from the full timeout and turns the buttons
    ''' back on.
    ''' </summary>
    Public Sub ConexionConPasarelaGPRS() Handles ClienteGPRS.ConexionConServidorEstablecida

        Try

            If Me.InvokeRequired Then

                Dim d As New Delegate_ConexionConPasarelaGPRS(AddressOf ConexionConPasarelaGPRS)
                Me.BeginInvoke(d)

            Else

                btnConectarPasarelaGPRS.Tag = "STOP"
                mvarConectadoxGPRS = True
                pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Verde
                ' The countdown starts again from the full value, so the unit gets the whole
                ' timeout from the moment the connection is made.
                mvartmsTimeoutGPRS = New TimeSpan(0, nudTimeoutConexionGPRS.Value, 0)
                tmrConexionGPRS.Enabled = True
                nudServerPort.Enabled = False
                lblEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(706)
                btnConectarPasarelaGPRS.Text = mvarCadenaTraduccion(708)
                btnConectarPasarelaGPRS.Enabled = True
                pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Verde

                Cursor = Cursors.Default

                Call HabilitarBotones(True)

            End If

        Catch ex As Exception

            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Turns the status label red and the indicator yellow whenever the status text contains the
    ''' translated reconnecting message, and stores "RECON" in the Tag.
    ''' </summary>
    Private Sub lblEstadoConexion_TextChanged(sender As Object, e As EventArgs) Handles lblEstadoConexion.TextChanged

        Try

            ' TextChanged can fire before the translation table is loaded, so the handler returns
            ' early instead of indexing a null array.
            If IsNothing(mvarCadenaTraduccion) Then Exit Sub

            ' Other code can check the Tag for "RECON" without comparing translated text.
            If InStr(lblEstadoConexion.Text, mvarCadenaTraduccion(707)) > 0 Then
                lblEstadoConexion.Tag = "RECON"
                lblEstadoConexion.ForeColor = Color.Red
                pboxEstadoConexionGPRS.BackgroundImage = My.Resources.Amarillo
            Else
                lblEstadoConexion.Tag = ""
                lblEstadoConexion.ForeColor = lblIPpublica.ForeColor
            End If


        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub


#End Region

#Region "Bluetooth"

    ''' <summary>
    ''' Opens the Bluetooth device list or disconnects, depending on the button's Tag. The console
    ''' is closed first so leftover Bluetooth data does not show up in it.
    ''' </summary>
    Private Sub btnBTConectarMain_Click(sender As Object, e As EventArgs) Handles btnBTConectarMain.Click


        pnlPuerto.Enabled = True 'Cada vez que hago algo hay que habilitar el combo que sirve para el cambio de selector de puertos, evito buscar puertos mientras estoy en medio de una conexio al puerto serie

        'Si queremos conectar un BT hay que desactivar la consola en la que se mostrar las conexiones BT
        'Si no pueden aparecer restos de datos bluetooth extraños al mostrar las tramas BT
        'Quiero asegurarme de que la consola no esta abierta
        Dim vConsolaAbierta As Boolean = False

        For Each CtrForms As Form In My.Application.OpenForms

            If CtrForms.Name = "frmConsola" Then vConsolaAbierta = True

        Next

        ' Close is only called when the console is really open, so the default instance is not
        ' created just to be closed.
        If vConsolaAbierta = True Then frmConsola.Close()

        If btnBTConectarMain.Tag = "START" Then
            'Si consulto los dispositivos activos Debo cerrar la consola y mantener la pnlpuerto


            If dgvDispBT.Rows.Count = 0 Then
                ' With an empty grid a device scan runs first; otherwise the list already found is
                ' shown without scanning again.
                ConexionBluetooth(1) 'Refresco Dispositivos
            Else
                pnlGridBluetooth.BringToFront()
                pnlGridBluetooth.Visible = True
            End If

        Else

            ' Any Tag other than "START" means a device is connected, so all Bluetooth devices are
            ' disconnected.
            ConexionBluetooth(BluetoothStatus.DesconectarTodo) 'Desconecto Dispositivos

        End If

    End Sub

    Private Sub BtnConectarBT_Click(sender As Object, e As EventArgs) Handles btnBTConectar.Click

        ConexionBluetooth(2) 'Conectar Dispositivo

    End Sub

    Private Sub BtnRefrescarBT_Click(sender As Object, e As EventArgs) Handles btnBTRefrescar.Click

        ConexionBluetooth(1) 'Refrescar Dispositivos

    End Sub

    ''' <summary>
    ''' Cancels an ongoing Bluetooth search. An active discovery is stopped and given 500 ms to
    ''' finish, and the stop flag is set in every case.
    ''' </summary>
    Private Sub BtnCancelarBT_Click(sender As Object, e As EventArgs) Handles btnBTCancelar.Click

        Try

            ' The button's Tag shows whether device discovery is running, which decides whether
            ' the discovery must be stopped directly.
            If sender.tag = "DESCUBRIENDO_DISPOSITIVOS" Then

                DetenerDescubrimiento_DispositivosBluetooth()
                Mi_Sleep(500)

            End If

            ' Set even when discovery is not running, so any search loop in progress sees the
            ' request to stop.
            mvarDetenerBusquedaDispositivos = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves the Bluetooth progress bar forward one step on each tick.
    ''' </summary>
    Private Sub tmrpbarBT_Tick(sender As Object, e As EventArgs) Handles tmrpbarBT.Tick
        pbarBluetooth.Value += 1
    End Sub

    ''' <summary>
    ''' Writes the latest Bluetooth status line on the UI thread. It colours the line red when it
    ''' contains either of two translated error phrases or the literal text "ERROR", and uses the
    ''' application blue otherwise.
    ''' </summary>
    Public Sub EscribirLogBT(TextoIn As String)

        If Me.InvokeRequired Then
            Dim d As New Delegado_EscribirLogBT(AddressOf EscribirLogBT)
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            txtLogBT.Text = TextoIn

            If TextoIn.Contains(mvarCadenaTraduccion(858)) Then
                txtLogBT.ForeColor = Color.Red
            ElseIf TextoIn.Contains(mvarCadenaTraduccion(315)) Or TextoIn.Contains("ERROR") Then
                txtLogBT.ForeColor = Color.Red
            Else
                txtLogBT.ForeColor = COLOR_AZUL_TELSAREX
            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds text to the Bluetooth panel log, keeping earlier entries, unlike EscribirLogBT, which
    ''' replaces the text.
    ''' </summary>
    Public Sub EscribirLogBT_Panel(TextoIn As String)

        If Me.InvokeRequired Then
            Dim d As New Delegado_EscribirLogBT_Panel(AddressOf EscribirLogBT_Panel)
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            txtLogBTPanel.AppendText(TextoIn)
        End If

    End Sub

    ''' <summary>
    ''' Shows the Bluetooth retry count on the UI thread, replacing the previous value.
    ''' </summary>
    Public Sub EscribirReintentos(TextoIn As String)

        If Me.InvokeRequired Then
            Dim d As New Delegado_EscribirReintentos(AddressOf EscribirReintentos)
            Me.BeginInvoke(d, New Object() {TextoIn})
        Else
            lblReintentosBT.Text = TextoIn

        End If

    End Sub

#End Region

#End Region

End Class
