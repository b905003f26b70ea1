' Stand-in for the icon-font control library FontAwesome.Sharp. It holds only the members the
' program uses: IconButton behaves as a Button and IconPictureBox as a PictureBox, each showing its
' icon as its Image. No icon font is used: each icon is drawn as a close character of an ordinary
' font (inside a circle for the circled icons).

Namespace FontAwesome.Sharp

    ''' <summary>
    ''' The icons the program names. None means the control shows no icon.
    ''' </summary>
    Public Enum IconChar
        None = 0
        BluetoothB
        BroadcastTower
        Check
        CheckCircle
        Cog
        Crosshairs
        Eraser
        Exclamation
        InfoCircle
        PauseCircle
        QuestionCircle
        Times
        TimesCircle
    End Enum

    Public Enum FlipOrientation
        Normal = 0
    End Enum

    ''' <summary>
    ''' Draws an icon as a square bitmap of the given size, or returns Nothing for IconChar.None.
    ''' </summary>
    Friend Module IconoDibujo

        Friend Function Dibujar(icono As IconChar, color As Color, tamano As Integer) As Bitmap
            Dim caracter As String
            Dim conCirculo As Boolean = False
            Select Case icono
                Case IconChar.Times : caracter = ChrW(&H2715)
                Case IconChar.TimesCircle : caracter = ChrW(&H2715) : conCirculo = True
                Case IconChar.Check : caracter = ChrW(&H2713)
                Case IconChar.CheckCircle : caracter = ChrW(&H2713) : conCirculo = True
                Case IconChar.Exclamation : caracter = "!"
                Case IconChar.InfoCircle : caracter = "i" : conCirculo = True
                Case IconChar.QuestionCircle : caracter = "?" : conCirculo = True
                Case IconChar.Cog : caracter = ChrW(&H2699)
                Case IconChar.Crosshairs : caracter = "+" : conCirculo = True
                Case IconChar.Eraser : caracter = ChrW(&H232B)
                Case IconChar.PauseCircle : caracter = "II" : conCirculo = True
                Case IconChar.BluetoothB : caracter = "B"
                Case IconChar.BroadcastTower : caracter = ChrW(&H3A8)
                Case Else : Return Nothing
            End Select
            If tamano <= 0 Then Return Nothing

            Dim imagen As New Bitmap(tamano, tamano)
            Using g As Graphics = Graphics.FromImage(imagen)
                g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Dim alto As Single = If(conCirculo, tamano * 0.5F, tamano * 0.75F)
                If conCirculo Then
                    Dim grosor As Single = Math.Max(1.0F, tamano / 12.0F)
                    Using lapiz As New Pen(color, grosor)
                        g.DrawEllipse(lapiz, grosor, grosor, tamano - 2 * grosor - 1, tamano - 2 * grosor - 1)
                    End Using
                End If
                Using letra As New Font(FontFamily.GenericSansSerif, alto, FontStyle.Bold, GraphicsUnit.Pixel),
                      brocha As New SolidBrush(color),
                      formato As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    g.DrawString(caracter, letra, brocha, New RectangleF(0, 0, tamano, tamano), formato)
                End Using
            End Using
            Return imagen
        End Function

    End Module

    ''' <summary>
    ''' A Button whose Image is the chosen icon, drawn in IconColor at IconSize pixels.
    ''' </summary>
    Public Class IconButton
        Inherits System.Windows.Forms.Button

        Private mvarIconChar As IconChar = IconChar.None
        Private mvarIconColor As Color = Color.Black
        Private mvarIconSize As Integer = 48

        Public Property IconChar As IconChar
            Get
                Return mvarIconChar
            End Get
            Set(value As IconChar)
                mvarIconChar = value
                ActualizarIcono()
            End Set
        End Property

        Public Property IconColor As Color
            Get
                Return mvarIconColor
            End Get
            Set(value As Color)
                mvarIconColor = value
                ActualizarIcono()
            End Set
        End Property

        Public Property IconSize As Integer
            Get
                Return mvarIconSize
            End Get
            Set(value As Integer)
                mvarIconSize = value
                ActualizarIcono()
            End Set
        End Property

        Public Property Flip As FlipOrientation = FlipOrientation.Normal
        Public Property Rotation As Double = 0

        Private Sub ActualizarIcono()
            Dim anterior As Image = Image
            Image = IconoDibujo.Dibujar(mvarIconChar, mvarIconColor, mvarIconSize)
            If anterior IsNot Nothing Then anterior.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' A PictureBox whose Image is the chosen icon, drawn in IconColor at IconSize pixels.
    ''' </summary>
    Public Class IconPictureBox
        Inherits System.Windows.Forms.PictureBox

        Private mvarIconChar As IconChar = IconChar.None
        Private mvarIconColor As Color = Color.Black
        Private mvarIconSize As Integer = 32

        Public Property IconChar As IconChar
            Get
                Return mvarIconChar
            End Get
            Set(value As IconChar)
                mvarIconChar = value
                ActualizarIcono()
            End Set
        End Property

        Public Property IconColor As Color
            Get
                Return mvarIconColor
            End Get
            Set(value As Color)
                mvarIconColor = value
                ActualizarIcono()
            End Set
        End Property

        Public Property IconSize As Integer
            Get
                Return mvarIconSize
            End Get
            Set(value As Integer)
                mvarIconSize = value
                ActualizarIcono()
            End Set
        End Property

        Private Sub ActualizarIcono()
            Dim anterior As Image = Image
            Image = IconoDibujo.Dibujar(mvarIconChar, mvarIconColor, mvarIconSize)
            If anterior IsNot Nothing Then anterior.Dispose()
        End Sub
    End Class

End Namespace
