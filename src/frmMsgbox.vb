' A custom borderless message box whose text, icon and button layout come from public fields the
' caller sets before showing it. Load reads those fields to build the layout. Each button click
' stores the answer in the shared mvarRespuestaMsgBoxOni, declared outside this class, then closes
' the form. FormClosing turns any other stored value into No. Dragging the title label moves the
' window through two user32 calls.
Imports System.Runtime.InteropServices

Public Class frmMsgbox

    ''' <summary>
    ''' Used together by lblTitulo_MouseDown to drag the window from its title label.
    ''' </summary>
    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(hWnd As System.IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub

    Public Sub New()
        '======== CONSTRUCTOR =======================================================================================
        InitializeComponent()
        ' An empty caption and no control box remove the standard title-bar buttons, leaving
        ' btnCerrar2 as the close control.
        Me.Text = String.Empty
        ControlBox = False
        Me.DoubleBuffered = True
        ' Maximizing then fills the primary screen's working area without covering the taskbar.
        MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        '========== FIN =============================================================================================



    End Sub

    ''' <summary>
    ''' These are read only in Load, so changes made after the form loads have no effect. The
    ''' defaults are a Critical icon with the OkCancel layout.
    ''' </summary>
    Public mvarCuerpo As String = ""
    Public mvarTitulo As String = ""
    Public mvarIcono As MsgBoxStyle = MsgBoxStyle.Critical
    Public mvarBtn As MsgBoxStyle = MsgBoxStyle.OkCancel

    Private Sub btnUno_Click(sender As Object, e As EventArgs) Handles btnUno.Click
        ' btnUno means Yes when it is the only visible button, as in the OkCancel layout, and No
        ' when btnDos is also shown.
        If Me.btnDos.Visible = False Then
            mvarRespuestaMsgBoxOni = MsgBoxResult.Yes
        Else
            mvarRespuestaMsgBoxOni = MsgBoxResult.No
        End If
        Me.Close()
    End Sub

    Private Sub btnDos_Click(sender As Object, e As EventArgs) Handles btnDos.Click
        mvarRespuestaMsgBoxOni = MsgBoxResult.Yes
        Me.Close()
    End Sub

    Private Sub frmMsgBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any result other than Yes or No becomes No, so a caller always reads one of the two.
        If mvarRespuestaMsgBoxOni <> MsgBoxResult.Yes And mvarRespuestaMsgBoxOni <> MsgBoxResult.No Then mvarRespuestaMsgBoxOni = MsgBoxResult.No
    End Sub

    Private Sub frmMsgBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An exception during setup is swallowed, and the form opens with whatever was applied
        ' before it.
        Try
            Me.btnDos.Style.Border = New Pen(System.Drawing.Color.FromArgb(255, 0, 74, 108), 1)
            Me.btnUno.Style.Border = New Pen(System.Drawing.Color.FromArgb(255, 0, 74, 108), 1)
            Me.btnDos.Style.HoverBorder = New Pen(System.Drawing.Color.FromArgb(255, 236, 172, 108), 1)
            Me.btnUno.Style.HoverBorder = New Pen(System.Drawing.Color.FromArgb(255, 236, 172, 108), 1)

            Me.btnDos.Text = mvarMsgBoxButton_ACEPTAR
            Me.btnUno.Text = mvarMsgBoxButton_ACEPTAR

            ' Each line past eight adds 17 pixels of height, so a 10-line body grows the form by
            ' 34.
            Dim altomsg As Integer = Split(mvarCuerpo, vbNewLine).Length
            If altomsg > 8 Then Me.Height = Me.Height + (altomsg - 8) * 17

            Me.lblCuerpo.Text = mvarCuerpo
            Me.lblTitulo.Text = mvarTitulo

            ' OkCancel shows btnUno alone, labelled OK. YesNo shows btnDos as Yes and makes it the
            ' Enter default. Any other style leaves both buttons with the ACEPTAR text.
            If mvarBtn = MsgBoxStyle.OkCancel Then
                Me.btnUno.Visible = True
                Me.btnDos.Visible = False
                Me.btnUno.Text = mvarMsgBoxButton_OK
                Me.AcceptButton = Me.btnUno
            ElseIf mvarBtn = MsgBoxStyle.YesNo Or mvarBtn = MsgBoxStyle.OkCancel Then
                Me.btnUno.Visible = True
                Me.btnDos.Visible = True
                Me.btnDos.Text = mvarMsgBoxButton_SI
                Me.btnUno.Text = mvarMsgBoxButton_NO
                Me.AcceptButton = Me.btnDos
            End If

            ' Styles not listed here keep the icon set in the designer.
            Select Case mvarIcono
                Case MsgBoxStyle.Critical
                    pboxIcono.IconChar = FontAwesome.Sharp.IconChar.TimesCircle
                    pboxIcono.IconColor = Color.Red
                Case MsgBoxStyle.Exclamation
                    pboxIcono.IconChar = FontAwesome.Sharp.IconChar.Exclamation
                    pboxIcono.IconColor = Color.Orange
                Case MsgBoxStyle.Information
                    pboxIcono.IconChar = FontAwesome.Sharp.IconChar.InfoCircle
                    pboxIcono.IconColor = Color.Blue
                Case MsgBoxStyle.Question
                    pboxIcono.IconChar = FontAwesome.Sharp.IconChar.QuestionCircle
                    pboxIcono.IconColor = Color.Blue
                Case MsgBoxStyle.OkCancel
                    pboxIcono.IconChar = FontAwesome.Sharp.IconChar.CheckCircle
                    pboxIcono.IconColor = Color.Green
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lblTitulo_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitulo.MouseDown
        ReleaseCapture()
        ' Releasing capture first lets this system command drag the form as if by its caption.
        SendMessage(Me.Handle, &H112, &HF012, 0)
    End Sub

    Private Sub frmMsgbox_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Me.Refresh()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar2.Click

        ' Closes the form without writing an answer in this handler.
        Me.Dispose() : Me.Close()

    End Sub
End Class
