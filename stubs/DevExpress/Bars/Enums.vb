' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (bars): the enums of bars, ribbon and alerts.

Namespace DevExpress.XtraBars

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
    End Enum

    Public Enum BarCanDockStyle
        Bottom
    End Enum

    Public Enum BarDockStyle
        Top
        Bottom
    End Enum

    Public Enum BarItemEventFireMode
        Postponed
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Right
    End Enum

    Public Enum BarItemPaintStyle
        CaptionGlyph
        CaptionInMenu
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        PaintStyle = 2
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Enum BackstageViewStyle
        Office2013
    End Enum

    Public Enum RadialMenuItemAutoSize
        None
    End Enum

    Public Enum RibbonControlColorScheme
        Blue
        Black
        ' Startup's designer sets CType(8, …), which Startup and Acount take as "DarkBlue".
        DarkBlue = 8
        Green
        Orange
        Purple
        Red
        Teal
    End Enum

    ''' <summary>
    ''' Only Office2013 is defined here; the DevExpress enum also has other styles, such as
    ''' Office2007 and Office2010.
    ''' </summary>
    Public Enum RibbonControlStyle
        Office2013
    End Enum

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Alerter

    Public Enum AlertFormControlBoxPosition
        Right
    End Enum

    Public Enum AlertFormDisplaySpeed
        Moderate
    End Enum

    Public Enum AlertFormLocation
        BottomRight
    End Enum

    Public Enum AlertFormShowingEffect
        FadeIn
    End Enum

End Namespace
