' Stand-in for the Syncfusion.WinForms control library (namespaces Syncfusion.WinForms.Controls,
' Syncfusion.WinForms.Input and Syncfusion.WinForms.ListView) and for Syncfusion.Drawing.BrushInfo.
' It holds only the members the program uses. Each control derives from the nearest Windows
' Forms control and behaves as it; properties that only set the look are stored and mostly unused.

Imports System.ComponentModel
Imports System.Globalization

Namespace Syncfusion.Drawing

    ''' <summary>
    ''' A solid brush description, used as the inner background of GradientPanelExt.
    ''' </summary>
    Public Class BrushInfo
        Public Sub New(color As Color)
            BackColor = color
        End Sub

        Public ReadOnly Property BackColor As Color
    End Class

End Namespace

Namespace Syncfusion.WinForms.Controls

    ''' <summary>
    ''' Colours and pens of an SfButton in its states. Only stored.
    ''' </summary>
    Public Class ButtonVisualStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property FocusedBackColor As Color
        Public Property FocusedForeColor As Color
        Public Property HoverBackColor As Color
        Public Property HoverForeColor As Color
        Public Property PressedBackColor As Color
        Public Property PressedForeColor As Color
        Public Property Border As Pen
        Public Property HoverBorder As Pen
        Public Property FocusedBorder As Pen
        Public Property PressedBorder As Pen
    End Class

    Public Class SfButton
        Inherits System.Windows.Forms.Button

        Public ReadOnly Property Style As New ButtonVisualStyle
        Public Property TextMargin As Padding
        Public Property AllowWrapText As Boolean
    End Class

    Public Class SfScrollFrame
        Inherits System.Windows.Forms.Control
    End Class

    Public Class ToolTipItem
        Public Property Text As String = ""
    End Class

    ''' <summary>
    ''' The content of one tool tip: its items' texts are shown one per line.
    ''' </summary>
    Public Class ToolTipInfo
        Public Property BorderColor As Color
        Public Property BorderThickness As Integer = 1
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class

End Namespace

Namespace Syncfusion.WinForms.Input.Enums

    Public Enum DateTimePattern
        Custom
    End Enum

    Public Enum NavigationButtonAlignment
        Outside
    End Enum

End Namespace

Namespace Syncfusion.WinForms.Input

    Public Class CalendarCellStyle
        Public Property SelectedCellForeColor As Color
        Public Property SelectedCellBorderColor As Color
    End Class

    Public Class CalendarStyle
        Public ReadOnly Property Cell As New CalendarCellStyle
    End Class

    ''' <summary>
    ''' Settings of the calendar that drops down from an SfDateTimeEdit. Only stored.
    ''' </summary>
    Public Class SfCalendar
        Public Property EnableAnimation As Boolean = True
        Public Property NavigationButtonAlignment As Syncfusion.WinForms.Input.Enums.NavigationButtonAlignment
        Public Property HeaderHeight As Integer
        Public Property FooterHeight As Integer
        Public Property ShowToday As Boolean
        Public ReadOnly Property Style As New CalendarStyle
    End Class

    ''' <summary>
    ''' The text colour of an SfDateTimeEdit. Setting ForeColor colours the control's text.
    ''' </summary>
    Public Class DateTimeEditStyle
        Private ReadOnly mvarOwner As Control

        Friend Sub New(owner As Control)
            mvarOwner = owner
        End Sub

        Public Property ForeColor As Color
            Get
                Return mvarOwner.ForeColor
            End Get
            Set(value As Color)
                mvarOwner.ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A date picker. Value is a nullable date, as in the library; setting Nothing leaves the shown
    ''' date unchanged.
    ''' </summary>
    Public Class SfDateTimeEdit
        Inherits System.Windows.Forms.DateTimePicker

        Public Sub New()
            Style = New DateTimeEditStyle(Me)
        End Sub

        Public Shadows Property Value As DateTime?
            Get
                Return MyBase.Value
            End Get
            Set(value As DateTime?)
                If value.HasValue Then MyBase.Value = value.Value
            End Set
        End Property

        Public Property DateTimePattern As Syncfusion.WinForms.Input.Enums.DateTimePattern
        Public Property DropDownSize As Size
        Public ReadOnly Property MonthCalendar As New SfCalendar
        Public ReadOnly Property Style As DateTimeEditStyle
    End Class

    Public Class NumericTextBoxStyle
        Public Property BorderColor As Color
    End Class

    ''' <summary>
    ''' A text box holding a number. Value reads and writes the text with NumberFormatInfo; text
    ''' that is not a number reads as Nothing.
    ''' </summary>
    Public Class SfNumericTextBox
        Inherits System.Windows.Forms.TextBox

        Public Property NumberFormatInfo As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
        Public ReadOnly Property Style As New NumericTextBoxStyle

        Public Property Value As Double?
            Get
                Dim resultado As Double
                If Double.TryParse(Text, NumberStyles.Number, NumberFormatInfo, resultado) Then
                    Return resultado
                End If
                Return Nothing
            End Get
            Set(value As Double?)
                If value.HasValue Then
                    Text = value.Value.ToString("N", NumberFormatInfo)
                Else
                    Text = ""
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace Syncfusion.WinForms.ListView.Enums

    Public Enum DropDownStyle
        DropDownList
    End Enum

End Namespace

Namespace Syncfusion.WinForms.ListView.Events

    ''' <summary>
    ''' Sent by SfComboBox.DropDownOpening just before the list drops down.
    ''' </summary>
    Public Class DropDownOpeningEventArgs
        Inherits EventArgs
    End Class

