' Stand-in for the DevComponents DotNetBar style types the designers set (enums and style objects).
' They are plain values: nothing is drawn from them.
Imports System.Drawing

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square = 1
    End Enum

    Public Enum eDotNetBarStyle
        Office2003 = 1
        VS2005 = 2
        Office2007 = 3
        Office2010 = 4
        Windows7 = 5
        Metro = 6
        StyleManagerControlled = 100
    End Enum

    Public Enum eColorSchemePart
        BarBackground = 1
        BarBackground2
        BarDockedBackground
        BarDockedBorder
        ItemPressedBackground
        ItemPressedBackground2
        ItemSeparator
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eButtonColor
        Flat = 1
        OrangeWithBackground
        ChromeTabText
    End Enum

    Public Enum eShortcut
        AltDown = 1
    End Enum

    Public Enum eStyleBorderType
        Solid = 1
    End Enum

    Public Enum eCheckBoxStyle
        RadioButton = 1
    End Enum

    Public Enum eBorderType
        SingleLine = 1
    End Enum

    ''' <summary>
    ''' A flags set: sides combine with Or, so Left Or Bottom gives 9. Value 4 is left unused, and
    ''' there is no Top member here, unlike DotNetBar's eBorderSide, which also has a top side.
    ''' </summary>
    <Flags> Public Enum eBorderSide
        Left = 1
        Right = 2
        Bottom = 8
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox = 1
    End Enum

    ' BackgroundStyle / Border / MonthCalendar styles
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderTopWidth As Integer
    End Class

    ' one colour of a panel style: a colour or a colour-scheme part
    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ' PanelEx.Style / TabControlPanel.Style
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Enum eDateTimePickerFormat
        Custom = 1
    End Enum

    ' DateTimeInput.ButtonDropDown
    Public Class InputButtonSettings
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

End Namespace
