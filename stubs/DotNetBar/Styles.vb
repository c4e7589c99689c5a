' Stand-in for DevComponents.DotNetBar (DotNetBar for Windows Forms) style holders, enums, items,
' SuperTooltip and Validator.Highlighter, which no package registry serves: only the members the
' designers of lorviNor and lorviNorSetup set, written from those callers. Appearance-only settings
' are plain holders.

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        [Single]
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eBorderSide
        None
    End Enum

    Public Enum eColorSchemePart
        None
        PanelText
        PanelBorder
        PanelBackground
        PanelBackground2
        BarBackground
        BarBackground2
        BarDockedBorder
    End Enum

    Public Enum eButtonColor
        BlueOrb
        OrangeWithBackground
    End Enum

    Public Enum eItemAlignment
        Far
    End Enum

    Public Enum eShortcut
        None
        F2
        AltDown
    End Enum

    Public Enum eTooltipColor
        System
        Office2007
    End Enum

    ''' <summary>Background/border style settings the designers set (holders only).</summary>
    Public Class ElementStyle
        ''' <summary>
        ''' Nothing reads these settings in this stub, whereas in DotNetBar an ElementStyle decides
        ''' how its control paints background, border, corners and text.
        ''' </summary>
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property CornerTypeBottomLeft As eCornerType
        Public Property CornerTypeBottomRight As eCornerType
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property TextColor As Color
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopColor As Color
        Public Property BorderBottomColor As Color
        Public Property BorderLeftColor As Color
        Public Property BorderRightColor As Color
        Public Property BorderTopWidth As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
    End Class

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>PanelEx.Style: PanelEx paints BackColor1 and a SingleLine border from it.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
    End Class

    Public Class LabelItem
        Inherits Component
        Public Property Name As String
        Public Property GlobalItem As Boolean
        Public Property Font As Font
        Public Property FontBold As Boolean
        Public Property BackColor As Color
        Public Property BorderSide As eBorderSide
        Public Property Icon As Icon
    End Class

    Public Class ButtonItem
        Inherits Component
        Public Property Name As String
        Public Property GlobalItem As Boolean
        Public Property ItemAlignment As eItemAlignment
    End Class

    Public Class SuperTooltipInfo
        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Me.HeaderText = headerText : Me.FooterText = footerText : Me.BodyText = bodyText
            Me.BodyImage = bodyImage : Me.FooterImage = footerImage : Me.Color = color
        End Sub
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property BodyImage As Image
        Public Property FooterImage As Image
        Public Property Color As eTooltipColor
    End Class

    ''' <summary>Shows a SuperTooltipInfo's header and body as a plain ToolTip on the control.</summary>
    Public Class SuperTooltip
        Inherits Component
        ''' <summary>
        ''' SetSuperTooltip shows only the header and body as plain ToolTip text here, while
        ''' DotNetBar's SuperTooltip also draws the footer, both images and the chosen colour
        ''' scheme.
        ''' </summary>
        Private ReadOnly Tip As New ToolTip
        Public Property DefaultTooltipSettings As SuperTooltipInfo
        Public Property IgnoreFormActiveState As Boolean
        Public Property ShowTooltipImmediately As Boolean
            Get
                Return Tip.InitialDelay < 100
            End Get
            Set(value As Boolean)
                Tip.InitialDelay = If(value, 50, 500)
            End Set
        End Property

        Public Sub SetSuperTooltip(control As Control, info As SuperTooltipInfo)
            If info Is Nothing Then Tip.SetToolTip(control, Nothing) : Exit Sub
            Tip.SetToolTip(control, If(String.IsNullOrEmpty(info.BodyText), info.HeaderText, info.HeaderText & vbCrLf & info.BodyText))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Validator
    ''' <summary>
    ''' An empty class: it has no members and highlights nothing, unlike DotNetBar's Highlighter,
    ''' which marks controls with a coloured highlight.
    ''' </summary>
    Public Class Highlighter
        Inherits Component
    End Class
End Namespace
