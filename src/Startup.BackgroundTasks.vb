' Part of the main ribbon form. It attaches drop-down menus to ribbon buttons, writes a
' compressed, timestamped backup of a database file to the temp folder, creates default ledgers
' and swaps the main panel to the company-selection view. Most UI changes go through Me.Invoke, so
' they run on the thread that owns the form even when the method is called from a worker thread.
Imports System.IO
Imports Shiva_ArchiveExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Utils
Imports System.Timers

Partial Public Class Startup
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each new item takes a fresh Id from the ribbon's bar manager, so it cannot clash with the
    ''' designer-created items. Glyph bitmaps load from relative "Images/" paths, so they resolve
    ''' against the current working directory. A missing file throws and stops the rest of the menu
    ''' setup.
    ''' </summary>
    Private Sub BuildDropDownMenus()
        Dim b2bItem, b2cItem, newPurchaseItem, goodItem, serviceItem As BarButtonItem
        Dim invoiceMenu As New PopupMenu(RibbonControl1.Manager)
        Dim itemMenu, customerMenu, purchaseMenu As PopupMenu
        Dim newInvoiceItem As BarButtonItem
        newInvoiceItem = New BarButtonItem(RibbonControl1.Manager, "New Invoice") With {.Id = RibbonControl1.Manager.GetNewItemId(), .Glyph = New Bitmap("Images/NewPageAtSectionEnd.png")}
        invoiceMenu.ItemLinks.Add(newInvoiceItem)
        ' The lambda builds a new form instance on every click rather than reusing one.
        AddHandler newInvoiceItem.ItemClick, Sub() Child(New New_Sale_Invoice(Mode.NewRow), False)
        BarButtonItem133.DropDownControl = invoiceMenu

        itemMenu = New PopupMenu(RibbonControl1.Manager)
        serviceItem = New BarButtonItem(RibbonControl1.Manager, "Service") With {.Id = RibbonControl1.Manager.GetNewItemId(), .Glyph = New Bitmap("Images/S.png")}
        ' The second constructor argument tells the two item kinds apart: 1 for Service here, and
        ' 0 for Good below.
        AddHandler serviceItem.ItemClick, Sub() Child(New Add_New_Item(Mode.NewRow, 1), False)
        goodItem = New BarButtonItem(RibbonControl1.Manager, "Good") With {.Id = RibbonControl1.Manager.GetNewItemId(), .Glyph = New Bitmap("Images/G.png")}
        itemMenu.ItemLinks.Add(serviceItem)
        itemMenu.ItemLinks.Add(goodItem)
        AddHandler goodItem.ItemClick, Sub() Child(New Add_New_Item(Mode.NewRow, 0), False)
        BarButtonItem99.DropDownControl = itemMenu

        purchaseMenu = New PopupMenu(RibbonControl1.Manager)
        newPurchaseItem = New BarButtonItem(RibbonControl1.Manager, "New Purchase") With {.Id = RibbonControl1.Manager.GetNewItemId(), .Glyph = New Bitmap("Images/NewPageAtSectionEnd.png")}
        purchaseMenu.ItemLinks.AddRange(New BarButtonItem() {newPurchaseItem})
        ' This is the only menu item that passes True as Child's second argument.
        AddHandler newPurchaseItem.ItemClick, Sub() Child(New New_Purchase_Invoice(Mode.NewRow), True)
        BarButtonItem16.DropDownControl = purchaseMenu

        customerMenu = New PopupMenu(RibbonControl1.Manager)
        ' Neither customer item sets a Glyph, so AllowStubGlyph lets the large ribbon style show a
        ' placeholder image instead.
        b2bItem = New BarButtonItem(RibbonControl1.Manager, "Business (B2B)") With {.Id = RibbonControl1.Manager.GetNewItemId(), .RibbonStyle = RibbonItemStyles.Large, .AllowStubGlyph = DefaultBoolean.True}
        AddHandler b2bItem.ItemClick, AddressOf b2bclick
        b2cItem = New BarButtonItem(RibbonControl1.Manager, "Individual (B2C)") With {.Id = RibbonControl1.Manager.GetNewItemId(), .RibbonStyle = RibbonItemStyles.Large, .AllowStubGlyph = DefaultBoolean.True}
        customerMenu.ItemLinks.AddRange(New BarButtonItem() {b2bItem, b2cItem})
        AddHandler b2cItem.ItemClick, AddressOf b2cclick
        BarButtonItem130.DropDownControl = customerMenu

        ' Only this panel change is marshalled. The menu wiring above touches the controls
        ' directly on the calling thread.
        Me.Invoke(Sub()
                      PanelControl1.Controls.Add(New frmtile With {.Dock = DockStyle.Fill})
                  End Sub)
    End Sub

    Private Sub RunAutoBackup()
        ' The stored setting must equal the string "True" exactly. Any other value leaves the
        ' button's visibility as it was.
        If getreg(_ProductName, "posatmenuright") = "True" Then BarButtonItem177.Visibility = BarItemVisibility.Always
        Dim archiver As New Zip()
        Try
            Directory.CreateDirectory(Path.GetTempPath() & "\Northwind Studio Auto Backup")
            ' The timestamp uses hyphens in place of colons, because colons are invalid in Windows
            ' file names. It has one-second resolution, so two backups started in the same second
            ' target the same file name.
            archiver.ZipCompress({"DrateNex Office.mdf"}, "<ZIP_PASSWORD>", Path.GetTempPath() & "\Northwind Studio Auto Backup\" & Now.ToString("yyyy-MM-dd HH-mm-ss") & ".northwindcare")
            Me.Invoke(Sub()
                          alert(Me.FindForm(), "Backup finished!", "Successfully auto backup has been created on document drive")
                          hideprogress()
                      End Sub)
        Catch ex As Exception
            Me.Invoke(Sub()
                          alert(Me.FindForm(), "Backup Failed!", "Auto backup failed!")
                          hideprogress()
                      End Sub)
        End Try
    End Sub

    Private Sub CreateDefaultLedgers()
        ' On the UI thread, where Startup (a default instance is per thread) is this window.
        Me.Invoke(Sub() CreateBedger(True, False, False))
    End Sub

    Private Sub ShowSelectCompany()
        ' The transition starts before the panel is cleared, so the outgoing content is captured
        ' for the animation.
        Me.Invoke(Sub()
                      TransitionManager1.StartTransition(PanelControl1)
                      PanelControl1.Controls.Clear()
                      Dim startupView As StartupChild = New StartupChild With {.Dock = DockStyle.Fill}
                      PanelControl1.Controls.Add(startupView)
                      StopAnimation()
                  End Sub)
        Child(New Select_Company(), False)
    End Sub

    ''' <summary>
    ''' The explicit values fix the integer behind each mode, so saved or compared numbers stay
    ''' valid if the members are reordered.
    ''' </summary>
    Public Enum RolemodeDB As Integer
        OnlyForLocalPC = 0
        OnlyForMasterPC = 1
        OnlyForMyPC = 2
    End Enum

End Class
