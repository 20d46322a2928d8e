' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (backstage, alerts): the backstage view of the ribbon's application button, and alert windows.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A list of its items (a back button first) beside the client control of the selected tab; the ribbon's
    ''' application button shows it over the whole form until Close.</summary>
    Partial Public Class BackstageViewControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly fList As New FlowLayoutPanel With {.Dock = DockStyle.Left, .Width = 132, .FlowDirection = FlowDirection.TopDown,
                                                            .WrapContents = False, .BackColor = SystemColors.ControlDark}
        Private fSelectedTab As BackstageViewTabItem
        Private fHome As Control
        Private fShown As Boolean

        Public Sub New()
            Controls.Add(fList)
        End Sub

        ''' <summary>
        ''' Stored only in this stub and not tied to SelectedTab, whereas in DevExpress setting it
        ''' selects the tab at that index.
        ''' </summary>
        Public Property SelectedTabIndex As Integer
        ''' <summary>
        ''' Never read in this stub; in DevExpress it chooses the look of the whole backstage view.
        ''' </summary>
        Public Property Style As BackstageViewStyle
        Public ReadOnly Property Items As New DXCollection(Of BackstageViewItemBase)

        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return fSelectedTab
            End Get
            Set(value As BackstageViewTabItem)
                fSelectedTab = value
                For Each item In Items.OfType(Of BackstageViewTabItem)()
                    If item.Selected <> (item Is value) Then
                        item.Selected = item Is value
                        item.OnSelectedChanged()
                    End If
                Next
                ShowSelected()
            End Set
        End Property

        Public Event ItemClick As BackstageViewItemEventHandler
        Public Event ItemPressed As BackstageViewItemEventHandler
        Public Event Shown As EventHandler

        Friend Sub ShowOver(form As Form)
            If form Is Nothing Then Return
            If Not fShown Then fHome = Parent
            fShown = True
            form.Controls.Add(Me)
            Dock = DockStyle.None
            Bounds = form.ClientRectangle
            Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            BuildList()
            ShowSelected()
            Visible = True
            BringToFront()
            RaiseEvent Shown(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Hides the backstage view, showing the form's ribbon and content again.</summary>
        Public Sub Close()
            If Not fShown Then Return
            fShown = False
            Visible = False
            Parent.Controls.Remove(Me)
            If fHome IsNot Nothing AndAlso Not fHome.IsDisposed Then fHome.Controls.Add(Me)
        End Sub

        Private Sub BuildList()
            Deferred.DisposeChildren(fList)
            Dim back As New Button With {.Text = "←", .Width = 120, .FlatStyle = FlatStyle.Flat}
            AddHandler back.Click, Sub() Close()
            fList.Controls.Add(back)
            For Each item In Items
                If TypeOf item Is BackstageViewItemSeparator Then
                    fList.Controls.Add(New Label With {.Width = 120, .Height = 2, .BorderStyle = BorderStyle.Fixed3D})
                    Continue For
                End If
                Dim button As New Button With {.Text = item.Caption, .Tag = item, .Width = 120, .Height = 32, .FlatStyle = FlatStyle.Flat}
                AddHandler button.Click, Sub() Press(item)
                fList.Controls.Add(button)
            Next
        End Sub

        ' Shows the selected tab's client control beside the list and marks its button.
        Private Sub ShowSelected()
            For Each client In Controls.OfType(Of BackstageViewClientControl)()
                client.Visible = fSelectedTab IsNot Nothing AndAlso client Is fSelectedTab.ContentControl
                If client.Visible Then
                    client.Dock = DockStyle.Fill
                    client.BringToFront()
                End If
            Next
            For Each button In fList.Controls.OfType(Of Button)()
                button.BackColor = If(button.Tag IsNot Nothing AndAlso button.Tag Is fSelectedTab, SystemColors.Highlight, SystemColors.Control)
            Next
        End Sub

        Private Sub Press(item As BackstageViewItemBase)
            Dim tab = TryCast(item, BackstageViewTabItem)
            If tab IsNot Nothing Then SelectedTab = tab
            Dim e As New BackstageViewItemEventArgs(item)
            If TypeOf item Is BackstageViewButtonItem Then DirectCast(item, BackstageViewButtonItem).OnItemClick(e)
            RaiseEvent ItemPressed(Me, e)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    Partial Public Class BackstageViewItemBase
        Inherits Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
    End Class

    Partial Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase

        Public Event ItemClick As BackstageViewItemEventHandler

        Friend Sub OnItemClick(e As BackstageViewItemEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Partial Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase

        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean

        Public Event SelectedChanged As BackstageViewItemEventHandler

        Friend Sub OnSelectedChanged()
            RaiseEvent SelectedChanged(Me, New BackstageViewItemEventArgs(Me))
        End Sub
    End Class

    Partial Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    Partial Public Class BackstageViewItemEventArgs
        Inherits EventArgs

        Public Sub New(item As BackstageViewItemBase)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BackstageViewItemBase
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

End Namespace

Namespace DevExpress.XtraBars.Alerter

    Partial Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Of these options, Show reads only ShowCloseButton. The window always appears at the
        ''' bottom right at a fixed 320 by 100 size, with no effect, speed setting or pin button.
        ''' DevExpress honours FormLocation, FormShowingEffect, FormDisplaySpeed, AutoHeight,
        ''' ShowPinButton and ControlBoxPosition.
        ''' </summary>
        Public Property AllowHotTrack As Boolean
        Public Property AutoHeight As Boolean
        Public Property ControlBoxPosition As AlertFormControlBoxPosition
        Public Property FormDisplaySpeed As AlertFormDisplaySpeed
        Public Property FormLocation As AlertFormLocation
        Public Property FormShowingEffect As AlertFormShowingEffect
        Public Property ShowCloseButton As Boolean
        Public Property ShowPinButton As Boolean
        Public Property ShowToolTips As Boolean
        ''' <summary>
        ''' Show takes only ForeColor from this in this stub; DevExpress applies the caption
        ''' appearance's font and other settings as well.
        ''' </summary>
        Public ReadOnly Property AppearanceCaption As New AppearanceObject

        ''' <summary>Shows a small topmost window with the image, caption and text at the bottom right of the screen;
        ''' it closes by itself after a few seconds.</summary>
        Public Sub Show(owner As Form, caption As String, text As String, allowHotTrack As Boolean, image As Image)
            If owner IsNot Nothing AndAlso owner.InvokeRequired Then
                owner.BeginInvoke(New MethodInvoker(Sub() Show(owner, caption, text, allowHotTrack, image)))
                Return
            End If
            ' The allowHotTrack argument is ignored here, while in DevExpress it turns on
            ' hot-tracking of the window's text.
            Dim alert As New AlertForm()
            alert.Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(6)})
            alert.Controls.Add(New Label With {.Text = caption, .Dock = DockStyle.Top, .Height = 24, .ForeColor = AppearanceCaption.ForeColor,
                                               .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .Padding = New Padding(6, 6, 6, 0)})
            If image IsNot Nothing Then alert.Controls.Add(New PictureBox With {.Image = image, .Dock = DockStyle.Left, .Width = 48, .SizeMode = PictureBoxSizeMode.CenterImage})
            If ShowCloseButton Then
                Dim close As New Button With {.Text = "×", .Bounds = New Rectangle(alert.Width - 24, 2, 22, 22), .FlatStyle = FlatStyle.Flat}
                AddHandler close.Click, Sub() alert.Close()
                alert.Controls.Add(close)
                close.BringToFront()
            End If
            alert.Show()
        End Sub
    End Class

    ''' <summary>A toast at the bottom right of the screen, above the ones still open, that closes after five seconds.</summary>
    Friend Class AlertForm
        Inherits Form

        Private Shared ReadOnly fOpen As New List(Of AlertForm)
        ''' <summary>
        ''' The five-second close is fixed in this stub, whereas DevExpress takes the delay from the
        ''' alert control's settings.
        ''' </summary>
        Private ReadOnly fTimer As New System.Windows.Forms.Timer With {.Interval = 5000}

        Friend Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ControlBox = False
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Size = New Size(320, 100)
            Dim area = Screen.PrimaryScreen.WorkingArea
            Location = New Point(area.Right - Width - 8, area.Bottom - (Height + 8) * (fOpen.Count + 1))
            fOpen.Add(Me)
            AddHandler fTimer.Tick, Sub() Close()
            fTimer.Start()
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            fTimer.Dispose()
            fOpen.Remove(Me)
            MyBase.OnFormClosed(e)
        End Sub
    End Class

End Namespace
