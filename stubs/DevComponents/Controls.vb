' Stand-in for the controls of the DevComponents DotNetBar suite: each stands on the nearest
' Windows Forms control, which does the work; its look settings are plain properties.
Namespace DevComponents.DotNetBar
    Public Class ButtonX
        Inherits Button

        Private _imagePosition As eImagePosition
        Private _checked As Boolean
        Private _menu As ContextMenuStrip

        Public Sub New()
            SubItems = New SubItemsCollection(Sub() Return)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property AutoExpandOnClick As Boolean
        Public Property Expanded As Boolean
        Public Property SplitButton As Boolean
        Public Property FocusCuesEnabled As Boolean = True
        Public Property ImageFixedSize As Size
        Public Property ImageTextSpacing As Integer
        Public Property TextAlignment As eButtonTextAlignment
        ''' <summary>
        ''' Tooltip is only stored and never shown here, while a DotNetBar ButtonX shows it when the
        ''' pointer rests on the button.
        ''' </summary>
        Public Property Tooltip As String = ""

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                TextImageRelation = If(value = eImagePosition.Top, TextImageRelation.ImageAboveText,
                    If(value = eImagePosition.Bottom, TextImageRelation.TextAboveImage, TextImageRelation.ImageBeforeText))
            End Set
        End Property

        ''' <summary>A click raises Click; a button with sub-items then shows them as its menu.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If SubItems.Count = 0 Then Return
            If _menu Is Nothing Then _menu = New ContextMenuStrip()
            Dim previous = _menu.Items.Cast(Of ToolStripItem)().ToList()
            _menu.Items.Clear()
            previous.ForEach(Sub(view) view.Dispose())
            BaseItem.AddViews(_menu.Items, SubItems, Nothing, True)
            _menu.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _menu IsNot Nothing Then _menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class LabelX
        Inherits Label

        Private _textAlignment As StringAlignment
        Private _textLineAlignment As StringAlignment = StringAlignment.Center

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property PaddingLeft As Integer
        Public Property WordWrap As Boolean

        Public Property TextAlignment As StringAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As StringAlignment)
                _textAlignment = value
                Align()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return _textLineAlignment
            End Get
            Set(value As StringAlignment)
                _textLineAlignment = value
                Align()
            End Set
        End Property

        Private Sub Align()
            Dim column = CInt(_textAlignment), row = CInt(_textLineAlignment)
            ' ContentAlignment counts 1, 2, 4 along a row and multiplies by 16 from one row to the next.
            TextAlign = CType((1 << column) << (4 * row), ContentAlignment)
        End Sub
    End Class

    ''' <summary>A panel that shows its Text in the middle, as set by its Style.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ItemStyle With {.Alignment = StringAlignment.Center}
        ''' <summary>
        ''' StyleMouseDown and StyleMouseOver are kept but never applied; in DotNetBar the panel
        ''' switches to them while pressed or hovered.
        ''' </summary>
        Public ReadOnly Property StyleMouseDown As New ItemStyle
        Public ReadOnly Property StyleMouseOver As New ItemStyle

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Using format As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = Style.LineAlignment, .Trimming = Style.TextTrimming},
                  brush As New SolidBrush(If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color))
                e.Graphics.DrawString(Text, If(Style.Font, Font), brush, ClientRectangle, format)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Glass and the corner sizes are only stored, so the form keeps the standard Windows frame,
    ''' where DotNetBar draws its own Office-style frame.
    ''' </summary>
    Public Class Office2007Form
        Inherits Form
        Public Property EnableGlass As Boolean = True
        Public Property TopLeftCornerSize As Integer
        Public Property TopRightCornerSize As Integer
        Public Property BottomLeftCornerSize As Integer
        Public Property BottomRightCornerSize As Integer
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class

    ''' <summary>A pop-up alert window that can close itself after AutoCloseTimeOut seconds.</summary>
    Public Class Balloon
        Inherits Form

        Private WithEvents _closeTimer As New Timer

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            TopMost = True
        End Sub

        Public Property AntiAlias As Boolean
        Public Property BorderColor As Color
        Public Property CaptionFont As Font
        ''' <summary>
        ''' AlertAnimation and its duration are ignored, so the window appears at once instead of
        ''' animating in as the DotNetBar Balloon does.
        ''' </summary>
        Public Property AlertAnimation As eAlertAnimation
        Public Property AlertAnimationDuration As Integer
        Public Property AutoClose As Boolean
        Public Property AutoCloseTimeOut As Integer
        Public Property Style As eBallonStyle

        ''' <summary>Shows the window, taking the focus or not.</summary>
        Public Overloads Sub Show(focus As Boolean)
            Show()
            If focus Then Activate()
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then
                _closeTimer.Interval = AutoCloseTimeOut * 1000
                _closeTimer.Start()
            End If
        End Sub

        Private Sub CloseTimer_Tick(sender As Object, e As EventArgs) Handles _closeTimer.Tick
            _closeTimer.Stop()
            Close()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _closeTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Holds the colour style that the forms are drawn in.</summary>
    Public Class StyleManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Setting ManagerStyle only stores it; DotNetBar's StyleManager recolours the
        ''' application's controls to the chosen style.
        ''' </summary>
        Public Property ManagerStyle As eStyle
    End Class

    ''' <summary>Shows a SuperTooltipInfo's texts as a control's tooltip.</summary>
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly _tip As New ToolTip

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AntiAlias As Boolean
        Public Property CheckOnScreenPosition As Boolean
        Public Property DefaultFont As Font
        Public Property HoverDelayMultiplier As Integer
        Public Property MinimumTooltipSize As Size
        Public Property ShowTooltipImmediately As Boolean

        ''' <summary>
        ''' The non-empty strings of info.Texts are joined with CR-LF into a plain ToolTip, and a
        ''' null info clears it; DotNetBar shows a formatted pop-up instead.
        ''' </summary>
        Public Sub SetSuperTooltip(control As Control, info As SuperTooltipInfo)
            If info Is Nothing Then
                _tip.SetToolTip(control, Nothing)
                Return
            End If
            Dim lines = info.Texts.Where(Function(line) Not String.IsNullOrEmpty(line))
            _tip.SetToolTip(control, String.Join(vbCrLf, lines))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
        Public Property FocusHighlightColor As Color
        ''' <summary>
        ''' The watermark settings are only stored, so an empty box shows no placeholder text,
        ''' unlike DotNetBar's TextBoxX.
        ''' </summary>
        Public Property WatermarkText As String = ""
        Public Property WatermarkColor As Color
        Public Property WatermarkFont As Font
    End Class

    Public Class ListViewEx
        Inherits ListView
        Public ReadOnly Property Border As New ElementStyle
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
        Public Property HighlightSelectedColumnHeaders As Boolean = True
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property CheckValue As Object
    End Class

    ''' <summary>A progress bar; its Text is drawn over the bar.</summary>
    Public Class ProgressBarX
        Inherits ProgressBar

        Private _progressType As eProgressItemType

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ColorTable As eProgressBarItemColor
        Public Shadows Property Style As eDotNetBarStyle

        Public Property ProgressType As eProgressItemType
            Get
                Return _progressType
            End Get
            Set(value As eProgressItemType)
                _progressType = value
                MyBase.Style = If(value = eProgressItemType.Marquee, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks)
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class

    Public Class GroupPanel
        Inherits GroupBox
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class

    Public Class Slider
        Inherits TrackBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        ''' <summary>The slider's range is 0 to 100 until a form sets it: FormTestSound sets Value 100 first.</summary>
        Public Sub New()
            Maximum = 100
        End Sub
        Public Property Style As eDotNetBarStyle
        Public Property LabelWidth As Integer
    End Class

    Public Class ReflectionImage
        Inherits PictureBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Validator
    ''' <summary>Keeps which controls are highlighted on focus and in what colour.</summary>
    Public Class Highlighter
        Inherits Component

        Private ReadOnly _onFocus As New Dictionary(Of Control, Boolean)
        Private ReadOnly _colors As New Dictionary(Of Control, eHighlightColor)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainerControl As Control
        Public Property FocusHighlightColor As eHighlightColor

        ''' <summary>
        ''' The settings are only recorded and no control is ever framed or coloured, while
        ''' DotNetBar's Highlighter draws a coloured border around the focused control.
        ''' </summary>
        Public Sub SetHighlightOnFocus(control As Control, value As Boolean)
            _onFocus(control) = value
        End Sub

        Public Sub SetHighlightColor(control As Control, color As eHighlightColor)
            _colors(control) = color
        End Sub
    End Class
End Namespace

Namespace DevComponents.Editors
    ''' <summary>An item of a combo box list: its Text.</summary>
    Public Class ComboItem
        Inherits Component
        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
