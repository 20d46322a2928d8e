' Stands in for Bunifu.Framework.UI.BunifuDragControl of the commercial Bunifu UI library (no package
' is served): a component that lets the user move its TargetControl by dragging it with the left
' mouse button, along X when Horizontal and along Y when Vertical.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Bunifu.Framework.UI

    Public Class BunifuDragControl
        Inherits Component

        Private WithEvents _target As Control
        Private _grip As Point
        Private _dragging As Boolean

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ' Kept as the designer sets it; its one caller shows no use of it.
        Public Property Fixed As Boolean
        Public Property Horizontal As Boolean
        Public Property Vertical As Boolean

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                _target = value
            End Set
        End Property

        Private Sub Target_MouseDown(sender As Object, e As MouseEventArgs) Handles _target.MouseDown
            If e.Button <> MouseButtons.Left Then Return
            _dragging = True
            _grip = New Point(Cursor.Position.X - _target.Left, Cursor.Position.Y - _target.Top)
        End Sub

        Private Sub Target_MouseMove(sender As Object, e As MouseEventArgs) Handles _target.MouseMove
            If Not _dragging Then Return
            If Horizontal Then _target.Left = Cursor.Position.X - _grip.X
            If Vertical Then _target.Top = Cursor.Position.Y - _grip.Y
        End Sub

        Private Sub Target_MouseUp(sender As Object, e As MouseEventArgs) Handles _target.MouseUp
            _dragging = False
        End Sub
    End Class

End Namespace
