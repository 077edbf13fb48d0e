' Stand-in for DevComponents DotNetBar's PanelEx, which no registry serves: a plain Panel that
' keeps the style settings the designer makes without drawing them.
Namespace DevComponents.DotNetBar

    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color
        Public ReadOnly Property Style As New PanelStyle
    End Class

    Public Class PanelStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New PanelStyleColor
        Public ReadOnly Property BackColor2 As New PanelStyleColor
        Public ReadOnly Property BorderColor As New PanelStyleColor
        Public ReadOnly Property ForeColor As New PanelStyleColor
        Public Property BackgroundImagePosition As eBackgroundImagePosition
        Public Property GradientAngle As Integer
    End Class

    Public Class PanelStyleColor
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eBackgroundImagePosition
        Stretch
        Tile
    End Enum

End Namespace
