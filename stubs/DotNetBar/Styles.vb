' Stand-in for the style objects of DevComponents.DotNetBar (commercial WinForms control library, not available here):
' the objects behind PanelEx.Style/StyleMouseDown, ExpandablePanel.TitleStyle, TextBoxX.Border, ProgressBarX.BackgroundStyle,
' and the shape assigned to ButtonX.Shape. They only keep what the designers set; PanelEx/ExpandablePanel read a few colours.
Namespace DevComponents.DotNetBar

    ' A colour entry of an ItemStyle.
    Public Class ItemStyleColor
        Public Property Alpha As Byte = 255
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ' Style of a panel or of a panel's title strip.
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ItemStyleColor()
        Public ReadOnly Property BackColor2 As New ItemStyleColor()
        Public ReadOnly Property BorderColor As New ItemStyleColor()
        Public ReadOnly Property ForeColor As New ItemStyleColor()
        Public Property Border As eBorderType
        Public Property BorderDashStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
        Public Property BorderSide As eBorderSide
        Public Property BorderWidth As Integer = 1
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property Font As Font
        Public Property GradientAngle As Integer
    End Class

    ' Border/background style of a TextBoxX or ProgressBarX.
    Public Class ElementStyle
        Public Property BackColor As Color = Color.Empty
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColor2 As Color = Color.Empty
        Public Property BorderLeftColor As Color = Color.Empty
        Public Property [Class] As String = ""
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property CornerTypeBottomLeft As eCornerType
        Public Property CornerTypeBottomRight As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property TextAlignment As eStyleTextAlignment
    End Class

    ' Assigned to ButtonX.Shape; the stand-in draws plain rectangular buttons.
    Public Class EllipticalShapeDescriptor
    End Class

End Namespace
