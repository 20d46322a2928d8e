Imports System.Windows.Forms
Imports DevExpress.XtraBars

''' <summary>
''' Answers the modal dialogs the code under test opens, as a user would. A WinForms timer runs inside
''' the dialogs' own message loops and hands each open form to the test's answer, topmost first; the
''' answer acts on the form it knows and returns True. Clicks are posted (Press), so a dialog that a
''' click opens is answered too. After the time limit every form is disposed, one a tick (which ends one
''' that refuses to close, too) and TimedOut is set.
''' </summary>
Public Class DialogAnswers
    Implements IDisposable

    ReadOnly timer As New Timer With {.Interval = 150}
    ReadOnly deadline As Date
    Public TimedOut As Boolean

    Public Sub New(answer As Func(Of Form, Boolean), Optional seconds As Integer = 90)
        deadline = Now.AddSeconds(seconds)
        AddHandler timer.Tick, Sub()
                                   Dim forms = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Reverse().ToList()
                                   If Now > deadline Then
                                       ' One form a tick, topmost first, so each goes from within its own modal loop
                                       ' (Mono's loop of a form disposed under another one's waits for ever).
                                       TimedOut = True
                                       If forms.Count = 0 Then timer.Stop() Else forms(0).Dispose()
                                       Return
                                   End If
                                   For Each f In forms
                                       If answer(f) Then Exit For
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>The control of that type inside the form (or control), at any depth.</summary>
    Public Shared Function Find(Of T As Control)(root As Control) As T
        For Each c As Control In root.Controls
            If TypeOf c Is T Then Return CType(c, T)
            Dim inner = Find(Of T)(c)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks the button (or the form's button with that text) once the current tick is over.</summary>
    Public Shared Sub Press(button As Button)
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
    End Sub

    Public Shared Sub Press(form As Form, text As String)
        Press(AllControls(form).OfType(Of Button)().First(Function(b) b.Text = text))
    End Sub

    Public Shared Iterator Function AllControls(root As Control) As IEnumerable(Of Control)
        For Each c As Control In root.Controls
            Yield c
            For Each inner In AllControls(c)
                Yield inner
            Next
        Next
    End Function

    ''' <summary>
    ''' Clicks the item as a user does, on the button the main window's ribbon shows for it in its group (its page selected
    ''' first); the button must show in full within its group. False until the ribbon shows the page.
    ''' </summary>
    Public Shared Function ClickRibbon(item As BarItem) As Boolean
        Dim main = MitaTix.My.MyProject.Forms.Startup, ribbon = main.RibbonControl1
        Dim page = ribbon.Pages.First(Function(p) p.Groups.Any(Function(g) g.ItemLinks.Any(Function(l) l.Item Is item)))
        Dim group = page.Groups.First(Function(g) g.ItemLinks.Any(Function(l) l.Item Is item))
        ' The ribbon builds its page once it has its window, as when the main window shows.
        If Not ribbon.IsHandleCreated Then
            Dim made = {main.Handle, ribbon.Handle}
        End If
        If ribbon.SelectedPage IsNot page Then ribbon.SelectedPage = page
        Dim boxes = ribbon.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.Cast(Of Control)().ToList()
        If Not boxes.Select(Function(b) b.Controls.OfType(Of Label)().Single().Text).SequenceEqual(page.Groups.Select(Function(g) g.Text)) Then Return False
        Dim strip = boxes(page.Groups.IndexOf(group)).Controls.OfType(Of ToolStrip)().Single()
        Dim button = strip.Items.Cast(Of ToolStripItem)().Single(Function(b) b.Text = item.Caption)
        Assert.True(button.Available AndAlso button.Enabled AndAlso button.Placement = ToolStripItemPlacement.Main AndAlso strip.ClientRectangle.Contains(button.Bounds),
                    item.Caption & " does not show in its group " & group.Text)
        ribbon.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
        Return True
    End Function

    ''' <summary>Clicks the item as ClickRibbon does, from outside a dialog's loop; returns once what it opened has closed.</summary>
    Public Shared Sub OpenFromRibbon(item As BarItem)
        For tries = 1 To 50
            If ClickRibbon(item) Then Exit For
            Application.DoEvents()
        Next
        ' Runs the posted click, and with it what it opens until that closes.
        Application.DoEvents()
    End Sub

    ''' <summary>Whether the control shows, where its parent puts it (under Mono a window can be left apart from its parent's).</summary>
    Public Shared Function ShownInPlace(control As Control) As Boolean
        Return control.Visible AndAlso control.PointToScreen(Drawing.Point.Empty) = control.Parent.PointToScreen(control.Location)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
