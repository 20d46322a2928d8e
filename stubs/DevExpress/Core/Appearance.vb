' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): appearance objects, look and feel, skins and the shared enums.

Namespace DevExpress.Utils

    Partial Public Class AppearanceObject
        Public Shared Property DefaultFont As Font = SystemFonts.DefaultFont
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property FontSizeDelta As Integer
        Public Property FontStyleDelta As FontStyle
        Public Property ForeColor As Color
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle)
            Dim flags = TextFormatFlags.EndEllipsis Or If(TextOptions.WordWrap = WordWrap.Wrap, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine)
            If TextOptions.HAlignment = HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            If TextOptions.HAlignment = HorzAlignment.Far Then flags = flags Or TextFormatFlags.Right
            If TextOptions.VAlignment = VertAlignment.Center OrElse TextOptions.VAlignment = VertAlignment.Default Then flags = flags Or TextFormatFlags.VerticalCenter
            If TextOptions.VAlignment = VertAlignment.Bottom Then flags = flags Or TextFormatFlags.Bottom
            TextRenderer.DrawText(cache.Graphics, text, If(Font, DefaultFont), bounds, If(ForeColor.IsEmpty, SystemColors.ControlText, ForeColor), flags)
        End Sub

        ' Gives a control the font, colours and horizontal text alignment this appearance sets (its Options.Use*).
        Friend Sub ApplyTo(control As Control)
            If Options.UseFont AndAlso Font IsNot Nothing Then control.Font = Font
            If Options.UseForeColor AndAlso Not ForeColor.IsEmpty Then control.ForeColor = ForeColor
            If Options.UseBackColor AndAlso Not BackColor.IsEmpty Then
                Try
                    control.BackColor = BackColor
                Catch ex As ArgumentException ' a transparent colour on a control that can't take one
                End Try
            End If
            If Not Options.UseTextOptions OrElse TextOptions.HAlignment = HorzAlignment.Default Then Return
            Dim align = If(TextOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right, If(TextOptions.HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            If TypeOf control Is TextBox Then CType(control, TextBox).TextAlign = align
            If TypeOf control Is Label Then
                CType(control, Label).TextAlign = If(align = HorizontalAlignment.Right, ContentAlignment.MiddleRight, If(align = HorizontalAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            End If
        End Sub

        Public Sub FillRectangle(cache As Drawing.GraphicsCache, bounds As Rectangle)
            Using brush As New SolidBrush(BackColor)
                cache.Graphics.FillRectangle(brush, bounds)
            End Using
        End Sub
    End Class

    Partial Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Partial Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
    End Class

    ''' <summary>Appearances of an element by state (Normal, Hovered, Pressed).</summary>
    Partial Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
    End Class

    Partial Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>How a value is shown: FormatType with a .NET FormatString.</summary>
    Partial Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
        Near
    End Enum

    Public Enum WordWrap
        NoWrap
        Wrap
    End Enum

    Public Enum Trimming
        Character
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

End Namespace

Namespace DevExpress.Utils.Drawing

    ''' <summary>The Graphics a custom-draw event paints on.</summary>
    Partial Public Class GraphicsCache
        Public Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Partial Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Partial Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean

        Public Sub SetSkinStyle(skinName As String)
            ' Only stores the name. DevExpress's SetSkinStyle also switches Style to the skin
            ' style, and this stub's LookAndFeelStyle has no such member.
            Me.SkinName = skinName
        End Sub
    End Class

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Office2003
    End Enum

End Namespace

Namespace DevExpress.Skins

    Partial Public Class SkinManager
        Public Shared Sub EnableFormSkins()
            ' The stand-in draws no skins.
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Partial Public Class BonusSkins
        Public Shared Sub Register()
            ' The stand-in draws no skins.
        End Sub
    End Class

End Namespace
