' A backstage menu responds to item presses by caption: Options closes the backstage and passes a
' new OptionsMenu to Child, Exit ends the application, and Help calls HelpDialoge. Backup, Account
' and Info each swap one client panel to a newly created page inside a TransitionManager1
' transition. ClearPanel disposes the old pages first, so at most one page is hosted across the
' three panels. The other event handlers are empty.
Imports System
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Public Class BackStage_View
    Dim firsttime As Boolean = False

    Private Sub BackstageViewControl1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewControl1.ItemClick


    End Sub

    Private Sub BackstageViewTabItem2_SelectedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem2.SelectedChanged
    End Sub

    ''' <summary>
    ''' The branch is chosen by the pressed item's caption text, so renaming a caption in the
    ''' designer disconnects its branch, and captions with no matching case do nothing.
    ''' </summary>
    Private Sub BackstageViewControl1_ItemPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewControl1.ItemPressed

        Select Case e.Item.Caption
            Case "Options"
                Me.BackstageViewControl1.Close()
                Child(New OptionsMenu, False)
            Case "Backup"
                ' StartTransition comes before the swap so the transition captures the old
                ' content, and EndTransition comes after the new page is added. All three panels
                ' are cleared, not just the target one.
                TransitionManager1.StartTransition(Me.BackstageViewClientControl2)
                ClearPanel(Me.BackstageViewClientControl2)
                ClearPanel(Me.BackstageViewClientControl4)
                ClearPanel(Me.BackstageViewClientControl1)
                Dim Backup_Form As New Backup()
                ' The page is pinned to the panel's top-left corner at 0,0.
                Backup_Form.Top = 0
                Backup_Form.Left = 0
                BackstageViewClientControl2.Controls.Add(Backup_Form)
                TransitionManager1.EndTransition()
            Case "Account"
                TransitionManager1.StartTransition(Me.BackstageViewClientControl4)
                ClearPanel(Me.BackstageViewClientControl2)
                ClearPanel(Me.BackstageViewClientControl4)
                ClearPanel(Me.BackstageViewClientControl1)
                Dim Account_Form As New Acount
                Account_Form.Top = 0
                Account_Form.Left = 0
                BackstageViewClientControl4.Controls.Add(Account_Form)
                TransitionManager1.EndTransition()
            Case "Info"
                TransitionManager1.StartTransition(Me.BackstageViewClientControl1)
                ClearPanel(Me.BackstageViewClientControl2)
                ClearPanel(Me.BackstageViewClientControl4)
                ClearPanel(Me.BackstageViewClientControl1)
                Dim Info As New Info()
                Info.Top = 0
                Info.Left = 0
                BackstageViewClientControl1.Controls.Add(Info)
                TransitionManager1.EndTransition()
            Case "Exit"
                Application.Exit()
            Case "Options"
                Me.BackstageViewControl1.Close()
            Case "Help"
                HelpDialoge("Manual", "Help")
        End Select

    End Sub

    Private Sub BackstageViewTabItem4_SelectedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem4.SelectedChanged
    End Sub

    Private Sub BackstageViewTabItem1_SelectedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewTabItem1.SelectedChanged
    End Sub

    Private Sub BackstageViewButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles BackstageViewButtonItem2.ItemClick
    End Sub

    Private Sub BackstageViewControl1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackstageViewControl1.Shown
    End Sub

    Private Sub BackStage_View_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Disposes every child control of panel, then empties its Controls collection.
    ''' </summary>
    Private Sub ClearPanel(ByVal panel As Control)
        ' The loop counts down because disposing a WinForms control removes it from its parent's
        ' Controls, which would shift later indexes in a forward loop. An empty panel skips the
        ' loop.
        For i As Integer = panel.Controls.Count - 1 To 0 Step -1
            panel.Controls(i).Dispose()
        Next
        panel.Controls.Clear()
    End Sub
End Class
