Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPOSMainScreen
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer

    Friend WithEvents SeparatorControl5 As DevExpress.XtraEditors.SeparatorControl
    ''' <summary>
    ''' Each Friend WithEvents field lets any method with a Handles clause naming it receive that
    ''' control's events. Assigning a different instance to the field moves those handlers to the
    ''' new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents SeparatorControl8 As DevExpress.XtraEditors.SeparatorControl
    ''' <summary>
    ''' BehaviorManager1 is a component rather than a visible control, so it takes no space in the
    ''' layout even though it is declared among the controls.
    ''' </summary>
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A grid column binds to data through its FieldName property, not through the name of this
    ''' field. Renaming colName or colid2 here therefore leaves the bound data unchanged.
    ''' </summary>
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SeparatorControl3 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The GridView declared on the next line is the type a GridLookUpEdit uses to show its popup
    ''' rows. Its name pairs it with this editor.
    ''' </summary>
    Friend WithEvents GridLookUpEdit1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SeparatorControl9 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents colName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid3 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an in-place editor template for grid cells. One
    ''' RepositoryItemLookUpEdit can serve every column that references it, so changing its settings
    ''' changes all of those columns at once.
    ''' </summary>
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colItemName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents stablerate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colweightfrommachine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colposweight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmesure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsaving As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can update
    ''' controls directly without Invoke. A long-running Tick handler blocks the whole screen while
    ''' it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colName2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit5 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' RepositoryItemPictureEdit shows images inside grid cells instead of as a standalone control
    ''' on the screen.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents perdiscount As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' RepositoryItemButtonEdit gives grid cells a text box with buttons. Its ButtonClick event is
    ''' shared by every cell that uses this item, so a handler must work out which row raised it.
    ''' </summary>
    Friend WithEvents RepositoryItemButtonEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The order in which these GST-related columns are declared has no effect on the screen. Their
    ''' visible order in the grid follows each column's VisibleIndex.
    ''' </summary>
    Friend WithEvents colWithoutGSTDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWithoutGSTRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGSTDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWithoutGSTRate_New As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwithoutGSTTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colB2cTaxable As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A PopupControlContainer is shown through a BarManager, which is why BarManager1 is declared
    ''' here alongside the DropDownButton.
    ''' </summary>
    Friend WithEvents PopupControlContainer1 As DevExpress.XtraBars.PopupControlContainer
    ''' <summary>
    ''' A DropDownButton can use a PopupControlContainer as its dropdown through its DropDownControl
    ''' property, and that popup relies on the BarManager declared below.
    ''' </summary>
    Friend WithEvents DropDownButton1 As DevExpress.XtraEditors.DropDownButton
    ''' <summary>
    ''' The BarManager uses the four BarDockControl fields below as the top, bottom, left and right
    ''' docking areas for its bars. Removing one removes that docking area.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A SeparatorControl only draws a divider line; it holds no value and raises no data events.
    ''' </summary>
    Friend WithEvents SeparatorControl10 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup keeps one selected item. Its EditValue is that item's value, and SelectedIndex
    ''' is -1 when no item matches the current value.
    ''' </summary>
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup

    ''' <summary>
    ''' As a Boolean field this starts as False until it is assigned.
    ''' </summary>
    Private globalchangenames As Boolean

End Class
