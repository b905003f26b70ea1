' Stand-in for the icon-font control library FontAwesome.Sharp. It holds only the members the
' program uses: IconButton behaves as a Button and IconPictureBox as a PictureBox. The icon
' properties only hold their values: no icon art is drawn.

Namespace FontAwesome.Sharp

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

    Public Class IconButton
        Inherits System.Windows.Forms.Button

        Public Property IconChar As IconChar
        Public Property IconColor As Color
        Public Property IconSize As Integer
        Public Property Flip As FlipOrientation
        Public Property Rotation As Double
    End Class

    Public Class IconPictureBox
        Inherits System.Windows.Forms.PictureBox

        Public Property IconChar As IconChar
        Public Property IconColor As Color
        Public Property IconSize As Integer
    End Class

End Namespace
