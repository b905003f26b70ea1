Imports System.Net
Imports uPLibrary.Networking.M2Mqtt
Imports uPLibrary.Networking.M2Mqtt.Messages

Partial Public Class frmMain


    ''' <summary>
    ''' Resets the Bluetooth area to its disconnected state: it clears both Bluetooth flags, turns
    ''' the connect button back into a "START" button, shows the red status icon and empties the
    ''' log. Callers on any thread may use it, because the method moves itself onto the UI thread
    ''' before it touches any control.
    ''' </summary>
    Public Sub Inicializar_BotonBlueTooth()

        ' BeginInvoke queues the same method on the UI thread and returns at once, so a caller on
        ' a worker thread carries on before the controls have been reset.
        If Me.InvokeRequired Then
            Dim InicBT As New Delegado_InicializarBotonBT(AddressOf Inicializar_BotonBlueTooth)
            Me.BeginInvoke(InicBT)
        Else

            mvarConectadoxBT = False
            mvarEstableciendoConexionBT = False

            btnBTConectarMain.Enabled = True
            btnBTConectarMain.Tag = "START"
            ' The button caption reuses translated string 702 with its "GPRS" substring replaced.
            ' The IP and MQTT buttons build their captions the same way.
            btnBTConectarMain.Text = mvarCadenaTraduccion(702).Replace("GPRS", "BLUETOOTH")

            lblBTEstadoConexion.Text = mvarCadenaTraduccion(703) + ": " & mvarCadenaTraduccion(698)
            pboxConBTEstadoConexion.BackgroundImage = My.Resources.Rojo
            txtLogBT.Text = ""
            chkMainBluetooth.Enabled = True
            chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
            pnlBT.Refresh()
        End If

    End Sub

