' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (containers): labels, buttons, separators, panels, split containers, tabs, list boxes and the progress panel.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Partial Public Class LabelControl
        Inherits Label

        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property AllowHtmlString As Boolean
        Public Property AutoSizeMode As LabelAutoSizeMode
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public Property ImageAlignToText As ImageAlignToText
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
    End Class

    Partial Public Class HyperlinkLabelControl
        Inherits LabelControl
    End Class

    Partial Public Class SimpleButton
        Inherits Button

        Public Property AllowFocus As Boolean
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property ButtonStyle As Controls.BorderStyles
        Public Property ImageLocation As ImageLocation
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property ImageToTextIndent As Integer
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceHovered As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
    End Class

    Partial Public Class DropDownButton
        Inherits SimpleButton

        Public Property DropDownArrowStyle As DropDownArrowStyle
        Public Property DropDownControl As Object
        Public Property MenuManager As Object
    End Class

    Partial Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Property AutoSizeMode As Boolean
        Public Property LineAlignment As Alignment
        Public Property LineColor As Color
        Public Property LineOrientation As Orientation
        Public Property LineStyle As System.Drawing.Drawing2D.DashStyle
        Public Property LineThickness As Integer
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class BarCodeControl
        Inherits Control

        Public Property BorderStyle As Controls.BorderStyles
        Public Property Symbology As XtraPrinting.BarCode.Code128Generator
    End Class

    Partial Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class SplitContainerControl
        Inherits SplitContainer

        Public Shadows Property FixedPanel As SplitFixedPanel
        Public Property Horizontal As Boolean
        Public Property PanelVisibility As SplitPanelVisibility
        Public Property SplitterPosition As Integer
    End Class

    Partial Public Class XtraScrollableControl
        Inherits Panel
    End Class

    Partial Public Class StyleController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BorderStyle As Controls.BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Property AllowHtmlDraw As DefaultBoolean
        Public Shadows Property BorderStyle As Controls.BorderStyles
        Public Property HotTrackItems As Boolean
        Public Property HtmlImages As Object
        Public Property IncrementalSearch As Boolean
        Public Property ShowFocusRect As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ContextButtonOptions As New ContextButtonOptions
        Public ReadOnly Property ContextButtons As New DXCollection(Of SimpleContextButton)

        Public Event ContextButtonClick As ContextItemClickEventHandler

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum Alignment
        Center
    End Enum

    Public Enum DropDownArrowStyle
        Show
        Hide
    End Enum

    <Flags>
    Public Enum FilterDateType
        None = 0
        Today = 1
        Yesterday = 2
    End Enum

    Public Enum FindMode
        Always
    End Enum

    Public Enum FormBorderEffect
        Glow
    End Enum

    Public Enum ImageAlignToText
        LeftCenter
        LeftTop
        RightCenter
        TopCenter
    End Enum

    Public Enum ImageLocation
        MiddleCenter
        MiddleLeft
        MiddleRight
        TopCenter
    End Enum

    Public Enum LabelAutoSizeMode
        None
        Vertical
    End Enum

    Public Enum RadioGroupItemsLayout
        Flow
    End Enum

    Public Enum ScrollUIMode
        Touch
    End Enum

    Public Enum SplitFixedPanel
        Panel2
    End Enum

    Public Enum SplitPanelVisibility
        Both
        Panel1
    End Enum

End Namespace

Namespace DevExpress.XtraTab

    Partial Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class XtraTabPage
        Inherits TabPage
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    Partial Public Class ProgressPanel
        Inherits Control

        Public Property BarAnimationElementThickness As Integer
        Public Property LineAnimationElementHeight As Integer
        Public Property ShowCaption As Boolean
        Public Property ShowDescription As Boolean
        Public Property WaitAnimationType As Utils.Animation.WaitingAnimatorType
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

End Namespace
