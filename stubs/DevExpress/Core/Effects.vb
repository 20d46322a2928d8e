' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): transitions, behaviors and adorners; they accept their setup and show no animation or badge.

Namespace DevExpress.Utils.Animation

    Partial Public Class TransitionManager
        Inherits Component

        Public Property FrameInterval As Integer
        Public Property ShowWaitingIndicator As Boolean
        Public ReadOnly Property Transitions As New DXCollection(Of Transition)

        Public Sub StartTransition(control As Control)
            ' The stand-in shows no transition animation.
        End Sub

        ''' <summary>
        ''' Empty here. In DevExpress it plays the animation from the look captured by
        ''' StartTransition to the control's current one, so nothing changed between the two calls
        ''' is animated.
        ''' </summary>
        Public Sub EndTransition()
        End Sub
    End Class

    Partial Public Class Transition
        Public Property Control As Control
        Public Property EasingMode As Data.Utils.EasingMode
        Public Property ShowWaitingIndicator As DefaultBoolean
        Public Property TransitionType As BaseTransition
        Public Property WaitingAnimatorType As WaitingAnimatorType
        Public ReadOnly Property BarWaitingIndicatorProperties As New WaitingIndicatorProperties
        Public ReadOnly Property LineWaitingIndicatorProperties As New WaitingIndicatorProperties
        Public ReadOnly Property RingWaitingIndicatorProperties As New WaitingIndicatorProperties
        Public ReadOnly Property WaitingIndicatorProperties As New WaitingIndicatorProperties
    End Class

    Partial Public Class BaseTransition
    End Class

    Partial Public Class FadeTransition
        Inherits BaseTransition
    End Class

    Partial Public Class ShapeTransition
        Inherits BaseTransition
    End Class

    Partial Public Class SlideFadeTransition
        Inherits BaseTransition
    End Class

    Partial Public Class WaitingIndicatorProperties
        Public Property AllowBackground As Boolean
        Public Property AnimationElementCount As Integer
        Public Property AnimationSpeed As Single
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Caption As String = ""
        Public Property ContentAlignment As ContentAlignment
        Public Property Description As String = ""
        Public Property FrameCount As Integer
        Public Property FrameInterval As Integer
        Public Property Length As Integer
        Public Property MotionType As MotionType
        Public Property Padding As Padding
        Public Property ShowCaption As Boolean
        Public Property ShowDescription As Boolean
    End Class

    Public Enum Transitions
        [Default]
        Rotation
    End Enum

    Public Enum WaitingAnimatorType
        Ring
        Line
        Bar
    End Enum

    Public Enum MotionType
        [Default]
    End Enum

End Namespace

Namespace DevExpress.Data.Utils

    Public Enum EasingMode
        EaseInOut
    End Enum

End Namespace

Namespace DevExpress.Utils.Behaviors

    Partial Public Class Behavior
    End Class

    Partial Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetBehaviors(target As Object, behaviors As Behavior())
            ' The stand-in draws no stub glyphs.
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Behaviors.Common

    Partial Public Class StubGlyphBehavior
        Inherits Behavior

        Public Shared Function Create(sourceType As Type, options As Drawing.StubGlyphOptions, glyphSize As Size) As Behavior
            ' Ignores sourceType, options and glyphSize and returns a bare behavior. DevExpress's
            ' Create uses them to set up the glyph it draws.
            Return New StubGlyphBehavior()
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    Partial Public Class StubGlyphOptions
        Public Property LetterCount As GlyphTextSymbolCount
        Public Property [Type] As GlyphBackgroundType
    End Class

    Public Enum GlyphBackgroundType
        Stub
        Circle
        Rectangle
        Round
    End Enum

    Public Enum GlyphTextSymbolCount
        [Single]
    End Enum

End Namespace

Namespace DevExpress.Utils.VisualEffects

    Partial Public Class AdornerUIManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Owner As Control
        Public ReadOnly Property Elements As New DXCollection(Of AdornerElement)

        ''' <summary>
        ''' Declared but never raised in this stub. DevExpress raises it when a guide is clicked, to
        ''' ask which control its flyout shows.
        ''' </summary>
        Public Event QueryGuideFlyoutControl As QueryGuideFlyoutControlEventHandler

        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            ' The stand-in draws no badges.
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A badge or guide drawn over its target (a bar item or a control).</summary>
    Partial Public Class AdornerElement
        Public Property TargetElement As Object
    End Class

    Partial Public Class Badge
        Inherits AdornerElement

        Public Property Visible As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Properties As New BadgeProperties
    End Class

    Partial Public Class BadgeProperties
        Public Property ImageStretchMargins As Padding
        Public Property Location As ContentAlignment
        Public Property Offset As Point
        Public Property Text As String = ""
        Public Property TextMargin As Padding
        Public Property TrimByParent As DefaultBoolean
    End Class

    Partial Public Class Guide
        Inherits AdornerElement
    End Class

    Partial Public Class QueryGuideFlyoutControlEventArgs
        Inherits EventArgs

        Public Sub New(selectedElement As Guide)
            Me.SelectedElement = selectedElement
        End Sub

        Public Property Control As Control
        Public ReadOnly Property SelectedElement As Guide
    End Class

    Public Delegate Sub QueryGuideFlyoutControlEventHandler(sender As Object, e As QueryGuideFlyoutControlEventArgs)

End Namespace