End Namespace

Namespace Syncfusion.WinForms.ListView.Styles

    Public Class ComboBoxDropDownButtonStyleInfo
        Public Property PressedBackColor As Color
    End Class

    Public Class ComboBoxDropDownStyleInfo
        Public Property BorderColor As Color
        Public Property GripperForeColor As Color
    End Class

    ''' <summary>
    ''' Look of the combo's editing part. For the read-only editor (the one a drop-down list
    ''' shows), BackColor, ForeColor and Font are those of the combo itself.
    ''' </summary>
    Public Class ComboBoxEditorStyleInfo
        Private ReadOnly mvarOwner As Control
        Private mvarBackColor As Color
        Private mvarForeColor As Color
        Private mvarFont As Font

        Friend Sub New(owner As Control)
            mvarOwner = owner
        End Sub

        Public Property BackColor As Color
            Get
                If mvarOwner IsNot Nothing Then Return mvarOwner.BackColor
                Return mvarBackColor
            End Get
            Set(value As Color)
                mvarBackColor = value
                If mvarOwner IsNot Nothing Then mvarOwner.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                If mvarOwner IsNot Nothing Then Return mvarOwner.ForeColor
                Return mvarForeColor
            End Get
            Set(value As Color)
                mvarForeColor = value
                If mvarOwner IsNot Nothing Then mvarOwner.ForeColor = value
            End Set
        End Property

        Public Property Font As Font
            Get
                If mvarOwner IsNot Nothing Then Return mvarOwner.Font
                Return mvarFont
            End Get
            Set(value As Font)
                mvarFont = value
                If mvarOwner IsNot Nothing Then mvarOwner.Font = value
            End Set
        End Property

        Public Property BorderColor As Color
        Public Property DisabledBackColor As Color
        Public Property DisabledBorderColor As Color
        Public Property FocusedBorderColor As Color
        Public Property FocusedCuesColor As Color
        Public Property HoverBorderColor As Color
        Public Property WatermarkForeColor As Color
    End Class

    Public Class TokenStyleInfo
        Public Property CloseButtonBackColor As Color
        Public Property Font As Font
    End Class

    Public Class ComboBoxStyleInfo
        Friend Sub New(owner As Control)
            ReadOnlyEditorStyle = New ComboBoxEditorStyleInfo(owner)
        End Sub

        Public Property BorderStyle As BorderStyle
        Public ReadOnly Property DropDownButtonStyle As New ComboBoxDropDownButtonStyleInfo
        Public ReadOnly Property DropDownStyle As New ComboBoxDropDownStyleInfo
        Public ReadOnly Property EditorStyle As New ComboBoxEditorStyleInfo(Nothing)
        Public ReadOnly Property ReadOnlyEditorStyle As ComboBoxEditorStyleInfo
        Public ReadOnly Property TokenStyle As New TokenStyleInfo
    End Class

