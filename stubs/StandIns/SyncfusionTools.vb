' Stand-in for the Syncfusion Windows Forms tools library (namespaces Syncfusion.Windows.Forms and
' Syncfusion.Windows.Forms.Tools). It holds only the members the program uses. Each control
' derives from the nearest Windows Forms control and behaves as it; properties that only set the
' look (themes, borders, colours) are stored and mostly unused.

Imports System.ComponentModel
Imports Syncfusion.WinForms.Controls

Namespace Syncfusion.Windows.Forms

    ''' <summary>
    ''' Tool tips for controls. The text of a ToolTipInfo's items, one per line, is shown by a
    ''' Windows Forms ToolTip.
    ''' </summary>
    Public Class SfToolTip
        Inherits Component

        Private ReadOnly mvarToolTip As New System.Windows.Forms.ToolTip

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ShadowVisible As Boolean = True

        Public Sub SetToolTipInfo(ctrl As Control, info As ToolTipInfo)
            Dim textos As New List(Of String)
            For Each item As ToolTipItem In info.Items
                textos.Add(item.Text)
            Next
            mvarToolTip.SetToolTip(ctrl, String.Join(Environment.NewLine, textos))
        End Sub

        Public Sub RemoveToolTip(ctrl As Control)
            mvarToolTip.SetToolTip(ctrl, Nothing)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mvarToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Tools

    Public Class TextBoxExtThemeStyle
        Public Property BorderColor As Color
        Public Property CornerRadius As Integer
    End Class

    Public Class TextBoxExt
        Inherits System.Windows.Forms.TextBox
        Implements ISupportInitialize

        Public Enum theme
            Metro
        End Enum

        Public Property BeforeTouchSize As Size
        Public Property Border3DStyle As Border3DStyle
        Public Property BorderColor As Color
        Public Property CanApplyTheme As Boolean
        Public Property CanOverrideStyle As Boolean
        Public Property CornerRadius As Integer
        Public Property FocusBorderColor As Color
        Public Property Metrocolor As Color
        Public Property Style As theme
        Public Property ThemeName As String = ""
        Public ReadOnly Property ThemeStyle As New TextBoxExtThemeStyle
        Public Property ThemesEnabled As Boolean
        Public Property UseBorderColorOnFocus As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NumericUpDownExt
        Inherits System.Windows.Forms.NumericUpDown
    End Class

    Public Class ContextMenuStripExThemeStyle
        Public Property BackColor As Color
    End Class

    Public Class ContextMenuStripEx
        Inherits System.Windows.Forms.ContextMenuStrip

        Public Enum ContextMenuStyle
            Metro
        End Enum

        Public Property MetroColor As Color
        Public Property Style As ContextMenuStyle
        Public Property ThemeName As String = ""
        Public ReadOnly Property ThemeStyle As New ContextMenuStripExThemeStyle
    End Class

    Public Class CustomImageCollection
    End Class

    Public Class ResetButton
    End Class

    Public Enum PrecisionMode
        Half
    End Enum

    ''' <summary>
    ''' A star rating. The program sets only its settings; it draws nothing.
    ''' </summary>
    Public Class RatingControl
        Inherits System.Windows.Forms.Control

        Public Property ApplyGradientColors As Boolean
        Public Property Images As CustomImageCollection
        Public Property Precision As PrecisionMode
        Public Property [ReadOnly] As Boolean
        Public Property ResetButton As ResetButton
        Public Property ThemeName As String = ""
    End Class

    Public Enum ProgressBarBackgroundStyles
        FromThemes
    End Enum

    Public Enum ProgressBarStyles
        Blocks
        WaitingGradient
    End Enum

    Public Enum ProgressBarTextStyles
        Percentage
    End Enum

    Public Enum TextAlignment
        BottomLeft
        MiddleLeft
    End Enum

    ''' <summary>
    ''' A progress bar: Value out of Maximum is drawn as a bar in ForeColor. A Value outside
    ''' 0..Maximum is clamped to that range.
    ''' </summary>
    Public Class ProgressBarAdv
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private mvarValue As Integer = 0
        Private mvarMaximum As Integer = 100
        Private mvarBorderStyle As BorderStyle = BorderStyle.None

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Value As Integer
            Get
                Return mvarValue
            End Get
            Set(value As Integer)
                ' The lower end of the range is fixed at 0 in this stub, because there is no
                ' Minimum. The library's ProgressBarAdv has a settable Minimum as well.
                mvarValue = Math.Max(0, Math.Min(mvarMaximum, value))
                Invalidate()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return mvarMaximum
            End Get
            Set(value As Integer)
                mvarMaximum = Math.Max(0, value)
                If mvarValue > mvarMaximum Then mvarValue = mvarMaximum
                Invalidate()
            End Set
        End Property

        Public Property BorderStyle As BorderStyle
            Get
                Return mvarBorderStyle
            End Get
            Set(value As BorderStyle)
                mvarBorderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BackMultipleColors As Color()
        Public Property BackSegments As Boolean
        Public Property BackgroundStyle As ProgressBarBackgroundStyles
        Public Property Border3DStyle As Border3DStyle
        Public Property CustomText As String
        Public Property CustomWaitingRender As Boolean
        Public Property FontColor As Color
        Public Property ForegroundImage As Image
        Public Property MultipleColors As Color()
        Public Property ProgressFallbackStyle As ProgressBarStyles
        Public Property ProgressStyle As ProgressBarStyles
        Public Property SegmentWidth As Integer
        Public Property TextAlignment As TextAlignment
        Public Property TextShadow As Boolean
        Public Property TextStyle As ProgressBarTextStyles
        Public Property TextVisible As Boolean
        Public Property ThemeName As String = ""
        Public Property WaitingGradientInterval As Integer
        Public Property WaitingGradientWidth As Integer

        ''' <summary>
        ''' Only the filled part and the optional border are painted here. TextVisible, TextStyle,
        ''' CustomText, segments, gradients and images are all stored and never drawn, whereas the
        ''' library's bar can show, for example, the percentage text.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim area As Rectangle = ClientRectangle
            If mvarMaximum > 0 AndAlso mvarValue > 0 Then
                Dim ancho As Integer = CInt(CLng(area.Width) * mvarValue \ mvarMaximum)
                Using brocha As New SolidBrush(ForeColor)
                    e.Graphics.FillRectangle(brocha, area.X, area.Y, ancho, area.Height)
                End Using
            End If
            If mvarBorderStyle <> BorderStyle.None AndAlso area.Width > 0 AndAlso area.Height > 0 Then
                Using lapiz As New Pen(ForeColor)
                    e.Graphics.DrawRectangle(lapiz, area.X, area.Y, area.Width - 1, area.Height - 1)
                End Using
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Something drawn on a GradientPanelExt, in a box of Size at its top left corner.
    ''' </summary>
    Public MustInherit Class Primitive
        Public Property BorderColor As Color
        Public Property Size As Size

        Friend Overridable Sub Draw(g As Graphics, origen As Point)
        End Sub
    End Class

    ''' <summary>
    ''' A text drawn on a GradientPanelExt, at the left of its header. Alignment is stored only.
    ''' </summary>
    Public Class TextPrimitive
        Inherits Primitive

        Public Property Alignment As Integer
        Public Property Text As String = ""
        Public Property TextColor As Color = Color.Black
        Public Property TextFont As Font = Control.DefaultFont

        Friend Overrides Sub Draw(g As Graphics, origen As Point)
            TextRenderer.DrawText(g, Text, TextFont, New Rectangle(origen, Size), TextColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

    Public Class PrimitiveCollection
        Inherits System.Collections.CollectionBase

        Private ReadOnly mvarOwner As Control

        Friend Sub New(owner As Control)
            mvarOwner = owner
        End Sub

        Public Sub AddRange(primitives As Primitive())
            For Each p As Primitive In primitives
                List.Add(p)
            Next
        End Sub

        Protected Overrides Sub OnClearComplete()
            mvarOwner.Invalidate()
        End Sub

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            mvarOwner.Invalidate()
        End Sub
    End Class

    Public Class GradientPanelExtThemeStyle
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderThickness As Integer
        Public Property InnerBorderColor As Color
    End Class

    ''' <summary>
    ''' A panel drawn as a rounded box: filled with InnerBackgroundBrush, outlined in BorderColor,
    ''' with its Primitives (the title) drawn at the top left, inside the Border padding.
    ''' </summary>
    Public Class GradientPanelExt
        Inherits System.Windows.Forms.Panel
        Implements ISupportInitialize

        Public Sub New()
            Primitives = New PrimitiveCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Border As Padding
        Public Property BorderColor As Color = Color.Black
        Public Property CornerRadius As Integer
        Public Property InnerBackgroundBrush As Syncfusion.Drawing.BrushInfo
        Public Property InnerBorderColor As Color
        Public ReadOnly Property ThemeStyle As New GradientPanelExtThemeStyle
        Public ReadOnly Property Primitives As PrimitiveCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim area As New Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            If area.Width <= 0 OrElse area.Height <= 0 Then Return

            Dim radio As Integer = Math.Max(0, Math.Min(CornerRadius, Math.Min(area.Width, area.Height) \ 2))
            Using figura As New System.Drawing.Drawing2D.GraphicsPath
                If radio > 0 Then
                    Dim d As Integer = radio * 2
                    figura.AddArc(area.X, area.Y, d, d, 180, 90)
                    figura.AddArc(area.Right - d, area.Y, d, d, 270, 90)
                    figura.AddArc(area.Right - d, area.Bottom - d, d, d, 0, 90)
                    figura.AddArc(area.X, area.Bottom - d, d, d, 90, 90)
                    figura.CloseFigure()
                Else
                    figura.AddRectangle(area)
                End If
                e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
                If InnerBackgroundBrush IsNot Nothing Then
                    ' Only a solid fill in BackColor is painted. The library's BrushInfo can also
                    ' describe gradients and patterns, and its panel draws them.
                    Using brocha As New SolidBrush(InnerBackgroundBrush.BackColor)
                        e.Graphics.FillPath(brocha, figura)
                    End Using
                End If
                Using lapiz As New Pen(BorderColor)
                    e.Graphics.DrawPath(lapiz, figura)
                End Using
            End Using

            Dim origen As New Point(Math.Max(Border.Left, radio), 2)
            For Each p As Primitive In Primitives
                p.Draw(e.Graphics, origen)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
