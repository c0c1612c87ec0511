' Stand-in for the look settings of the DevComponents DotNetBar suite (element and item styles,
' scheme colours, button shapes, tooltip contents): plain holders that keep the values set on them.
Namespace DevComponents.DotNetBar
    ''' <summary>A colour, or the part of the colour scheme it is taken from.</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Style of a panel or item (PanelEx.Style and its mouse-over and pressed forms).</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eBackgroundImagePosition
        Public Property Border As eBorderType
        Public Property Font As Font
        Public Property GradientAngle As Integer
        Public Property MarginLeft As Integer
        Public Property MarginRight As Integer
        Public Property MarginTop As Integer
        Public Property MarginBottom As Integer
        Public Property TextTrimming As StringTrimming
    End Class

    ''' <summary>Style of a control's background, border or title (BackgroundStyle, Border, TitleStyle...).</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BackgroundImagePosition As eStyleBackgroundImage
        Public Property BorderColor As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderBottomColorSchemePart As eColorSchemePart
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColor As Color
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextShadowColor As Color
        Public Property TextShadowOffset As Point
    End Class

    ''' <summary>Rounded-corner shape of a ButtonX: the size of each corner.</summary>
    Public Class RoundRectangleShapeDescriptor
        Private ReadOnly _corners As Integer()

        Public Sub New()
            Me.New(2)
        End Sub

        Public Sub New(cornerSize As Integer)
            Me.New(cornerSize, cornerSize, cornerSize, cornerSize)
        End Sub

        Public Sub New(topLeft As Integer, topRight As Integer, bottomLeft As Integer, bottomRight As Integer)
            _corners = {topLeft, topRight, bottomLeft, bottomRight}
        End Sub
    End Class

    ''' <summary>Contents of a tooltip that SuperTooltip shows.</summary>
    Public Class SuperTooltipInfo
        Friend ReadOnly Texts As String()
        Private ReadOnly _images As Image()
        Private ReadOnly _color As eTooltipColor

        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Texts = {headerText, bodyText, footerText}
            _images = {bodyImage, footerImage}
            _color = color
        End Sub
    End Class
End Namespace