#Region " IP "

    ''' <summary>
    ''' The button toggles on its Tag. "START" means no connection, so a click validates the input
    ''' and connects; any other Tag disconnects. The connection is made synchronously on the UI
    ''' thread, and the controls change only when the client then reports that it is connected.
    ''' </summary>
    Private Sub btnConIpConectar_Click(sender As Object, e As EventArgs) Handles btnConIpConectar.Click
        Try
            If btnConIpConectar.Tag = "START" Then
                If Not IsNumeric(nudConIpPuerto.Value) Then
                    MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(687))
                    Exit Sub
                End If
                Dim direccionIp As IPAddress = Nothing
                ' The address is checked, used and saved with points for commas.
                Dim direccion As String = txtConIpIP.Text.Replace(",", ".")
                ' If parsing fails, the method exits before a client is built, so any earlier
                ' ClienteIP object is left as it was.
                If Not IPAddress.TryParse(direccion, direccionIp) Then
                    MsgBoxOni(mvarCadenaTraduccion(688), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689))
                    Exit Sub
                End If
                ClienteIP = New clsCliente(direccion, CInt(nudConIpPuerto.Value))

                ' Refresh repaints the form so the wait cursor shows before Conectar blocks the UI
                ' thread.
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ClienteIP.Conectar()
                Me.Cursor = Cursors.Default

                ' The address and port are saved after every attempt that does not throw,
                ' including attempts where no connection came up.
                MySettings.ConexionIP_IP = direccion
                MySettings.ConexionIP_Puerto = nudConIpPuerto.Value
                MySettings.Save()
                ' On success the UI changes match those in ConexionConIP, so the connected state
                ' looks the same whether it comes from here or from the client's
                ' ConexionConServidorEstablecida event.
                If ClienteIP.EstoyConectadoServidoTCPIP Then
                    btnConIpConectar.Tag = "STOP"
                    mvarConectadoxIP = True
                    btnConIpConectar.Text = mvarCadenaTraduccion(708)

                    lblIpEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                    pboxConIpEstadoConexion.BackgroundImage = My.Resources.Verde
                    nudConIpPuerto.Enabled = False
                    cmbPuertos.Enabled = False

                    ' Habilitar_TestLuminoso is passed False while connected and True again after
                    ' disconnecting. The MQTT toggle does the same.
                    Habilitar_TestLuminoso(False)
                End If
            Else
                CierreConexionIP()
                Habilitar_TestLuminoso(True)
            End If
        Catch ex As Exception
            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the IP controls back to the disconnected look and asks the client to disconnect only if
    ''' it reports a connection. Both the button and the ConexionTerminada handler use it. If
    ''' ClienteIP is Nothing, the check below throws; the catch restores the cursor and reports the
    ''' error, and the Tag, caption and flag steps are skipped.
    ''' </summary>
    Private Sub CierreConexionIP()
        Try
            cmbPuertos.Enabled = True
            pboxConIpEstadoConexion.BackgroundImage = My.Resources.Rojo
            nudConIpPuerto.Enabled = True
            If ClienteIP.EstoyConectadoServidoTCPIP Then
                ClienteIP.Desconectar()
            End If
            btnConIpConectar.Tag = "START"
            nudConIpPuerto.Enabled = True
            btnConIpConectar.Text = mvarCadenaTraduccion(702).Replace("GPRS", "IP")
            lblIpEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(698)
            btnConIpConectar.Enabled = True
            Me.Cursor = Cursors.Default
            mvarConectadoxIP = False

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(mvarCadenaTraduccion(695).Replace("GPRS", "IP") & ": " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
        End Try

    End Sub

    ''' <summary>
    ''' ClienteIP raises ConexionTerminada. When the event arrives off the UI thread, the handler
    ''' re-queues itself there before it shows message 778 and resets the controls.
    ''' </summary>
    Private Sub Permitir_CerrarConexion_ConexionIP() Handles ClienteIP.ConexionTerminada
        If Me.InvokeRequired Then
            Dim DelegateFinVcom As New Delegate_CerrarConexion_ConexionIP(AddressOf Permitir_CerrarConexion_ConexionIP)
            Me.BeginInvoke(DelegateFinVcom)
        Else
            MsgBoxOni(mvarCadenaTraduccion(778), MsgBoxStyle.Information, MsgBoxStyle.OkCancel)
            CierreConexionIP()
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The handler for the client's connected event marshals to the UI thread the same way. Unlike
    ''' the button path, it also re-enables the connect button and calls HabilitarBotones(True).
    ''' </summary>
    Public Sub ConexionConIP() Handles ClienteIP.ConexionConServidorEstablecida
        Try
            If Me.InvokeRequired Then
                Dim delegateConexion As New Delegate_ConexionConIP(AddressOf ConexionConIP)
                Me.BeginInvoke(delegateConexion)
            Else
                btnConIpConectar.Tag = "STOP"
                mvarConectadoxIP = True
                pboxConIpEstadoConexion.BackgroundImage = My.Resources.Verde
                nudConIpPuerto.Enabled = False
                lblIpEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                btnConIpConectar.Text = mvarCadenaTraduccion(708)
                btnConIpConectar.Enabled = True
                pboxConIpEstadoConexion.BackgroundImage = My.Resources.Verde
                Me.Cursor = Cursors.Default
                HabilitarBotones(True)
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
        End Try
    End Sub

    ''' <summary>
    ''' Both the IP and the Bluetooth status labels are wired to this handler, but it always checks
    ''' the IP label. A change to the Bluetooth text therefore re-evaluates the IP label. The early
    ''' exit stops the indexing of mvarCadenaTraduccion from throwing while that table is Nothing.
    ''' </summary>
    Private Sub lblIpEstadoConexion_TextChanged(sender As Object, e As EventArgs) Handles lblIpEstadoConexion.TextChanged, lblBTEstadoConexion.TextChanged
        Try
            If IsNothing(mvarCadenaTraduccion) Then Exit Sub
            ' When the label text contains translated string 707, the Tag is set to "RECON" and
            ' the label turns red with the amber icon. Any other text clears the Tag and copies
            ' the label colour from lblIPpublica.
            If InStr(lblIpEstadoConexion.Text, mvarCadenaTraduccion(707)) > 0 Then
                lblIpEstadoConexion.Tag = "RECON"
                lblIpEstadoConexion.ForeColor = Color.Red
                pboxConIpEstadoConexion.BackgroundImage = My.Resources.Amarillo
            Else
                lblIpEstadoConexion.Tag = ""
                lblIpEstadoConexion.ForeColor = lblIPpublica.ForeColor
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
        End Try
    End Sub

#End Region

