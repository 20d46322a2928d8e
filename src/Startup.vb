' Declares the controls of a DevExpress ribbon form as Friend WithEvents fields, so Handles
' clauses in this class can attach event handlers to them, and adds one public string field that
' holds a report file name.
Partial Public Class Startup
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Top-level ribbon control. In DevExpress, a RibbonPage such as homepage or RibbonPage1
    ''' appears only after it is added to a RibbonControl's Pages, and the RibbonPageGroup objects
    ''' inside a page hold the bar items that the user sees.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents homepage As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A DefaultLookAndFeel component sets the default skin for DevExpress controls across the
    ''' whole application, not only for this form, so changing it affects every form.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Because each bar item is declared WithEvents, assigning a new instance to the field moves
    ''' its Handles-bound handlers from the old object to the new one. A field left as Nothing
    ''' raises no events.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' A repository item only describes an editor and its settings. A BarEditItem builds its
    ''' in-place editor from the repository item assigned to its Edit property, and one repository
    ''' item can be shared by several bar items.
    ''' </summary>
    Friend WithEvents RepositoryItemSearchControl1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    ''' <summary>
    ''' A BarEditItem keeps its current value in EditValue, and the editor that shows that value
    ''' comes from one of the repository items above.
    ''' </summary>
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemPictureEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem34 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a drop-down menu whose entries are links to other bar items, so one
    ''' button can appear both in a menu and directly in a group.
    ''' </summary>
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A TransitionManager animates a control's change of appearance. StartTransition must run
    ''' before the control is changed and EndTransition after it, or no animation plays.
    ''' </summary>
    Friend WithEvents TransitionManager1 As DevExpress.Utils.Animation.TransitionManager
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem37 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A FlyoutPanel is shown and hidden with ShowPopup and HidePopup. FlyoutPanelControl1 is the
    ''' container that holds the content shown inside the panel.
    ''' </summary>
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem148 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem163 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem164 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem144 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem150 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem151 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem165 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem166 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' An AdornerUIManager draws elements such as Badge1 over other controls. A badge appears only
    ''' after it is added to the manager's Elements and given a target element.
    ''' </summary>
    Friend WithEvents AdornerUIManager1 As DevExpress.Utils.VisualEffects.AdornerUIManager
    Friend WithEvents Badge1 As DevExpress.Utils.VisualEffects.Badge
    Friend WithEvents BarButtonItem167 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem168 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem169 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem170 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem171 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem16 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A RadialMenu is a circular popup menu of bar item links. It opens at a screen point passed
    ''' to ShowPopup.
    ''' </summary>
    Friend WithEvents RadialMenu1 As DevExpress.XtraBars.Ribbon.RadialMenu
    Friend WithEvents BarButtonItem172 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem173 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem21 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem138 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem174 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem175 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem176 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem177 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' This field has no initializer, so it stays Nothing until it is assigned, and any code that
    ''' reads it must handle that case. As a Public field, it accepts any string from any caller
    ''' without validation.
    ''' </summary>
    Public TheReportFileName As String
End Class