End Namespace

Namespace Syncfusion.WinForms.ListView

    ''' <summary>
    ''' The list that drops down from an SfComboBox. Only ItemHeight is used, and only stored.
    ''' </summary>
    Public Class SfListView
        Public Property ItemHeight As Integer
    End Class

    ''' <summary>
    ''' A drop-down list: a ComboBox that always has the DropDownList style. Setting Text selects
    ''' the item with that text (empty text clears the selection; text of no item changes
    ''' nothing). DropDownOpening is raised just before the list drops down.
    ''' </summary>
    ''' <summary>
    ''' A drop-down list. Like the real control it is not a ComboBox: it holds one, so the program's
    ''' TypeOf checks tell the two apart.
    ''' </summary>
    Public Class SfComboBox
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private WithEvents lista As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Fill}
        Private mvarAsignandoDatos As Boolean

        Public Event SelectedIndexChanged As EventHandler
        Public Event DropDownOpening As EventHandler(Of Syncfusion.WinForms.ListView.Events.DropDownOpeningEventArgs)

        Public Sub New()
            Controls.Add(lista)
            Height = lista.PreferredHeight
            Style = New Syncfusion.WinForms.ListView.Styles.ComboBoxStyleInfo(lista)
        End Sub

        Public Property DropDownStyle As Syncfusion.WinForms.ListView.Enums.DropDownStyle
        Public ReadOnly Property Style As Syncfusion.WinForms.ListView.Styles.ComboBoxStyleInfo
        Public ReadOnly Property DropDownListView As New SfListView
        Public Property Watermark As String = ""
        Public Property AllowNull As Boolean
        Public Property AllowDropDownResize As Boolean = True

        Public Property MaxDropDownItems As Integer
            Get
                Return lista.MaxDropDownItems
            End Get
            Set(value As Integer)
                lista.MaxDropDownItems = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning the list selects its first item without raising SelectedIndexChanged.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return lista.DataSource
            End Get
            Set(value As Object)
                mvarAsignandoDatos = True
                Try
                    lista.DataSource = value
                Finally
                    mvarAsignandoDatos = False
                End Try
            End Set
        End Property

        ''' <summary>
        ''' -1 clears the selection. A bound ComboBox may move back to the first item on the first
        ''' -1, so it is set again when that happens.
        ''' </summary>
        Public Property SelectedIndex As Integer
            Get
                Return lista.SelectedIndex
            End Get
            Set(value As Integer)
                lista.SelectedIndex = value
                If value = -1 AndAlso lista.SelectedIndex <> -1 Then lista.SelectedIndex = -1
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return lista.SelectedItem
            End Get
            Set(value As Object)
                lista.SelectedItem = value
            End Set
        End Property

        ''' <summary>
        ''' The selected item's text; setting it selects the item with that text, and an empty text
        ''' clears the selection.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return lista.Text
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    SelectedIndex = -1
                    Return
                End If
                Dim indice As Integer = lista.FindStringExact(value)
                If indice >= 0 Then SelectedIndex = indice
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            lista.Font = Font
            Height = lista.PreferredHeight
        End Sub

        Private Sub lista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lista.SelectedIndexChanged
            If Not mvarAsignandoDatos Then RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub lista_DropDown(sender As Object, e As EventArgs) Handles lista.DropDown
            RaiseEvent DropDownOpening(Me, New Syncfusion.WinForms.ListView.Events.DropDownOpeningEventArgs)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