#Region " GESTIÓN MQTT "

    Private Sub lblTituloMqtt_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTituloMqtt.MouseDown

        ' Releasing mouse capture and then sending WM_SYSCOMMAND (&H112) with &HF012 to the panel
        ' is the usual Win32 way to let the user drag the MQTT settings panel by its title label.
        Call ReleaseCapture()
        Call SendMessage(pnlMQTTconf.Handle, &H112, &HF012, 0)

    End Sub

    ''' <summary>
    ''' Fills the MQTT settings panel from saved settings and then shows it. The inner Try swallows
    ''' load errors, so a bad stored value still lets the panel open with whatever fields were
    ''' already filled.
    ''' </summary>
    Private Sub BtnMQTTConfig_Click(sender As Object, e As EventArgs) Handles btnMQTTConfig.Click
        Try
            Try
                txtMqttTopic.Text = MySettings.ConexionMQTT_Topic
                MontarCadenasMQTT()
                txtConMQTT_Direccion.Text = MySettings.ConexionMQTT_Direccion
                txtConMQTT_Usuario.Text = MySettings.ConexionMQTT_Usuario
                txtConMQTT_Password.Text = MySettings.ConexionMQTT_Pass
                ' Only indexes below 5 are applied. Those are the 0 to 4 cases that the connect
                ' code maps to an SSL protocol. A negative stored value throws, and the inner
                ' catch swallows it.
                If MySettings.ConexionMQTT_Ssl < 5 Then
                    cmbConMQTT_Ssl.SelectedIndex = MySettings.ConexionMQTT_Ssl
                End If
                ' The port is stored as a string and applied only when it is non-empty and
                ' numeric. Otherwise the numeric box keeps its current value.
                If MySettings.ConexionMQTT_Puerto <> "" Then
                    If IsNumeric(MySettings.ConexionMQTT_Puerto) Then
                        nudConMQTT_Puerto.Value = CDec(MySettings.ConexionMQTT_Puerto)
                    End If
                End If

            Catch ex As Exception
            End Try

            ' Each time the panel opens it is put back at (100, 100) and raised above the other
            ' controls.
            pnlMQTTconf.Location = New Point(100, 100)
            pnlMQTTconf.BringToFront()
            pnlMQTTconf.Visible = True
        Catch exc As Exception
        End Try
    End Sub

    Private Sub btnMQTTConfigCerrar_Click(sender As Object, e As EventArgs) Handles btnMQTTConfigCerrar.Click
        pnlMQTTconf.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the panel fields back to settings. The topic is written before MontarCadenasMQTT is
    ''' called, the same order used when the panel is loaded. If any step throws, the error is
    ''' swallowed and the panel stays open, because hiding it comes last.
    ''' </summary>
    Private Sub BtnMQTTGuardar_Click(sender As Object, e As EventArgs) Handles btnMQTTGuardar.Click

        Try

            MySettings.ConexionMQTT_Topic = txtMqttTopic.Text
            MontarCadenasMQTT()

            MySettings.ConexionMQTT_Direccion = txtConMQTT_Direccion.Text
            MySettings.ConexionMQTT_Puerto = nudConMQTT_Puerto.Value
            MySettings.ConexionMQTT_Usuario = txtConMQTT_Usuario.Text
            MySettings.ConexionMQTT_Pass = txtConMQTT_Password.Text
            MySettings.ConexionMQTT_Ssl = cmbConMQTT_Ssl.SelectedIndex
            ' The timeout is saved here, but the loader above does not read it back into
            ' nudConMQTT_TimeOut.
            MySettings.TimeOut = CInt(nudConMQTT_TimeOut.Value)
            MySettings.Save()
            pnlMQTTconf.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The MQTT connect and disconnect toggle works like the IP button. It validates the address
    ''' and both topics, maps the SSL choice, builds a new MqttClient, and connects while blocking
    ''' the UI thread. Only a connected client gets the receive handler and the subscription.
    ''' </summary>
    Private Sub BtnConMQTTConectar_Click(sender As Object, e As EventArgs) Handles btnConMQTTConectar.Click
        Try

            If btnConMQTTConectar.Tag = "START" Then
                If Not IsNumeric(nudConMQTT_Puerto.Value) Then
                    MsgBoxOni(mvarCadenaTraduccion(686), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(687))
                    Exit Sub
                End If
                ' Unlike the IP path, commas are rejected here instead of being replaced. An empty
                ' address is rejected as well.
                If txtConMQTT_Direccion.Text = "" Or InStr(txtConMQTT_Direccion.Text, ",") > 0 Then
                    MsgBoxOni(mvarCadenaTraduccion(688).Replace("IP", "MQTT"), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689))
                    Exit Sub
                End If
                If mvarMQTT_Topic_Publish = "" Or mvarMQTT_Topic_Subscribe = "" Then
                    MsgBoxOni(mvarCadenaTraduccion(688).Replace("IP", "MQTT"), MsgBoxStyle.Information, MsgBoxStyle.OkCancel, mvarCadenaTraduccion(689))
                    Exit Sub
                End If

                pnlMQTTconf.Visible = False

                Dim brokerHosts As String = txtConMQTT_Direccion.Text
                Dim brokerPort As Integer = CInt(nudConMQTT_Puerto.Text)
                Dim username As String = txtConMQTT_Usuario.Text
                Dim Password As String = txtConMQTT_Password.Text
                Dim sslIndex As Integer = cmbConMQTT_Ssl.SelectedIndex
                Dim sslPrtocolo As MqttSslProtocols
                Dim ssl As Boolean = True

                ' Index 0 turns SSL off. Indexes 1 to 4 keep ssl True and pick a protocol; for
                ' example, index 3 gives TLSv1_1. With nothing selected (-1), no case matches:
                ' sslPrtocolo keeps its default enum value and ssl stays True.
                Select Case sslIndex
                    Case 0
                        sslPrtocolo = MqttSslProtocols.None
                        ssl = False
                    Case 1
                        sslPrtocolo = MqttSslProtocols.SSLv3
                    Case 2
                        sslPrtocolo = MqttSslProtocols.TLSv1_0
                    Case 3
                        sslPrtocolo = MqttSslProtocols.TLSv1_1
                    Case 4
                        sslPrtocolo = MqttSslProtocols.TLSv1_2

                End Select

                ' No CA or client certificate is passed. Each connect attempt replaces ClienteMQTT
                ' with a new instance.
                ClienteMQTT = New MqttClient(brokerHosts, brokerPort, ssl, Nothing, Nothing, sslPrtocolo)

                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ' The connection uses an empty client identifier and the user name and password
                ' from the panel.
                ClienteMQTT.Connect("", username, Password)
                Me.Cursor = Cursors.Default

                Me.Refresh()

                ' The settings are saved even when the broker did not accept the connection.
                ' Nothing is saved if Connect throws.
                MySettings.ConexionMQTT_Direccion = txtConMQTT_Direccion.Text
                MySettings.ConexionMQTT_Puerto = nudConMQTT_Puerto.Value
                MySettings.ConexionMQTT_Usuario = txtConMQTT_Usuario.Text
                MySettings.ConexionMQTT_Pass = txtConMQTT_Password.Text
                MySettings.ConexionMQTT_Ssl = sslIndex
                MySettings.Save()
                If ClienteMQTT.IsConnected Then
                    btnConMQTTConectar.Tag = "STOP"
                    mvarConectadoxMQTT = True
                    btnMQTTConfig.Enabled = False
                    ' The receive handler is attached to the new client only after a successful
                    ' connect, so messages from earlier client instances are not routed here.
                    AddHandler ClienteMQTT.MqttMsgPublishReceived, AddressOf MQTT_DataReceived
                    Dim topicoSubscribe(0) As String
                    Dim calidadServicios(0) As Byte
                    ' The topic and QoS arrays are parallel and must have the same length. The
                    ' single subscribe topic is requested at QoS 1.
                    topicoSubscribe(0) = mvarMQTT_Topic_Subscribe
                    calidadServicios(0) = 1
                    ClienteMQTT.Subscribe(topicoSubscribe, calidadServicios)

                    btnConMQTTConectar.Text = mvarCadenaTraduccion(708)
                    lblMQTTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(699)
                    pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Verde
                    nudConMQTT_Puerto.Enabled = False
                    cmbPuertos.Enabled = False
                    Habilitar_TestLuminoso(False)
                End If

            Else
                CierreConexionMQTT()
                btnConMQTTConectar.Tag = "START"
                btnMQTTConfig.Enabled = True
                Habilitar_TestLuminoso(True)
            End If
        Catch ex As Exception
            btnConMQTTConectar.Tag = "START"
            btnMQTTConfig.Enabled = True

            MsgBoxOni("Error: " & ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
            Me.Cursor = Cursors.Default
            Me.Refresh()
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors CierreConexionIP for MQTT. It disconnects only a connected client and then restores
    ''' the "START" caption, the red icon and the editable port.
    ''' </summary>
    Private Sub CierreConexionMQTT()

        Try

            cmbPuertos.Enabled = True
            pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Rojo
            nudConMQTT_Puerto.Enabled = True
            If ClienteMQTT.IsConnected Then
                ClienteMQTT.Disconnect()
            End If
            btnConMQTTConectar.Tag = "START"
            nudConMQTT_Puerto.Enabled = True
            btnConMQTTConectar.Text = mvarCadenaTraduccion(702).Replace("GPRS", "MQTT")
            lblMQTTEstadoConexion.Text = mvarCadenaTraduccion(703) & ": " & mvarCadenaTraduccion(698)
            btnConMQTTConectar.Enabled = True
            Me.Cursor = Cursors.Default
            mvarConectadoxMQTT = False

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxOni(mvarCadenaTraduccion(695).Replace("GPRS", "MQTT") & ": " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel)
        End Try

    End Sub

    ''' <summary>
    ''' The click only sets mvarProcesoConexionCanceladoPorUsuario to True. It changes nothing else.
    ''' </summary>
    Private Sub BtnMQTT_Cancelar_Click(sender As Object, e As EventArgs) Handles btnMQTT_Cancelar2.Click
        mvarProcesoConexionCanceladoPorUsuario = True
    End Sub

    ''' <summary>
    ''' The countdown timer runs only while the timeout panel is visible, and it stops whenever the
    ''' panel is hidden.
    ''' </summary>
    Private Sub pnlMQTT_TimeOut_VisibleChanged(sender As Object, e As EventArgs) Handles pnlMQTT_TimeOut.VisibleChanged
        If sender.visible Then
            tmrConexionMQTT.Enabled = True
            Exit Sub
        End If
        tmrConexionMQTT.Enabled = False
    End Sub
    ''' <summary>
    ''' Each tick removes one unit from the "MM:SS" text in lblMQTT_TimeOut. For example, "05:10"
    ''' becomes "05:09", "05:00" becomes "04:59", and "00:00" stays put. A bare "3" with no colon
    ''' becomes "02:59". Text that is not numeric makes CDbl throw, and the error is swallowed, so
    ''' the label stops changing.
    ''' </summary>
    Private Sub tmrConexionMQTT_Tick(sender As Object, e As EventArgs) Handles tmrConexionMQTT.Tick
        Try
            Dim partes() As String = Split(lblMQTT_TimeOut.Text, ":")
            Dim tiempo As String
            If partes.Length = 1 Then
                If IsNumeric(partes(0)) Then
                    If CDbl(partes(0)) > 0 Then
                        tiempo = (CDbl(partes(0)) - 1).ToString.PadLeft(2, "0"c) & ":59"
                        lblMQTT_TimeOut.Text = tiempo
                    End If
                End If
            Else
                If CDbl(partes(1)) > 0 Then
                    ' When only the seconds change, the minutes part is copied unchanged, so it
                    ' keeps whatever padding it already had.
                    tiempo = partes(0) & ":" & (CDbl(partes(1)) - 1).ToString.PadLeft(2, "0"c)
                ElseIf CDbl(partes(0)) = 0 And CDbl(partes(1)) = 0 Then
                    tiempo = "00:00"
                Else
                    tiempo = (CDbl(partes(0)) - 1).ToString.PadLeft(2, "0"c) & ":59"
                End If
                lblMQTT_TimeOut.Text = tiempo
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' This is the MQTT counterpart of the IP status-label handler. Text containing string 707
    ''' marks the label "RECON" in red with the amber icon. Any other text clears the mark.
    ''' </summary>
    Private Sub lblMqTTEstadoConexion_TextChanged(sender As Object, e As EventArgs) Handles lblMQTTEstadoConexion.TextChanged
        Try
            If IsNothing(mvarCadenaTraduccion) Then Exit Sub
            If InStr(lblMQTTEstadoConexion.Text, mvarCadenaTraduccion(707)) > 0 Then
                lblMQTTEstadoConexion.Tag = "RECON"
                lblMQTTEstadoConexion.ForeColor = Color.Red
                pboxConMQTTEstadoConexion.BackgroundImage = My.Resources.Amarillo
            Else
                lblMQTTEstadoConexion.Tag = ""
                lblMQTTEstadoConexion.ForeColor = lblIPpublica.ForeColor
            End If
        Catch ex As Exception
            MsgBoxOni(ex.Message, MsgBoxStyle.Critical, MsgBoxStyle.OkCancel)
        End Try
    End Sub

    ''' <summary>
    ''' Not marshalled to the UI thread. Only payloads on the subscribe topic are kept: they are
    ''' appended to mvarDatosRecibidosCOM. Other topics are dropped, including those containing
    ''' "estado", which reach an empty branch.
    ''' </summary>
    Private Sub MQTT_DataReceived(sender As Object, e As MqttMsgPublishEventArgs)
        Try
            Dim topic As String = e.Topic
            Dim bytesmessage() As Byte = e.Message
            If topic = mvarMQTT_Topic_Subscribe Then
                ' ReDim(-1) makes an empty array so that Concat works on the first message. Concat
                ' then builds a new array each time; for example, 3 buffered bytes plus a 5-byte
                ' payload give an 8-byte buffer.
                If mvarDatosRecibidosCOM Is Nothing Then ReDim mvarDatosRecibidosCOM(-1)
                mvarDatosRecibidosCOM = mvarDatosRecibidosCOM.Concat(bytesmessage).ToArray
            Else
                If InStr(topic, "estado") Then

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Appends the text to MsgSbd.txt on the desktop. The file is opened, written and closed on
    ''' every call, so fDebug is Nothing again after each successful call. No line break is added,
    ''' so callers must supply their own separators. Errors are swallowed.
    ''' </summary>
    Public Sub FileMsgSbd(texto As String)
        Try
            If fDebug Is Nothing Then
                fDebug = My.Computer.FileSystem.OpenTextFileWriter(My.Computer.FileSystem.SpecialDirectories.Desktop & "\MsgSbd.txt", True)
                fDebug.AutoFlush = True
            End If
            fDebug.Write(texto)
            fDebug.Close()
            fDebug = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The radio and Bluetooth checkboxes exclude each other. Checking radio greys out and disables
    ''' the Bluetooth box and sets mvarConectadoxRADIO; unchecking reverses both. No connection is
    ''' opened or closed here.
    ''' </summary>
    Private Sub ChkMainRadio_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainRadio.CheckedChanged
        Try
            If chkMainRadio.Checked Then
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioOn
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTGris
                chkMainBluetooth.Enabled = False
                mvarConectadoxRADIO = True
                pnlRADIO.Visible = True
                pnlRADIO.BorderStyle = BorderStyle.FixedSingle

                ' The radio panel sits 5 pixels below the IP panel when that panel is visible. For
                ' example, pnlIP at (10, 200) with height 120 puts it at (10, 325). Otherwise it
                ' takes the GPRS panel's position.
                If pnlIP.Visible Then
                    pnlRADIO.Location = New Point(pnlIP.Location.X, pnlIP.Location.Y + pnlIP.Height + 5)
                Else
                    pnlRADIO.Location = pnlGPRS.Location
                End If
            Else
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioOff
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOff
                chkMainBluetooth.Enabled = True
                mvarConectadoxRADIO = False
                pnlRADIO.Visible = False
                pnlRADIO.BorderStyle = BorderStyle.None
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the radio toggle for Bluetooth. Checking only shows the panel and locks out radio.
    ''' Unchecking also clears mvarConectadoxBT, which this handler never sets to True.
    ''' </summary>
    Private Sub ChkMainBluetooth_CheckedChanged(sender As Object, e As EventArgs) Handles chkMainBluetooth.CheckedChanged
        Try

            If chkMainBluetooth.Checked Then
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOn
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioGris
                chkMainRadio.Enabled = False
                pnlBT.Visible = True
                pnlBT.BorderStyle = BorderStyle.FixedSingle
            Else
                chkMainBluetooth.BackgroundImage = My.Resources.IcoBTOff
                chkMainRadio.BackgroundImage = My.Resources.IcoRadioOff
                chkMainRadio.Enabled = True
                mvarConectadoxBT = False
                pnlBT.Visible = False
                pnlBT.BorderStyle = BorderStyle.None
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The handler is wired to DoubleClick and its body is empty, so double-clicking the label has
    ''' no effect.
    ''' </summary>
    Private Sub LblInfoModoTest_Click(sender As Object, e As EventArgs) Handles lblInfoModoTest.DoubleClick

    End Sub

End Class
