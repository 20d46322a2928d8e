Partial Class Startup
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Startup))
        Dim SimpleContextButton1 As DevExpress.Utils.SimpleContextButton = New DevExpress.Utils.SimpleContextButton()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim Transition1 As DevExpress.Utils.Animation.Transition = New DevExpress.Utils.Animation.Transition()
        Dim SlideFadeTransition1 As DevExpress.Utils.Animation.SlideFadeTransition = New DevExpress.Utils.Animation.SlideFadeTransition()
        Dim Transition2 As DevExpress.Utils.Animation.Transition = New DevExpress.Utils.Animation.Transition()
        Dim FadeTransition1 As DevExpress.Utils.Animation.FadeTransition = New DevExpress.Utils.Animation.FadeTransition()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.FlyoutPanel2 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl2 = New DevExpress.Utils.FlyoutPanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.FlyoutPanel3 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl3 = New DevExpress.Utils.FlyoutPanelControl()
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemPictureEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem36 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem37 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem41 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem44 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem47 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem50 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem51 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem52 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem48 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem49 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem53 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem54 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem38 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem55 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem56 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem57 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem58 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem59 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem60 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem61 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem62 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem64 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem9 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem74 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem12 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem79 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem80 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem81 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem82 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem83 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem63 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem65 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem68 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem69 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem70 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem71 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem66 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem72 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem10 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem67 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem73 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem75 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem11 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem76 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem77 = New DevExpress.XtraBars.BarButtonItem()
        Me.RightStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem78 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem84 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem85 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem86 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem87 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem88 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem13 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem89 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem14 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem90 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem91 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem92 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem93 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem94 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem95 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem96 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem15 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem97 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem98 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem4 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemZoomTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.BarButtonItem99 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem100 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem101 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem102 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem103 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem104 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem105 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem106 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem107 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem108 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem109 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem111 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem110 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem46 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem112 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem113 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem114 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem115 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem116 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem117 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem45 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem118 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem119 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem120 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem121 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem122 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem123 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem124 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem125 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem127 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem128 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem126 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem129 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem130 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem131 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem132 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem1 = New DevExpress.XtraBars.BarListItem()
        Me.BarListItem2 = New DevExpress.XtraBars.BarListItem()
        Me.BarButtonItem133 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem134 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem135 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem136 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem137 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem3 = New DevExpress.XtraBars.BarListItem()
        Me.BarButtonItem139 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem140 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem141 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem142 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem143 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGalleryBarItem2 = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.BarButtonItem145 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonItem146 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem152 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem149 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem153 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem154 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem155 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem156 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem157 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem18 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem147 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem158 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem159 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem19 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem160 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem161 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem162 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem20 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem148 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem163 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem164 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem144 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem150 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem151 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem165 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem166 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem167 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem168 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem169 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem170 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem171 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem16 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem172 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem173 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem21 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem138 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem174 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem175 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem176 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem177 = New DevExpress.XtraBars.BarButtonItem()
        Me.homepage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup36 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup34 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemSearchControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RepositoryItemSearchControl2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.TransitionManager1 = New DevExpress.Utils.Animation.TransitionManager()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.SharedImageCollection1 = New DevExpress.Utils.SharedImageCollection(Me.components)
        Me.AdornerUIManager1 = New DevExpress.Utils.VisualEffects.AdornerUIManager(Me.components)
        Me.Badge1 = New DevExpress.Utils.VisualEffects.Badge()
        Me.RadialMenu1 = New DevExpress.XtraBars.Ribbon.RadialMenu(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.FlyoutPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel2.SuspendLayout()
        CType(Me.FlyoutPanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl2.SuspendLayout()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel1.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel3.SuspendLayout()
        CType(Me.FlyoutPanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl3.SuspendLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SharedImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SharedImageCollection1.ImageSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdornerUIManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.FlyoutPanel2)
        Me.PanelControl1.Controls.Add(Me.FlyoutPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 174)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1376, 270)
        Me.PanelControl1.TabIndex = 2
        '
        'FlyoutPanel2
        '
        Me.FlyoutPanel2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.FlyoutPanel2.Appearance.Options.UseBackColor = True
        Me.FlyoutPanel2.Controls.Add(Me.FlyoutPanelControl2)
        Me.FlyoutPanel2.Location = New System.Drawing.Point(199, 30)
        Me.FlyoutPanel2.Name = "FlyoutPanel2"
        Me.FlyoutPanel2.OptionsBeakPanel.BackColor = System.Drawing.Color.LimeGreen
        Me.FlyoutPanel2.OptionsBeakPanel.BeakLocation = CType(1, DevExpress.Utils.BeakPanelBeakLocation)
        Me.FlyoutPanel2.OptionsBeakPanel.BorderColor = System.Drawing.Color.LimeGreen
        Me.FlyoutPanel2.OwnerControl = Me.SimpleButton1
        Me.FlyoutPanel2.Size = New System.Drawing.Size(231, 122)
        Me.FlyoutPanel2.TabIndex = 5
        '
        'FlyoutPanelControl2
        '
        Me.FlyoutPanelControl2.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.FlyoutPanelControl2.Appearance.Options.UseBackColor = True
        Me.FlyoutPanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.FlyoutPanelControl2.Controls.Add(Me.LabelControl6)
        Me.FlyoutPanelControl2.Controls.Add(Me.LabelControl5)
        Me.FlyoutPanelControl2.Controls.Add(Me.LabelControl4)
        Me.FlyoutPanelControl2.Controls.Add(Me.LabelControl3)
        Me.FlyoutPanelControl2.Controls.Add(Me.LabelControl1)
        Me.FlyoutPanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl2.FlyoutPanel = Me.FlyoutPanel2
        Me.FlyoutPanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl2.Name = "FlyoutPanelControl2"
        Me.FlyoutPanelControl2.Size = New System.Drawing.Size(231, 122)
        Me.FlyoutPanelControl2.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(50, 93)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "For Final verson"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.FontStyleDelta = System.Drawing.FontStyle.Underline
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(15, 93)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Check"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(15, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(158, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "become just for consumer test."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(15, 45)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(206, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "This is test verson and prerelease verson"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(15, 9)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 30)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Beta Test"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.AllowFocus = False
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton1.Location = New System.Drawing.Point(1317, 3)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(44, 19)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "Beta"
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Controls.Add(Me.FlyoutPanelControl1)
        Me.FlyoutPanel1.Location = New System.Drawing.Point(884, 30)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.Options.AnchorType = CType(7, DevExpress.Utils.Win.PopupToolWindowAnchor)
        Me.FlyoutPanel1.OwnerControl = Me
        Me.FlyoutPanel1.Size = New System.Drawing.Size(150, 150)
        Me.FlyoutPanel1.TabIndex = 3
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(150, 150)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'FlyoutPanel3
        '
        Me.FlyoutPanel3.Controls.Add(Me.FlyoutPanelControl3)
        Me.FlyoutPanel3.Location = New System.Drawing.Point(927, 60)
        Me.FlyoutPanel3.Name = "FlyoutPanel3"
        Me.FlyoutPanel3.OwnerControl = Me
        Me.FlyoutPanel3.Size = New System.Drawing.Size(347, 81)
        Me.FlyoutPanel3.TabIndex = 6
        '
        'FlyoutPanelControl3
        '
        Me.FlyoutPanelControl3.Controls.Add(Me.ListBoxControl1)
        Me.FlyoutPanelControl3.Controls.Add(Me.LabelControl8)
        Me.FlyoutPanelControl3.Controls.Add(Me.LabelControl7)
        Me.FlyoutPanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl3.FlyoutPanel = Me.FlyoutPanel3
        Me.FlyoutPanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl3.Name = "FlyoutPanelControl3"
        Me.FlyoutPanelControl3.Size = New System.Drawing.Size(347, 81)
        Me.FlyoutPanelControl3.TabIndex = 0
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.ListBoxControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBoxControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxControl1.Appearance.Options.UseBackColor = True
        Me.ListBoxControl1.Appearance.Options.UseFont = True
        Me.ListBoxControl1.Appearance.Options.UseTextOptions = True
        Me.ListBoxControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ListBoxControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        SimpleContextButton1.AnchorAlignment = CType(2, DevExpress.Utils.AnchorAlignment)
        SimpleContextButton1.AnchorIndent = 10
        SimpleContextButton1.Glyph = My.Resources.Resources.Delete
        SimpleContextButton1.Id = New System.Guid("a4815001-2e10-47f2-a5ce-264b53107a03")
        SimpleContextButton1.Name = "SimpleContextButton"
        Me.ListBoxControl1.ContextButtons.Add(SimpleContextButton1)
        Me.ListBoxControl1.ContextButtonOptions.AnimationType = CType(3, DevExpress.Utils.ContextAnimationType)
        Me.ListBoxControl1.ContextButtonOptions.Indent = 15
        Me.ListBoxControl1.ContextButtonOptions.ShowToolTips = False
        Me.ListBoxControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxControl1.HotTrackItems = True
        Me.ListBoxControl1.HtmlImages = Me.ImageCollection1
        Me.ListBoxControl1.IncrementalSearch = True
        Me.ListBoxControl1.ItemHeight = 55
        Me.ListBoxControl1.Location = New System.Drawing.Point(2, 45)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.ShowFocusRect = False
        Me.ListBoxControl1.Size = New System.Drawing.Size(343, 6)
        Me.ListBoxControl1.TabIndex = 1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "FileBackUpSqlDatabase.png")
        Me.ImageCollection1.Images.SetKeyName(1, "DatabaseServerCompatibilityCheckWebObjects.png")
        Me.ImageCollection1.Images.SetKeyName(2, "DataViewDetailsView.png")
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AppearanceHovered.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelControl8.AppearanceHovered.Options.UseForeColor = True
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(2, 51)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Padding = New System.Windows.Forms.Padding(10, 5, 10, 10)
        Me.LabelControl8.Size = New System.Drawing.Size(59, 28)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Clear All"
        '
        'LabelControl7
        '
        Me.LabelControl7.AllowHtmlString = True
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Padding = New System.Windows.Forms.Padding(10)
        Me.LabelControl7.Size = New System.Drawing.Size(109, 43)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "Notification"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationCaption = "Jasmine Studio"
        Me.RibbonControl1.ColorScheme = CType(8, DevExpress.XtraBars.Ribbon.RibbonControlColorScheme)
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarStaticItem1, Me.BarButtonItem2, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem7, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem16, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarEditItem3, Me.BarSubItem6, Me.BarButtonItem33, Me.BarButtonItem34, Me.BarButtonItem35, Me.BarButtonItem15, Me.BarButtonItem36, Me.BarButtonItem37, Me.BarButtonItem8, Me.BarButtonItem39, Me.BarButtonItem40, Me.BarButtonItem41, Me.BarButtonItem42, Me.BarButtonItem43, Me.BarButtonItem44, Me.BarButtonItem47, Me.BarButtonItem50, Me.BarSubItem8, Me.BarButtonItem51, Me.BarButtonItem52, Me.BarButtonItem48, Me.BarButtonItem49, Me.BarButtonItem53, Me.BarButtonItem54, Me.BarButtonItem38, Me.BarButtonItem55, Me.BarButtonItem56, Me.BarButtonItem57, Me.BarButtonItem58, Me.BarButtonItem59, Me.BarButtonItem60, Me.BarButtonItem61, Me.BarButtonItem62, Me.BarButtonItem64, Me.BarSubItem9, Me.BarButtonItem63, Me.BarButtonItem65, Me.BarButtonItem68, Me.BarButtonItem69, Me.BarButtonItem70, Me.BarButtonItem71, Me.BarButtonItem66, Me.BarButtonItem72, Me.BarSubItem10, Me.BarButtonItem67, Me.BarButtonItem73, Me.BarButtonItem75, Me.BarSubItem11, Me.BarButtonItem76, Me.BarButtonItem77, Me.BarButtonItem74, Me.RightStatus, Me.BarButtonItem78, Me.BarEditItem2, Me.BarSubItem12, Me.BarButtonItem79, Me.BarButtonItem80, Me.BarButtonItem81, Me.BarButtonItem82, Me.BarButtonItem83, Me.BarButtonItem84, Me.BarButtonItem85, Me.BarButtonItem86, Me.BarButtonItem87, Me.BarButtonItem88, Me.BarSubItem13, Me.BarButtonItem89, Me.BarSubItem14, Me.BarButtonItem90, Me.BarButtonItem91, Me.BarButtonItem92, Me.BarButtonItem93, Me.BarButtonItem94, Me.BarButtonItem95, Me.BarButtonItem96, Me.BarSubItem15, Me.BarButtonItem97, Me.BarButtonItem98, Me.BarEditItem4, Me.BarButtonItem99, Me.BarButtonItem100, Me.BarButtonItem101, Me.BarButtonItem102, Me.BarButtonItem103, Me.BarButtonItem104, Me.BarButtonItem105, Me.BarButtonItem106, Me.BarButtonItem107, Me.BarButtonItem108, Me.BarButtonItem109, Me.BarSubItem2, Me.BarButtonItem110, Me.BarButtonItem111, Me.BarButtonItem46, Me.BarButtonItem112, Me.BarButtonItem113, Me.BarButtonItem114, Me.BarSubItem3, Me.BarButtonItem6, Me.BarButtonItem115, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarSubItem4, Me.BarButtonItem116, Me.BarButtonItem117, Me.BarSubItem5, Me.BarButtonItem45, Me.BarButtonItem118, Me.BarButtonItem119, Me.BarButtonItem120, Me.BarButtonItem121, Me.BarButtonItem122, Me.BarButtonItem123, Me.BarButtonItem124, Me.BarButtonItem125, Me.BarButtonItem127, Me.BarButtonItem128, Me.BarHeaderItem1, Me.BarButtonItem126, Me.BarSubItem7, Me.BarButtonItem129, Me.BarButtonItem130, Me.BarHeaderItem2, Me.BarButtonItem131, Me.BarButtonItem132, Me.BarListItem1, Me.BarListItem2, Me.BarButtonItem133, Me.BarButtonItem3, Me.BarButtonItem134, Me.BarButtonItem135, Me.BarButtonItem136, Me.BarButtonItem137, Me.BarListItem3, Me.BarButtonItem139, Me.BarButtonItem140, Me.BarButtonItem141, Me.BarButtonItem142, Me.BarButtonItem143, Me.RibbonGalleryBarItem2, Me.BarButtonItem145, Me.BarButtonGroup1, Me.BarButtonGroup2, Me.BarButtonItem146, Me.BarButtonItem152, Me.BarSubItem1, Me.BarButtonItem155, Me.BarButtonItem156, Me.BarButtonItem157, Me.BarButtonItem149, Me.BarButtonItem153, Me.BarButtonItem154, Me.BarSubItem18, Me.BarButtonItem147, Me.BarButtonItem158, Me.BarButtonItem159, Me.BarSubItem19, Me.BarButtonItem160, Me.BarButtonItem161, Me.BarButtonItem162, Me.BarSubItem20, Me.BarButtonItem148, Me.BarButtonItem163, Me.BarButtonItem164, Me.BarButtonItem144, Me.BarButtonItem150, Me.BarButtonItem151, Me.BarButtonItem165, Me.BarButtonItem166, Me.BarButtonItem167, Me.BarButtonItem168, Me.BarButtonItem169, Me.BarButtonItem170, Me.BarButtonItem171, Me.BarSubItem16, Me.BarButtonItem172, Me.BarButtonItem173, Me.BarSubItem21, Me.BarButtonItem138, Me.BarButtonItem174, Me.BarButtonItem175, Me.BarButtonItem176, Me.BarButtonItem177})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 317
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsAnimation.PageCategoryShowAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.OptionsStubGlyphs.AllowStubGlyphs = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarButtonItem134)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarButtonItem177)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.homepage, Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSearchControl1, Me.RepositoryItemImageEdit1, Me.RepositoryItemPictureEdit1, Me.RepositoryItemPictureEdit2, Me.RepositoryItemSearchControl2, Me.RepositoryItemComboBox1, Me.RepositoryItemZoomTrackBar1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.RibbonControl1.Size = New System.Drawing.Size(1376, 147)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolTipController = Me.ToolTipController1
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "iStart"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.LargeImage = My.Resources.Resources.BlogHomePage
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ToolTipTitleItem1.Text = "Select Company"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select a company and start transictional" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "managment within sele" & _
    "cted company."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItem1.SuperTip = SuperToolTip1
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Ready..."
        Me.BarStaticItem1.Id = 3
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Manage"
        Me.BarButtonItem2.Id = 4
        Me.BarButtonItem2.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipItem2.Text = "Manage Old/All Company"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarButtonItem2.SuperTip = SuperToolTip2
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem4.Id = 6
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Edit"
        Me.BarButtonItem5.Id = 7
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Individual (B2C)"
        Me.BarButtonItem9.Id = 12
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Business (B2B)"
        Me.BarButtonItem10.Id = 13
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Item"
        Me.BarButtonItem7.Id = 14
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Manage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Item"
        Me.BarButtonItem11.Id = 15
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        Me.BarButtonItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "HSN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Code List"
        Me.BarButtonItem12.Id = 16
        Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.Id = 18
        Me.BarButtonItem13.ImageOptions.Image = My.Resources.Resources.ContactPictureMenu1
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "BarButtonItem14"
        Me.BarButtonItem14.Id = 19
        Me.BarButtonItem14.ImageOptions.Image = My.Resources.Resources.HappyFace
        Me.BarButtonItem14.Name = "BarButtonItem14"
        ToolTipTitleItem2.Text = "Photo Copy"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Take a copy of screenshot of this screen"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BarButtonItem14.SuperTip = SuperToolTip3
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItem16.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem16.Id = 21
        Me.BarButtonItem16.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem16.ImageOptions.Image = CType(resources.GetObject("BarButtonItem16.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem16.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem16.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        Me.BarButtonItem16.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem4.Text = "Purchase Invoice"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Add invoice of purchased item from distributors/wholesaler or etc.."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.BarButtonItem16.SuperTip = SuperToolTip4
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PDF"
        Me.BarButtonItem19.Id = 24
        Me.BarButtonItem19.ImageOptions.Image = CType(resources.GetObject("BarButtonItem19.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        Me.BarButtonItem19.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Export" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Image"
        Me.BarButtonItem20.Id = 25
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Export To Excel"
        Me.BarButtonItem21.Id = 26
        Me.BarButtonItem21.ImageOptions.Image = CType(resources.GetObject("BarButtonItem21.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem21.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem21.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        Me.BarButtonItem21.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Export To Web/HTML"
        Me.BarButtonItem22.Id = 27
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem22.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        Me.BarButtonItem22.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Mail"
        Me.BarButtonItem23.Id = 28
        Me.BarButtonItem23.ImageOptions.Image = My.Resources.Resources.CheckNames
        Me.BarButtonItem23.Name = "BarButtonItem23"
        Me.BarButtonItem23.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Sale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem24.Id = 29
        Me.BarButtonItem24.ImageOptions.Image = My.Resources.Resources.SendToMenuOneNote
        Me.BarButtonItem24.Name = "BarButtonItem24"
        Me.BarButtonItem24.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "New Company"
        Me.BarButtonItem25.Id = 30
        Me.BarButtonItem25.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem25.ImageOptions.Image = My.Resources.Resources.MilestoneInsert
        Me.BarButtonItem25.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem25.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        Me.BarButtonItem25.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipItem6.Text = "Create New Company"
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.BarButtonItem25.SuperTip = SuperToolTip5
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "BarButtonItem26"
        Me.BarButtonItem26.Id = 31
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem27.Id = 32
        Me.BarButtonItem27.ImageOptions.Image = My.Resources.Resources.NewItem
        Me.BarButtonItem27.Name = "BarButtonItem27"
        Me.BarButtonItem27.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Receipt"
        Me.BarButtonItem28.Id = 33
        Me.BarButtonItem28.ImageOptions.Image = My.Resources.Resources.GroupReviewCompare
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "General"
        Me.BarButtonItem29.Id = 34
        Me.BarButtonItem29.ImageOptions.Image = CType(resources.GetObject("BarButtonItem29.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem29.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem29.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        Me.BarButtonItem29.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Ledger"
        Me.BarButtonItem30.Id = 35
        Me.BarButtonItem30.ImageOptions.Image = My.Resources.Resources.ContactLinkMenu
        Me.BarButtonItem30.ImageOptions.LargeImage = My.Resources.Resources.ContactLinkMenu
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Due Date"
        Me.BarButtonItem31.Id = 36
        Me.BarButtonItem31.ImageOptions.Image = CType(resources.GetObject("BarButtonItem31.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem31.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem31.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Send" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Message"
        Me.BarButtonItem32.Id = 37
        Me.BarButtonItem32.ImageOptions.Image = My.Resources.Resources.Alerts
        Me.BarButtonItem32.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem32.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem32.Name = "BarButtonItem32"
        Me.BarButtonItem32.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditItem3.Caption = "Pending Task... "
        Me.BarEditItem3.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BarEditItem3.Edit = Me.RepositoryItemPictureEdit2
        Me.BarEditItem3.EditWidth = 17
        Me.BarEditItem3.Id = 42
        Me.BarEditItem3.Name = "BarEditItem3"
        Me.BarEditItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'RepositoryItemPictureEdit2
        '
        Me.RepositoryItemPictureEdit2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RepositoryItemPictureEdit2.Appearance.Options.UseBackColor = True
        Me.RepositoryItemPictureEdit2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit2.Name = "RepositoryItemPictureEdit2"
        Me.RepositoryItemPictureEdit2.ZoomAccelerationFactor = 1.0R
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "General"
        Me.BarSubItem6.Id = 49
        Me.BarSubItem6.ImageOptions.Image = CType(resources.GetObject("BarSubItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem6.Name = "BarSubItem6"
        Me.BarSubItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Email"
        Me.BarButtonItem33.Id = 51
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "SMS"
        Me.BarButtonItem34.Id = 52
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = "Purchase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem35.Id = 53
        Me.BarButtonItem35.ImageOptions.Image = CType(resources.GetObject("BarButtonItem35.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem35.Name = "BarButtonItem35"
        Me.BarButtonItem35.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem15.Id = 54
        Me.BarButtonItem15.ImageOptions.Image = My.Resources.Resources.TabSendReceive
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem36
        '
        Me.BarButtonItem36.Caption = "Edit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem36.Id = 55
        Me.BarButtonItem36.ImageOptions.Image = CType(resources.GetObject("BarButtonItem36.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem36.Name = "BarButtonItem36"
        Me.BarButtonItem36.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem37
        '
        Me.BarButtonItem37.Caption = "Delete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem37.Id = 56
        Me.BarButtonItem37.ImageOptions.Image = CType(resources.GetObject("BarButtonItem37.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem37.Name = "BarButtonItem37"
        Me.BarButtonItem37.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Show" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Overall"
        Me.BarButtonItem8.Id = 57
        Me.BarButtonItem8.ImageOptions.Image = My.Resources.Resources.GotoJournal
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipItem7.Text = "Manage or Edit Customer/Client or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Business."
        SuperToolTip6.Items.Add(ToolTipItem7)
        Me.BarButtonItem8.SuperTip = SuperToolTip6
        '
        'BarButtonItem39
        '
        Me.BarButtonItem39.Caption = "Receipt"
        Me.BarButtonItem39.Id = 59
        Me.BarButtonItem39.ImageOptions.Image = My.Resources.Resources.WorkflowComplete
        Me.BarButtonItem39.Name = "BarButtonItem39"
        Me.BarButtonItem39.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem40
        '
        Me.BarButtonItem40.Caption = "SMS"
        Me.BarButtonItem40.Id = 60
        Me.BarButtonItem40.Name = "BarButtonItem40"
        '
        'BarButtonItem41
        '
        Me.BarButtonItem41.Caption = "Mail"
        Me.BarButtonItem41.Id = 61
        Me.BarButtonItem41.Name = "BarButtonItem41"
        '
        'BarButtonItem42
        '
        Me.BarButtonItem42.Caption = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recipt"
        Me.BarButtonItem42.Id = 62
        Me.BarButtonItem42.ImageOptions.Image = My.Resources.Resources.NewMessageToContact
        Me.BarButtonItem42.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem42.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem42.Name = "BarButtonItem42"
        Me.BarButtonItem42.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem43
        '
        Me.BarButtonItem43.Caption = "Edit"
        Me.BarButtonItem43.Id = 63
        Me.BarButtonItem43.ImageOptions.Image = CType(resources.GetObject("BarButtonItem43.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem43.Name = "BarButtonItem43"
        Me.BarButtonItem43.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem44
        '
        Me.BarButtonItem44.Caption = "Delete"
        Me.BarButtonItem44.Id = 64
        Me.BarButtonItem44.ImageOptions.Image = CType(resources.GetObject("BarButtonItem44.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem44.Name = "BarButtonItem44"
        Me.BarButtonItem44.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem47
        '
        Me.BarButtonItem47.Caption = "Export To PDF"
        Me.BarButtonItem47.Id = 67
        Me.BarButtonItem47.ImageOptions.Image = My.Resources.Resources.export_to_pdf
        Me.BarButtonItem47.Name = "BarButtonItem47"
        '
        'BarButtonItem50
        '
        Me.BarButtonItem50.Caption = "Export To Excel"
        Me.BarButtonItem50.Id = 70
        Me.BarButtonItem50.ImageOptions.Image = My.Resources.Resources.export_to_excel_2
        Me.BarButtonItem50.Name = "BarButtonItem50"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Others"
        Me.BarSubItem8.Id = 71
        Me.BarSubItem8.ImageOptions.Image = CType(resources.GetObject("BarSubItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem51), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem52, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.BarSubItem8.Name = "BarSubItem8"
        Me.BarSubItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem51
        '
        Me.BarButtonItem51.Caption = "Export To Image"
        Me.BarButtonItem51.Id = 72
        Me.BarButtonItem51.ImageOptions.Image = CType(resources.GetObject("BarButtonItem51.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem51.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem51.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem51.Name = "BarButtonItem51"
        '
        'BarButtonItem52
        '
        Me.BarButtonItem52.Caption = "Export To WebPage"
        Me.BarButtonItem52.Id = 73
        Me.BarButtonItem52.ImageOptions.Image = CType(resources.GetObject("BarButtonItem52.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem52.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem52.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem52.Name = "BarButtonItem52"
        '
        'BarButtonItem48
        '
        Me.BarButtonItem48.Caption = "Mail"
        Me.BarButtonItem48.Id = 74
        Me.BarButtonItem48.ImageOptions.Image = My.Resources.Resources.CheckNames
        Me.BarButtonItem48.Name = "BarButtonItem48"
        Me.BarButtonItem48.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem49
        '
        Me.BarButtonItem49.Caption = "Send" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Message"
        Me.BarButtonItem49.Id = 75
        Me.BarButtonItem49.ImageOptions.Image = CType(resources.GetObject("BarButtonItem49.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem49.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem49.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem49.Name = "BarButtonItem49"
        Me.BarButtonItem49.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem53
        '
        Me.BarButtonItem53.Caption = "Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bank A/C"
        Me.BarButtonItem53.Id = 76
        Me.BarButtonItem53.ImageOptions.Image = My.Resources.Resources.RefreshIntervalMenu
        Me.BarButtonItem53.Name = "BarButtonItem53"
        Me.BarButtonItem53.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem54
        '
        Me.BarButtonItem54.Caption = "Return View"
        Me.BarButtonItem54.Id = 77
        Me.BarButtonItem54.ImageOptions.Image = My.Resources.Resources.ViewWorkflowReports
        Me.BarButtonItem54.Name = "BarButtonItem54"
        Me.BarButtonItem54.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem38
        '
        Me.BarButtonItem38.Caption = "History"
        Me.BarButtonItem38.Enabled = False
        Me.BarButtonItem38.Id = 78
        Me.BarButtonItem38.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem38.ImageOptions.Image = CType(resources.GetObject("BarButtonItem38.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem38.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem38.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem38.Name = "BarButtonItem38"
        Me.BarButtonItem38.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem55
        '
        Me.BarButtonItem55.Caption = "BarButtonItem55"
        Me.BarButtonItem55.Id = 81
        Me.BarButtonItem55.Name = "BarButtonItem55"
        '
        'BarButtonItem56
        '
        Me.BarButtonItem56.Caption = "BarButtonItem56"
        Me.BarButtonItem56.Id = 82
        Me.BarButtonItem56.Name = "BarButtonItem56"
        '
        'BarButtonItem57
        '
        Me.BarButtonItem57.Caption = "BarButtonItem57"
        Me.BarButtonItem57.Id = 84
        Me.BarButtonItem57.Name = "BarButtonItem57"
        '
        'BarButtonItem58
        '
        Me.BarButtonItem58.Caption = "BarButtonItem58"
        Me.BarButtonItem58.Id = 85
        Me.BarButtonItem58.Name = "BarButtonItem58"
        '
        'BarButtonItem59
        '
        Me.BarButtonItem59.Caption = "BarButtonItem59"
        Me.BarButtonItem59.Id = 89
        Me.BarButtonItem59.Name = "BarButtonItem59"
        '
        'BarButtonItem60
        '
        Me.BarButtonItem60.Caption = "Business" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balance"
        Me.BarButtonItem60.Id = 90
        Me.BarButtonItem60.ImageOptions.Image = My.Resources.Resources.InviteAttendees
        Me.BarButtonItem60.Name = "BarButtonItem60"
        Me.BarButtonItem60.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipItem8.Text = "Show balance history of business/customer"
        SuperToolTip7.Items.Add(ToolTipItem8)
        Me.BarButtonItem60.SuperTip = SuperToolTip7
        '
        'BarButtonItem61
        '
        Me.BarButtonItem61.Caption = "Bank" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Balance"
        Me.BarButtonItem61.Enabled = False
        Me.BarButtonItem61.Id = 93
        Me.BarButtonItem61.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem61.ImageOptions.Image = My.Resources.Resources.ContactCardCallMobile1
        Me.BarButtonItem61.Name = "BarButtonItem61"
        Me.BarButtonItem61.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'BarButtonItem62
        '
        Me.BarButtonItem62.Caption = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ledger"
        Me.BarButtonItem62.Id = 94
        Me.BarButtonItem62.ImageOptions.Image = My.Resources.Resources.MarkAllPagesAsRead
        Me.BarButtonItem62.Name = "BarButtonItem62"
        Me.BarButtonItem62.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem64
        '
        Me.BarButtonItem64.Caption = "Clear"
        Me.BarButtonItem64.Id = 96
        Me.BarButtonItem64.ImageOptions.Image = CType(resources.GetObject("BarButtonItem64.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem64.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem64.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem64.Name = "BarButtonItem64"
        Me.BarButtonItem64.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarSubItem9
        '
        Me.BarSubItem9.Caption = "Filter"
        Me.BarSubItem9.Id = 97
        Me.BarSubItem9.ImageOptions.Image = CType(resources.GetObject("BarSubItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem74, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem12)})
        Me.BarSubItem9.Name = "BarSubItem9"
        Me.BarSubItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem74
        '
        Me.BarButtonItem74.Caption = "Between Date"
        Me.BarButtonItem74.Id = 117
        Me.BarButtonItem74.ImageOptions.Image = CType(resources.GetObject("BarButtonItem74.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem74.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem74.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem74.Name = "BarButtonItem74"
        '
        'BarSubItem12
        '
        Me.BarSubItem12.Caption = "Type"
        Me.BarSubItem12.Id = 122
        Me.BarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem79), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem80), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem81), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem82), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem83)})
        Me.BarSubItem12.Name = "BarSubItem12"
        '
        'BarButtonItem79
        '
        Me.BarButtonItem79.Caption = "Opening..."
        Me.BarButtonItem79.Id = 123
        Me.BarButtonItem79.Name = "BarButtonItem79"
        '
        'BarButtonItem80
        '
        Me.BarButtonItem80.Caption = "Receipt"
        Me.BarButtonItem80.Id = 124
        Me.BarButtonItem80.Name = "BarButtonItem80"
        '
        'BarButtonItem81
        '
        Me.BarButtonItem81.Caption = "Adjust"
        Me.BarButtonItem81.Id = 125
        Me.BarButtonItem81.Name = "BarButtonItem81"
        '
        'BarButtonItem82
        '
        Me.BarButtonItem82.Caption = "Sale"
        Me.BarButtonItem82.Id = 126
        Me.BarButtonItem82.Name = "BarButtonItem82"
        '
        'BarButtonItem83
        '
        Me.BarButtonItem83.Caption = "Purchase"
        Me.BarButtonItem83.Id = 127
        Me.BarButtonItem83.Name = "BarButtonItem83"
        '
        'BarButtonItem63
        '
        Me.BarButtonItem63.Caption = "Advanced"
        Me.BarButtonItem63.Id = 98
        Me.BarButtonItem63.ImageOptions.Image = CType(resources.GetObject("BarButtonItem63.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem63.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem63.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem63.Name = "BarButtonItem63"
        Me.BarButtonItem63.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem65
        '
        Me.BarButtonItem65.Caption = "Reapply"
        Me.BarButtonItem65.Id = 99
        Me.BarButtonItem65.ImageOptions.Image = CType(resources.GetObject("BarButtonItem65.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem65.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem65.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem65.Name = "BarButtonItem65"
        Me.BarButtonItem65.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem68
        '
        Me.BarButtonItem68.Caption = "Export To PDF"
        Me.BarButtonItem68.Id = 102
        Me.BarButtonItem68.ImageOptions.Image = My.Resources.Resources.export_to_pdf
        Me.BarButtonItem68.Name = "BarButtonItem68"
        Me.BarButtonItem68.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem69
        '
        Me.BarButtonItem69.Caption = "Export To Excel"
        Me.BarButtonItem69.Id = 103
        Me.BarButtonItem69.ImageOptions.Image = My.Resources.Resources.export_to_excel_2
        Me.BarButtonItem69.Name = "BarButtonItem69"
        Me.BarButtonItem69.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem70
        '
        Me.BarButtonItem70.Caption = "Quick" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        Me.BarButtonItem70.Id = 104
        Me.BarButtonItem70.ImageOptions.Image = CType(resources.GetObject("BarButtonItem70.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem70.Name = "BarButtonItem70"
        Me.BarButtonItem70.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem71
        '
        Me.BarButtonItem71.Caption = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Show"
        Me.BarButtonItem71.Id = 105
        Me.BarButtonItem71.ImageOptions.Image = CType(resources.GetObject("BarButtonItem71.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem71.Name = "BarButtonItem71"
        Me.BarButtonItem71.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem66
        '
        Me.BarButtonItem66.Caption = "Send" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SMS"
        Me.BarButtonItem66.Id = 106
        Me.BarButtonItem66.ImageOptions.Image = CType(resources.GetObject("BarButtonItem66.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem66.Name = "BarButtonItem66"
        Me.BarButtonItem66.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem72
        '
        Me.BarButtonItem72.Caption = "Send" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mail"
        Me.BarButtonItem72.Id = 107
        Me.BarButtonItem72.ImageOptions.Image = My.Resources.Resources.custom_mail_3
        Me.BarButtonItem72.Name = "BarButtonItem72"
        Me.BarButtonItem72.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarSubItem10
        '
        Me.BarSubItem10.Caption = "Export To Other"
        Me.BarSubItem10.Id = 109
        Me.BarSubItem10.ImageOptions.Image = CType(resources.GetObject("BarSubItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem67), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem73)})
        Me.BarSubItem10.Name = "BarSubItem10"
        Me.BarSubItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem67
        '
        Me.BarButtonItem67.Caption = "Export To Image"
        Me.BarButtonItem67.Id = 110
        Me.BarButtonItem67.Name = "BarButtonItem67"
        '
        'BarButtonItem73
        '
        Me.BarButtonItem73.Caption = "Export To WebPage"
        Me.BarButtonItem73.Id = 111
        Me.BarButtonItem73.Name = "BarButtonItem73"
        '
        'BarButtonItem75
        '
        Me.BarButtonItem75.Caption = "For Email"
        Me.BarButtonItem75.Id = 113
        Me.BarButtonItem75.Name = "BarButtonItem75"
        '
        'BarSubItem11
        '
        Me.BarSubItem11.Caption = "For SMS"
        Me.BarSubItem11.Id = 114
        Me.BarSubItem11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem76), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem77)})
        Me.BarSubItem11.Name = "BarSubItem11"
        '
        'BarButtonItem76
        '
        Me.BarButtonItem76.Caption = "Account Balance Credit"
        Me.BarButtonItem76.Id = 115
        Me.BarButtonItem76.ImageOptions.Image = CType(resources.GetObject("BarButtonItem76.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem76.Name = "BarButtonItem76"
        '
        'BarButtonItem77
        '
        Me.BarButtonItem77.Caption = "Account Balance Debit"
        Me.BarButtonItem77.Id = 116
        Me.BarButtonItem77.Name = "BarButtonItem77"
        '
        'RightStatus
        '
        Me.RightStatus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RightStatus.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
        Me.RightStatus.Caption = "RightStatus"
        Me.RightStatus.Id = 118
        Me.RightStatus.Name = "RightStatus"
        Me.RightStatus.TextAlignment = System.Drawing.StringAlignment.Near
        Me.RightStatus.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem78
        '
        Me.BarButtonItem78.Caption = "Adjust"
        Me.BarButtonItem78.Id = 119
        Me.BarButtonItem78.ImageOptions.Image = CType(resources.GetObject("BarButtonItem78.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem78.Name = "BarButtonItem78"
        Me.BarButtonItem78.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Type"
        Me.BarEditItem2.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItem2.Id = 121
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BarButtonItem84
        '
        Me.BarButtonItem84.Caption = "New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ledger"
        Me.BarButtonItem84.Id = 128
        Me.BarButtonItem84.ImageOptions.Image = My.Resources.Resources.GroupAuthors
        Me.BarButtonItem84.Name = "BarButtonItem84"
        Me.BarButtonItem84.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem85
        '
        Me.BarButtonItem85.Caption = "Delete"
        Me.BarButtonItem85.Id = 129
        Me.BarButtonItem85.ImageOptions.Image = CType(resources.GetObject("BarButtonItem85.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem85.Name = "BarButtonItem85"
        Me.BarButtonItem85.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem86
        '
        Me.BarButtonItem86.Caption = "Quick" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print"
        Me.BarButtonItem86.Id = 130
        Me.BarButtonItem86.ImageOptions.Image = CType(resources.GetObject("BarButtonItem86.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem86.Name = "BarButtonItem86"
        Me.BarButtonItem86.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem87
        '
        Me.BarButtonItem87.Caption = "Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Show"
        Me.BarButtonItem87.Id = 131
        Me.BarButtonItem87.ImageOptions.Image = CType(resources.GetObject("BarButtonItem87.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem87.Name = "BarButtonItem87"
        Me.BarButtonItem87.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem88
        '
        Me.BarButtonItem88.Caption = "Adjust"
        Me.BarButtonItem88.Id = 132
        Me.BarButtonItem88.ImageOptions.Image = CType(resources.GetObject("BarButtonItem88.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem88.Name = "BarButtonItem88"
        Me.BarButtonItem88.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarSubItem13
        '
        Me.BarSubItem13.Caption = "Filter"
        Me.BarSubItem13.Id = 134
        Me.BarSubItem13.ImageOptions.Image = CType(resources.GetObject("BarSubItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem89), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem14)})
        Me.BarSubItem13.Name = "BarSubItem13"
        Me.BarSubItem13.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem89
        '
        Me.BarButtonItem89.Caption = "Between Date"
        Me.BarButtonItem89.Id = 135
        Me.BarButtonItem89.Name = "BarButtonItem89"
        '
        'BarSubItem14
        '
        Me.BarSubItem14.Caption = "Type"
        Me.BarSubItem14.Id = 136
        Me.BarSubItem14.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem90), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem91)})
        Me.BarSubItem14.Name = "BarSubItem14"
        '
        'BarButtonItem90
        '
        Me.BarButtonItem90.Caption = "Opening..."
        Me.BarButtonItem90.Id = 137
        Me.BarButtonItem90.Name = "BarButtonItem90"
        '
        'BarButtonItem91
        '
        Me.BarButtonItem91.Caption = "Adjust"
        Me.BarButtonItem91.Id = 138
        Me.BarButtonItem91.Name = "BarButtonItem91"
        '
        'BarButtonItem92
        '
        Me.BarButtonItem92.Caption = "Clear"
        Me.BarButtonItem92.Id = 139
        Me.BarButtonItem92.ImageOptions.Image = CType(resources.GetObject("BarButtonItem92.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem92.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem92.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem92.Name = "BarButtonItem92"
        Me.BarButtonItem92.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem93
        '
        Me.BarButtonItem93.Caption = "Reapply"
        Me.BarButtonItem93.Id = 140
        Me.BarButtonItem93.ImageOptions.Image = CType(resources.GetObject("BarButtonItem93.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem93.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem93.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem93.Name = "BarButtonItem93"
        Me.BarButtonItem93.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem94
        '
        Me.BarButtonItem94.Caption = "Advanced"
        Me.BarButtonItem94.Id = 141
        Me.BarButtonItem94.ImageOptions.Image = CType(resources.GetObject("BarButtonItem94.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem94.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem94.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem94.Name = "BarButtonItem94"
        Me.BarButtonItem94.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem95
        '
        Me.BarButtonItem95.Caption = "Export To Excel"
        Me.BarButtonItem95.Id = 142
        Me.BarButtonItem95.ImageOptions.Image = My.Resources.Resources.export_to_excel_2
        Me.BarButtonItem95.Name = "BarButtonItem95"
        '
        'BarButtonItem96
        '
        Me.BarButtonItem96.Caption = "Export To PDF"
        Me.BarButtonItem96.Id = 143
        Me.BarButtonItem96.ImageOptions.Image = My.Resources.Resources.export_to_pdf
        Me.BarButtonItem96.Name = "BarButtonItem96"
        '
        'BarSubItem15
        '
        Me.BarSubItem15.Caption = "Export To Other"
        Me.BarSubItem15.Id = 145
        Me.BarSubItem15.ImageOptions.Image = CType(resources.GetObject("BarSubItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem15.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem15.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem15.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem97), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem98)})
        Me.BarSubItem15.Name = "BarSubItem15"
        Me.BarSubItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem97
        '
        Me.BarButtonItem97.Caption = "Export To Image"
        Me.BarButtonItem97.Id = 146
        Me.BarButtonItem97.Name = "BarButtonItem97"
        '
        'BarButtonItem98
        '
        Me.BarButtonItem98.Caption = "Export To WebPage"
        Me.BarButtonItem98.Id = 147
        Me.BarButtonItem98.Name = "BarButtonItem98"
        '
        'BarEditItem4
        '
        Me.BarEditItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditItem4.Caption = "Zoom"
        Me.BarEditItem4.Edit = Me.RepositoryItemZoomTrackBar1
        Me.BarEditItem4.EditValue = 8
        Me.BarEditItem4.EditWidth = 110
        Me.BarEditItem4.Id = 148
        Me.BarEditItem4.Name = "BarEditItem4"
        '
        'RepositoryItemZoomTrackBar1
        '
        Me.RepositoryItemZoomTrackBar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemZoomTrackBar1.Maximum = 15
        Me.RepositoryItemZoomTrackBar1.Middle = 10
        Me.RepositoryItemZoomTrackBar1.Minimum = 5
        Me.RepositoryItemZoomTrackBar1.Name = "RepositoryItemZoomTrackBar1"
        Me.RepositoryItemZoomTrackBar1.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        '
        'BarButtonItem99
        '
        Me.BarButtonItem99.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItem99.Caption = "Add New" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Item"
        Me.BarButtonItem99.Id = 150
        Me.BarButtonItem99.ImageOptions.Image = My.Resources.Resources.bb
        Me.BarButtonItem99.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem99.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem99.Name = "BarButtonItem99"
        Me.BarButtonItem99.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ToolTipItem9.Text = "Directly add new item/product to current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "company."
        SuperToolTip8.Items.Add(ToolTipItem9)
        Me.BarButtonItem99.SuperTip = SuperToolTip8
        '
        'BarButtonItem100
        '
        Me.BarButtonItem100.Caption = "Manage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Item"
        Me.BarButtonItem100.Id = 151
        Me.BarButtonItem100.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem100.ImageOptions.Image = CType(resources.GetObject("BarButtonItem100.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem100.Name = "BarButtonItem100"
        Me.BarButtonItem100.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem101
        '
        Me.BarButtonItem101.Caption = "Stock" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manage"
        Me.BarButtonItem101.Id = 152
        Me.BarButtonItem101.ImageOptions.Image = My.Resources.Resources.FindByDateMenu
        Me.BarButtonItem101.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem101.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem101.Name = "BarButtonItem101"
        Me.BarButtonItem101.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem102
        '
        Me.BarButtonItem102.Caption = "Expenses"
        Me.BarButtonItem102.Id = 153
        Me.BarButtonItem102.ImageOptions.Image = CType(resources.GetObject("BarButtonItem102.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem102.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem102.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem102.Name = "BarButtonItem102"
        Me.BarButtonItem102.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem103
        '
        Me.BarButtonItem103.Caption = "Sale Invoice"
        Me.BarButtonItem103.Id = 154
        Me.BarButtonItem103.ImageOptions.Image = CType(resources.GetObject("BarButtonItem103.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem103.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem103.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem103.Name = "BarButtonItem103"
        Me.BarButtonItem103.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem104
        '
        Me.BarButtonItem104.Caption = "Purchase Invoice"
        Me.BarButtonItem104.Id = 155
        Me.BarButtonItem104.ImageOptions.Image = CType(resources.GetObject("BarButtonItem104.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem104.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem104.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem104.Name = "BarButtonItem104"
        Me.BarButtonItem104.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem105
        '
        Me.BarButtonItem105.Caption = "Ledger"
        Me.BarButtonItem105.Id = 156
        Me.BarButtonItem105.ImageOptions.Image = CType(resources.GetObject("BarButtonItem105.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem105.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem105.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem105.Name = "BarButtonItem105"
        Me.BarButtonItem105.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem106
        '
        Me.BarButtonItem106.Caption = "Receipt/Payment"
        Me.BarButtonItem106.Id = 157
        Me.BarButtonItem106.ImageOptions.Image = My.Resources.Resources.NewSecondaryItem
        Me.BarButtonItem106.Name = "BarButtonItem106"
        '
        'BarButtonItem107
        '
        Me.BarButtonItem107.Caption = "General"
        Me.BarButtonItem107.Id = 158
        Me.BarButtonItem107.ImageOptions.Image = CType(resources.GetObject("BarButtonItem107.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem107.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem107.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem107.Name = "BarButtonItem107"
        Me.BarButtonItem107.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem108
        '
        Me.BarButtonItem108.Caption = "Expensed"
        Me.BarButtonItem108.Id = 159
        Me.BarButtonItem108.ImageOptions.Image = CType(resources.GetObject("BarButtonItem108.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem108.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem108.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem108.Name = "BarButtonItem108"
        Me.BarButtonItem108.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem109
        '
        Me.BarButtonItem109.Caption = "Expense" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Studio"
        Me.BarButtonItem109.Id = 160
        Me.BarButtonItem109.ImageOptions.Image = My.Resources.Resources.vvb
        Me.BarButtonItem109.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Postponed
        Me.BarButtonItem109.Name = "BarButtonItem109"
        Me.BarButtonItem109.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Print"
        Me.BarSubItem2.Id = 161
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem111), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem110)})
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem111
        '
        Me.BarButtonItem111.Caption = "Preview"
        Me.BarButtonItem111.Id = 163
        Me.BarButtonItem111.Name = "BarButtonItem111"
        '
        'BarButtonItem110
        '
        Me.BarButtonItem110.Caption = "Quick Print"
        Me.BarButtonItem110.Id = 162
        Me.BarButtonItem110.Name = "BarButtonItem110"
        '
        'BarButtonItem46
        '
        Me.BarButtonItem46.Caption = "BarButtonItem46"
        Me.BarButtonItem46.Id = 171
        Me.BarButtonItem46.Name = "BarButtonItem46"
        '
        'BarButtonItem112
        '
        Me.BarButtonItem112.Caption = "BarButtonItem112"
        Me.BarButtonItem112.Id = 172
        Me.BarButtonItem112.Name = "BarButtonItem112"
        '
        'BarButtonItem113
        '
        Me.BarButtonItem113.Caption = "BarButtonItem113"
        Me.BarButtonItem113.Id = 174
        Me.BarButtonItem113.Name = "BarButtonItem113"
        '
        'BarButtonItem114
        '
        Me.BarButtonItem114.Caption = "BarButtonItem114"
        Me.BarButtonItem114.Id = 175
        Me.BarButtonItem114.Name = "BarButtonItem114"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Print"
        Me.BarSubItem3.Id = 176
        Me.BarSubItem3.ImageOptions.Image = CType(resources.GetObject("BarSubItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem115)})
        Me.BarSubItem3.Name = "BarSubItem3"
        Me.BarSubItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Quick Print"
        Me.BarButtonItem6.Id = 177
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem115
        '
        Me.BarButtonItem115.Caption = "Show Report"
        Me.BarButtonItem115.Id = 178
        Me.BarButtonItem115.Name = "BarButtonItem115"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Export To Excel"
        Me.BarButtonItem17.Id = 179
        Me.BarButtonItem17.ImageOptions.Image = My.Resources.Resources.export_to_excel_21
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Export To Adobe"
        Me.BarButtonItem18.Id = 180
        Me.BarButtonItem18.ImageOptions.Image = My.Resources.Resources.export_to_pdf
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Others"
        Me.BarSubItem4.Id = 182
        Me.BarSubItem4.ImageOptions.Image = CType(resources.GetObject("BarSubItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem116), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem117)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'BarButtonItem116
        '
        Me.BarButtonItem116.Caption = "To WebPage"
        Me.BarButtonItem116.Id = 183
        Me.BarButtonItem116.Name = "BarButtonItem116"
        '
        'BarButtonItem117
        '
        Me.BarButtonItem117.Caption = "To Image"
        Me.BarButtonItem117.Id = 184
        Me.BarButtonItem117.Name = "BarButtonItem117"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Filter"
        Me.BarSubItem5.Id = 185
        Me.BarSubItem5.ImageOptions.Image = CType(resources.GetObject("BarSubItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem5.Name = "BarSubItem5"
        Me.BarSubItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem45
        '
        Me.BarButtonItem45.Caption = "Clear"
        Me.BarButtonItem45.Id = 186
        Me.BarButtonItem45.ImageOptions.Image = CType(resources.GetObject("BarButtonItem45.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem45.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem45.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem45.Name = "BarButtonItem45"
        Me.BarButtonItem45.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem118
        '
        Me.BarButtonItem118.Caption = "Reapply"
        Me.BarButtonItem118.Id = 187
        Me.BarButtonItem118.ImageOptions.Image = CType(resources.GetObject("BarButtonItem118.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem118.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem118.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem118.Name = "BarButtonItem118"
        Me.BarButtonItem118.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem119
        '
        Me.BarButtonItem119.Caption = "Advanced"
        Me.BarButtonItem119.Id = 188
        Me.BarButtonItem119.ImageOptions.Image = CType(resources.GetObject("BarButtonItem119.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem119.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem119.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem119.Name = "BarButtonItem119"
        Me.BarButtonItem119.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem120
        '
        Me.BarButtonItem120.Caption = "Delete"
        Me.BarButtonItem120.Id = 189
        Me.BarButtonItem120.ImageOptions.Image = CType(resources.GetObject("BarButtonItem120.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem120.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem120.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem120.Name = "BarButtonItem120"
        '
        'BarButtonItem121
        '
        Me.BarButtonItem121.Caption = "BarButtonItem121"
        Me.BarButtonItem121.Id = 191
        Me.BarButtonItem121.Name = "BarButtonItem121"
        '
        'BarButtonItem122
        '
        Me.BarButtonItem122.Caption = "BarButtonItem122"
        Me.BarButtonItem122.Id = 192
        Me.BarButtonItem122.Name = "BarButtonItem122"
        '
        'BarButtonItem123
        '
        Me.BarButtonItem123.Caption = "BarButtonItem123"
        Me.BarButtonItem123.Id = 194
        Me.BarButtonItem123.Name = "BarButtonItem123"
        '
        'BarButtonItem124
        '
        Me.BarButtonItem124.Caption = "BarButtonItem124"
        Me.BarButtonItem124.Id = 195
        Me.BarButtonItem124.Name = "BarButtonItem124"
        '
        'BarButtonItem125
        '
        Me.BarButtonItem125.Caption = "BarButtonItem125"
        Me.BarButtonItem125.Id = 196
        Me.BarButtonItem125.Name = "BarButtonItem125"
        '
        'BarButtonItem127
        '
        Me.BarButtonItem127.Caption = "BarButtonItem127"
        Me.BarButtonItem127.Id = 203
        Me.BarButtonItem127.Name = "BarButtonItem127"
        '
        'BarButtonItem128
        '
        Me.BarButtonItem128.Caption = "BarButtonItem128"
        Me.BarButtonItem128.Id = 204
        Me.BarButtonItem128.Name = "BarButtonItem128"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Date"
        Me.BarHeaderItem1.Id = 206
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItem126
        '
        Me.BarButtonItem126.Caption = "BarButtonItem126"
        Me.BarButtonItem126.Id = 207
        Me.BarButtonItem126.Name = "BarButtonItem126"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "BarSubItem7"
        Me.BarSubItem7.Id = 208
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem129)})
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'BarButtonItem129
        '
        Me.BarButtonItem129.Caption = "BarButtonItem129"
        Me.BarButtonItem129.Id = 209
        Me.BarButtonItem129.Name = "BarButtonItem129"
        '
        'BarButtonItem130
        '
        Me.BarButtonItem130.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItem130.Caption = "NewOne"
        Me.BarButtonItem130.Id = 210
        Me.BarButtonItem130.ImageOptions.Image = My.Resources.Resources.GrantUserPermissions
        Me.BarButtonItem130.Name = "BarButtonItem130"
        Me.BarButtonItem130.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Create With"
        Me.BarHeaderItem2.Id = 211
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItem131
        '
        Me.BarButtonItem131.Caption = "Individual (B2C)"
        Me.BarButtonItem131.Id = 212
        Me.BarButtonItem131.ImageOptions.Image = CType(resources.GetObject("BarButtonItem131.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem131.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem131.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem131.Name = "BarButtonItem131"
        '
        'BarButtonItem132
        '
        Me.BarButtonItem132.Caption = "Business (B2B)"
        Me.BarButtonItem132.Id = 213
        Me.BarButtonItem132.ImageOptions.Image = CType(resources.GetObject("BarButtonItem132.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem132.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem132.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem132.Name = "BarButtonItem132"
        '
        'BarListItem1
        '
        Me.BarListItem1.Caption = "BarListItem1"
        Me.BarListItem1.Id = 215
        Me.BarListItem1.Name = "BarListItem1"
        Me.BarListItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarListItem2
        '
        Me.BarListItem2.Caption = "BarListItem2"
        Me.BarListItem2.Id = 216
        Me.BarListItem2.Name = "BarListItem2"
        '
        'BarButtonItem133
        '
        Me.BarButtonItem133.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItem133.Caption = "Sale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        Me.BarButtonItem133.Id = 217
        Me.BarButtonItem133.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem133.ImageOptions.Image = CType(resources.GetObject("BarButtonItem133.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem133.Name = "BarButtonItem133"
        Me.BarButtonItem133.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "HSN Code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "List"
        Me.BarButtonItem3.Id = 218
        Me.BarButtonItem3.ImageOptions.Image = My.Resources.Resources.PublishToWeb1
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem134
        '
        Me.BarButtonItem134.Caption = "BarButtonItem134"
        Me.BarButtonItem134.Id = 219
        Me.BarButtonItem134.ImageOptions.Image = My.Resources.Resources.Alerts1
        Me.BarButtonItem134.Name = "BarButtonItem134"
        '
        'BarButtonItem135
        '
        Me.BarButtonItem135.Caption = "BarButtonItem135"
        Me.BarButtonItem135.Id = 224
        Me.BarButtonItem135.Name = "BarButtonItem135"
        '
        'BarButtonItem136
        '
        Me.BarButtonItem136.Caption = "BarButtonItem136"
        Me.BarButtonItem136.Id = 225
        Me.BarButtonItem136.Name = "BarButtonItem136"
        '
        'BarButtonItem137
        '
        Me.BarButtonItem137.Caption = "BarButtonItem137"
        Me.BarButtonItem137.Id = 226
        Me.BarButtonItem137.Name = "BarButtonItem137"
        '
        'BarListItem3
        '
        Me.BarListItem3.Caption = "BarListItem3"
        Me.BarListItem3.Id = 227
        Me.BarListItem3.Name = "BarListItem3"
        '
        'BarButtonItem139
        '
        Me.BarButtonItem139.Caption = "BarButtonItem139"
        Me.BarButtonItem139.Id = 229
        Me.BarButtonItem139.Name = "BarButtonItem139"
        '
        'BarButtonItem140
        '
        Me.BarButtonItem140.Caption = "Remember" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Task"
        Me.BarButtonItem140.Id = 230
        Me.BarButtonItem140.ImageOptions.Image = CType(resources.GetObject("BarButtonItem140.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem140.Name = "BarButtonItem140"
        Me.BarButtonItem140.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem141
        '
        Me.BarButtonItem141.Caption = "Today"
        Me.BarButtonItem141.Id = 231
        Me.BarButtonItem141.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem141.Name = "BarButtonItem141"
        Me.BarButtonItem141.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem142
        '
        Me.BarButtonItem142.Caption = "Tomorrow"
        Me.BarButtonItem142.Id = 232
        Me.BarButtonItem142.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem142.Name = "BarButtonItem142"
        Me.BarButtonItem142.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem143
        '
        Me.BarButtonItem143.Caption = "Next Week"
        Me.BarButtonItem143.Id = 233
        Me.BarButtonItem143.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem143.Name = "BarButtonItem143"
        Me.BarButtonItem143.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RibbonGalleryBarItem2
        '
        Me.RibbonGalleryBarItem2.Caption = "RibbonGalleryBarItem2"
        Me.RibbonGalleryBarItem2.Id = 236
        Me.RibbonGalleryBarItem2.Name = "RibbonGalleryBarItem2"
        '
        'BarButtonItem145
        '
        Me.BarButtonItem145.Caption = "Sale Invoice"
        Me.BarButtonItem145.Id = 238
        Me.BarButtonItem145.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem145.Name = "BarButtonItem145"
        Me.BarButtonItem145.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "BarButtonGroup1"
        Me.BarButtonGroup1.Id = 239
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Caption = "BarButtonGroup2"
        Me.BarButtonGroup2.Id = 244
        Me.BarButtonGroup2.ItemLinks.Add(Me.BarButtonItem146)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'BarButtonItem146
        '
        Me.BarButtonItem146.Caption = "BarButtonItem146"
        Me.BarButtonItem146.Id = 245
        Me.BarButtonItem146.Name = "BarButtonItem146"
        '
        'BarButtonItem152
        '
        Me.BarButtonItem152.Caption = "More" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Template"
        Me.BarButtonItem152.Id = 254
        Me.BarButtonItem152.ImageOptions.Image = My.Resources.Resources.DesignTasks
        Me.BarButtonItem152.Name = "BarButtonItem152"
        Me.BarButtonItem152.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Receipt"
        Me.BarSubItem1.Id = 266
        Me.BarSubItem1.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem149), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem153), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem154, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem149
        '
        Me.BarButtonItem149.Caption = "Design SMS Template"
        Me.BarButtonItem149.Id = 277
        Me.BarButtonItem149.Name = "BarButtonItem149"
        '
        'BarButtonItem153
        '
        Me.BarButtonItem153.Caption = "Design Email Template"
        Me.BarButtonItem153.Id = 278
        Me.BarButtonItem153.Name = "BarButtonItem153"
        '
        'BarButtonItem154
        '
        Me.BarButtonItem154.Caption = "Design Report"
        Me.BarButtonItem154.Id = 279
        Me.BarButtonItem154.ImageOptions.Image = CType(resources.GetObject("BarButtonItem154.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem154.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem154.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem154.Name = "BarButtonItem154"
        '
        'BarButtonItem155
        '
        Me.BarButtonItem155.Caption = "Design SMS Template"
        Me.BarButtonItem155.Id = 274
        Me.BarButtonItem155.Name = "BarButtonItem155"
        '
        'BarButtonItem156
        '
        Me.BarButtonItem156.Caption = "Design Email Template"
        Me.BarButtonItem156.Id = 275
        Me.BarButtonItem156.Name = "BarButtonItem156"
        '
        'BarButtonItem157
        '
        Me.BarButtonItem157.Caption = "Design Report"
        Me.BarButtonItem157.Id = 276
        Me.BarButtonItem157.ImageOptions.Image = CType(resources.GetObject("BarButtonItem157.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem157.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem157.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem157.Name = "BarButtonItem157"
        '
        'BarSubItem18
        '
        Me.BarSubItem18.Caption = "Business Balance"
        Me.BarSubItem18.Id = 282
        Me.BarSubItem18.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem18.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem147), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem158), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem159, True)})
        Me.BarSubItem18.Name = "BarSubItem18"
        Me.BarSubItem18.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem147
        '
        Me.BarButtonItem147.Caption = "Design SMS Template"
        Me.BarButtonItem147.Id = 283
        Me.BarButtonItem147.Name = "BarButtonItem147"
        '
        'BarButtonItem158
        '
        Me.BarButtonItem158.Caption = "Design Email Template"
        Me.BarButtonItem158.Id = 284
        Me.BarButtonItem158.Name = "BarButtonItem158"
        '
        'BarButtonItem159
        '
        Me.BarButtonItem159.Caption = "Design Report"
        Me.BarButtonItem159.Id = 285
        Me.BarButtonItem159.ImageOptions.Image = CType(resources.GetObject("BarButtonItem159.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem159.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem159.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem159.Name = "BarButtonItem159"
        '
        'BarSubItem19
        '
        Me.BarSubItem19.Caption = "Expenses"
        Me.BarSubItem19.Id = 287
        Me.BarSubItem19.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem19.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem160), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem161), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem162, True)})
        Me.BarSubItem19.Name = "BarSubItem19"
        Me.BarSubItem19.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem160
        '
        Me.BarButtonItem160.Caption = "Design SMS Template"
        Me.BarButtonItem160.Id = 289
        Me.BarButtonItem160.Name = "BarButtonItem160"
        '
        'BarButtonItem161
        '
        Me.BarButtonItem161.Caption = "Design Email Template"
        Me.BarButtonItem161.Id = 290
        Me.BarButtonItem161.Name = "BarButtonItem161"
        '
        'BarButtonItem162
        '
        Me.BarButtonItem162.Caption = "Design Report"
        Me.BarButtonItem162.Id = 291
        Me.BarButtonItem162.ImageOptions.Image = CType(resources.GetObject("BarButtonItem162.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem162.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem162.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem162.Name = "BarButtonItem162"
        '
        'BarSubItem20
        '
        Me.BarSubItem20.Caption = "Sale Invoice"
        Me.BarSubItem20.Id = 292
        Me.BarSubItem20.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem20.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem148), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem163), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem164, True)})
        Me.BarSubItem20.Name = "BarSubItem20"
        Me.BarSubItem20.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem148
        '
        Me.BarButtonItem148.Caption = "Design SMS Template"
        Me.BarButtonItem148.Id = 293
        Me.BarButtonItem148.Name = "BarButtonItem148"
        '
        'BarButtonItem163
        '
        Me.BarButtonItem163.Caption = "Design Email Template"
        Me.BarButtonItem163.Id = 294
        Me.BarButtonItem163.Name = "BarButtonItem163"
        '
        'BarButtonItem164
        '
        Me.BarButtonItem164.Caption = "Design Report"
        Me.BarButtonItem164.Id = 295
        Me.BarButtonItem164.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem164.ImageOptions.Image = CType(resources.GetObject("BarButtonItem164.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem164.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem164.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem164.Name = "BarButtonItem164"
        '
        'BarButtonItem144
        '
        Me.BarButtonItem144.Caption = "Need Backup?"
        Me.BarButtonItem144.Id = 298
        Me.BarButtonItem144.ImageOptions.Image = My.Resources.Resources.BackupSite
        Me.BarButtonItem144.Name = "BarButtonItem144"
        '
        'BarButtonItem150
        '
        Me.BarButtonItem150.Caption = "Magic Search"
        Me.BarButtonItem150.Id = 299
        Me.BarButtonItem150.ImageOptions.Image = CType(resources.GetObject("BarButtonItem150.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem150.Name = "BarButtonItem150"
        '
        'BarButtonItem151
        '
        Me.BarButtonItem151.Caption = "Contact Us?"
        Me.BarButtonItem151.Id = 300
        Me.BarButtonItem151.ImageOptions.Image = My.Resources.Resources.Call_32px
        Me.BarButtonItem151.Name = "BarButtonItem151"
        '
        'BarButtonItem165
        '
        Me.BarButtonItem165.Caption = "Send Bugs?"
        Me.BarButtonItem165.Id = 301
        Me.BarButtonItem165.ImageOptions.Image = CType(resources.GetObject("BarButtonItem165.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem165.Name = "BarButtonItem165"
        '
        'BarButtonItem166
        '
        Me.BarButtonItem166.Caption = "Manual Help"
        Me.BarButtonItem166.Id = 302
        Me.BarButtonItem166.ImageOptions.Image = CType(resources.GetObject("BarButtonItem166.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem166.Name = "BarButtonItem166"
        '
        'BarButtonItem167
        '
        Me.BarButtonItem167.Caption = "New Business"
        Me.BarButtonItem167.Id = 303
        Me.BarButtonItem167.ImageOptions.Image = CType(resources.GetObject("BarButtonItem167.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem167.Name = "BarButtonItem167"
        '
        'BarButtonItem168
        '
        Me.BarButtonItem168.Caption = "New Receipt"
        Me.BarButtonItem168.Id = 304
        Me.BarButtonItem168.ImageOptions.Image = My.Resources.Resources.QuickSearchToCcMe
        Me.BarButtonItem168.Name = "BarButtonItem168"
        '
        'BarButtonItem169
        '
        Me.BarButtonItem169.Caption = "New Item"
        Me.BarButtonItem169.Id = 305
        Me.BarButtonItem169.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem169.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem169.Name = "BarButtonItem169"
        '
        'BarButtonItem170
        '
        Me.BarButtonItem170.Caption = "New Expense"
        Me.BarButtonItem170.Id = 306
        Me.BarButtonItem170.ImageOptions.Image = My.Resources.Resources.QuickSearchToCcMe
        Me.BarButtonItem170.Name = "BarButtonItem170"
        Me.BarButtonItem170.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem171
        '
        Me.BarButtonItem171.Caption = "Contact Us"
        Me.BarButtonItem171.Id = 307
        Me.BarButtonItem171.ImageOptions.Image = My.Resources.Resources.Call_32px
        Me.BarButtonItem171.Name = "BarButtonItem171"
        '
        'BarSubItem16
        '
        Me.BarSubItem16.Caption = "New Expense"
        Me.BarSubItem16.Id = 308
        Me.BarSubItem16.ImageOptions.Image = My.Resources.Resources.SubConvert
        Me.BarSubItem16.ImageOptions.LargeImage = My.Resources.Resources.SubConvert
        Me.BarSubItem16.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem172), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem173)})
        Me.BarSubItem16.Name = "BarSubItem16"
        Me.BarSubItem16.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem172
        '
        Me.BarButtonItem172.Caption = "Purchase Expense"
        Me.BarButtonItem172.Id = 309
        Me.BarButtonItem172.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem172.Name = "BarButtonItem172"
        Me.BarButtonItem172.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem173
        '
        Me.BarButtonItem173.Caption = "Local Expense"
        Me.BarButtonItem173.Id = 310
        Me.BarButtonItem173.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem173.Name = "BarButtonItem173"
        Me.BarButtonItem173.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarSubItem21
        '
        Me.BarSubItem21.Caption = "Other"
        Me.BarSubItem21.Enabled = False
        Me.BarSubItem21.Id = 311
        Me.BarSubItem21.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarSubItem21.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem138)})
        Me.BarSubItem21.Name = "BarSubItem21"
        Me.BarSubItem21.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem138
        '
        Me.BarButtonItem138.Caption = "Design Report"
        Me.BarButtonItem138.Id = 312
        Me.BarButtonItem138.ImageOptions.Image = CType(resources.GetObject("BarButtonItem138.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem138.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem138.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem138.Name = "BarButtonItem138"
        '
        'BarButtonItem174
        '
        Me.BarButtonItem174.Caption = "Product Group"
        Me.BarButtonItem174.Id = 313
        Me.BarButtonItem174.Name = "BarButtonItem174"
        '
        'BarButtonItem175
        '
        Me.BarButtonItem175.Caption = "POS Receipt"
        Me.BarButtonItem175.Id = 314
        Me.BarButtonItem175.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[False]
        Me.BarButtonItem175.Name = "BarButtonItem175"
        Me.BarButtonItem175.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem176
        '
        Me.BarButtonItem176.Caption = "Goto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "POS"
        Me.BarButtonItem176.Id = 315
        Me.BarButtonItem176.ImageOptions.Image = My.Resources.Resources.SaveShortcutToDesktop
        Me.BarButtonItem176.Name = "BarButtonItem176"
        Me.BarButtonItem176.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem5.Text = "Jump to POS"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "If you want to work in POS Management screen."
        SuperToolTip9.Items.Add(ToolTipTitleItem5)
        SuperToolTip9.Items.Add(ToolTipItem10)
        Me.BarButtonItem176.SuperTip = SuperToolTip9
        '
        'BarButtonItem177
        '
        Me.BarButtonItem177.Caption = "BarButtonItem177"
        Me.BarButtonItem177.Id = 316
        Me.BarButtonItem177.ImageOptions.Image = My.Resources.Resources.SaveShortcutToDesktop
        Me.BarButtonItem177.Name = "BarButtonItem177"
        Me.BarButtonItem177.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'homepage
        '
        Me.homepage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup2, Me.RibbonPageGroup6, Me.RibbonPageGroup5, Me.RibbonPageGroup3, Me.RibbonPageGroup15})
        Me.homepage.Name = "homepage"
        Me.homepage.Text = "Home"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem38)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Company"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem130)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Text = "Business"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem133)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Invoice"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem109)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Payroll"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem176)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Point Of Sale"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem152)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItem20)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItem18)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItem1)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItem19)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem175)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItem21)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Workshop"
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.AllowTextClipping = False
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem39)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        Me.RibbonPageGroup15.Text = "Receipt"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup21, Me.RibbonPageGroup11, Me.RibbonPageGroup12, Me.RibbonPageGroup36, Me.RibbonPageGroup34})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Manage"
        '
        'RibbonPageGroup21
        '
        Me.RibbonPageGroup21.AllowTextClipping = False
        Me.RibbonPageGroup21.ItemLinks.Add(Me.BarButtonItem54)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.ShowCaptionButton = False
        Me.RibbonPageGroup21.Text = "Return"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem60)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem53, True)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem61)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        Me.RibbonPageGroup11.Text = "Balance"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.Enabled = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem140)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem141)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem142)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem143)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        Me.RibbonPageGroup12.Text = "Task"
        '
        'RibbonPageGroup36
        '
        Me.RibbonPageGroup36.AllowTextClipping = False
        Me.RibbonPageGroup36.ItemLinks.Add(Me.BarButtonItem101)
        Me.RibbonPageGroup36.Name = "RibbonPageGroup36"
        Me.RibbonPageGroup36.ShowCaptionButton = False
        Me.RibbonPageGroup36.Text = "Inventory"
        '
        'RibbonPageGroup34
        '
        Me.RibbonPageGroup34.AllowTextClipping = False
        Me.RibbonPageGroup34.ItemLinks.Add(Me.BarButtonItem100)
        Me.RibbonPageGroup34.ItemLinks.Add(Me.BarButtonItem99)
        Me.RibbonPageGroup34.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup34.ItemLinks.Add(Me.BarButtonItem174)
        Me.RibbonPageGroup34.Name = "RibbonPageGroup34"
        Me.RibbonPageGroup34.ShowCaptionButton = False
        Me.RibbonPageGroup34.Text = "Items"
        '
        'RepositoryItemSearchControl1
        '
        Me.RepositoryItemSearchControl1.AutoHeight = False
        Me.RepositoryItemSearchControl1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl1.Name = "RepositoryItemSearchControl1"
        Me.RepositoryItemSearchControl1.NullValuePrompt = "Do Discussion"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RepositoryItemPictureEdit1.Appearance.Image = My.Resources.Resources._3__1_
        Me.RepositoryItemPictureEdit1.Appearance.Options.UseBackColor = True
        Me.RepositoryItemPictureEdit1.Appearance.Options.UseImage = True
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.PictureAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.RepositoryItemPictureEdit1.ZoomAccelerationFactor = 1.0R
        '
        'RepositoryItemSearchControl2
        '
        Me.RepositoryItemSearchControl2.AutoHeight = False
        Me.RepositoryItemSearchControl2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.RepositoryItemSearchControl2.Name = "RepositoryItemSearchControl2"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoWidth = True
        Me.RepositoryItemCheckEdit3.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarEditItem3)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.RightStatus)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarEditItem4)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 444)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1376, 23)
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolTipController1.Appearance.Options.UseFont = True
        Me.ToolTipController1.Appearance.Options.UseForeColor = True
        Me.ToolTipController1.AppearanceTitle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolTipController1.AppearanceTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.ToolTipController1.AppearanceTitle.Options.UseFont = True
        Me.ToolTipController1.AppearanceTitle.Options.UseForeColor = True
        Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToolTipController1.ShowShadow = False
        Me.ToolTipController1.ToolTipStyle = CType(1, DevExpress.Utils.ToolTipStyle)
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013 Light Gray"
        '
        'TransitionManager1
        '
        Me.TransitionManager1.FrameInterval = 3500
        Transition1.BarWaitingIndicatorProperties.AllowBackground = False
        Transition1.BarWaitingIndicatorProperties.Caption = ""
        Transition1.BarWaitingIndicatorProperties.Description = ""
        Transition1.BarWaitingIndicatorProperties.FrameCount = 25000
        Transition1.BarWaitingIndicatorProperties.FrameInterval = 600
        Transition1.BarWaitingIndicatorProperties.Length = 150
        Transition1.BarWaitingIndicatorProperties.MotionType = CType(1, DevExpress.Utils.Animation.MotionType)
        Transition1.BarWaitingIndicatorProperties.ShowCaption = False
        Transition1.BarWaitingIndicatorProperties.ShowDescription = False
        Transition1.Control = Me.PanelControl1
        Transition1.EasingMode = DevExpress.Data.Utils.EasingMode.EaseInOut
        Transition1.LineWaitingIndicatorProperties.AnimationElementCount = 5
        Transition1.LineWaitingIndicatorProperties.Caption = ""
        Transition1.LineWaitingIndicatorProperties.Description = ""
        Transition1.RingWaitingIndicatorProperties.AnimationElementCount = 5
        Transition1.RingWaitingIndicatorProperties.Caption = ""
        Transition1.RingWaitingIndicatorProperties.Description = ""
        Transition1.TransitionType = SlideFadeTransition1
        Transition1.WaitingAnimatorType = DevExpress.Utils.Animation.WaitingAnimatorType.Bar
        Transition1.WaitingIndicatorProperties.Caption = ""
        Transition1.WaitingIndicatorProperties.Description = ""
        Transition2.BarWaitingIndicatorProperties.Caption = ""
        Transition2.BarWaitingIndicatorProperties.Description = ""
        Transition2.Control = Me
        Transition2.LineWaitingIndicatorProperties.AnimationElementCount = 5
        Transition2.LineWaitingIndicatorProperties.Caption = ""
        Transition2.LineWaitingIndicatorProperties.Description = ""
        Transition2.RingWaitingIndicatorProperties.AnimationElementCount = 5
        Transition2.RingWaitingIndicatorProperties.Caption = ""
        Transition2.RingWaitingIndicatorProperties.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Transition2.RingWaitingIndicatorProperties.Description = ""
        Transition2.RingWaitingIndicatorProperties.ShowCaption = False
        Transition2.RingWaitingIndicatorProperties.ShowDescription = False
        Transition2.ShowWaitingIndicator = DevExpress.Utils.DefaultBoolean.[True]
        Transition2.TransitionType = FadeTransition1
        Transition2.WaitingAnimatorType = DevExpress.Utils.Animation.WaitingAnimatorType.Ring
        Transition2.WaitingIndicatorProperties.Caption = ""
        Transition2.WaitingIndicatorProperties.Description = ""
        Me.TransitionManager1.Transitions.Add(Transition1)
        Me.TransitionManager1.Transitions.Add(Transition2)
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.SimpleButton3)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 147)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(0, 3, 15, 5)
        Me.PanelControl2.Size = New System.Drawing.Size(1376, 27)
        Me.PanelControl2.TabIndex = 12
        '
        'SimpleButton3
        '
        Me.SimpleButton3.AllowFocus = False
        Me.SimpleButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.SimpleButton3.Dock = System.Windows.Forms.DockStyle.Left
        Me.SimpleButton3.Location = New System.Drawing.Point(574, 3)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(68, 19)
        Me.SimpleButton3.TabIndex = 1
        Me.SimpleButton3.Text = "Activate"
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.LabelControl2.Appearance.Image = My.Resources.Resources.AdpPrimaryKey2
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseImage = True
        Me.LabelControl2.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.Location = New System.Drawing.Point(0, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LabelControl2.Size = New System.Drawing.Size(574, 20)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = " <B>Product Activation:</b>   This product will expired On Wednesday 26 Octomber, " & _
    "16. Please activate it soon.   "
        '
        'SharedImageCollection1
        '
        Me.SharedImageCollection1.ImageSource.ImageStream = CType(resources.GetObject("SharedImageCollection1.ImageSource.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(0, "NewGrooveContact.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(1, "QuickSearchToRecipient.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(2, "LevelSelection.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(3, "GroupWorkflowTaskSummaryNew.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(4, "ListSetting.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(5, "GroupInkTools.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(6, "MailSelectNames.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(7, "fff")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(8, "AdvancedFilterDialog.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(9, "ss")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(10, "GroupItems.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(11, "FilterClear.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(12, "add_32x32.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(13, "feature_16x16.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(14, "OmsNewTextMessage.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(15, "DeleteItem.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(16, "FileInternetFax.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(17, "FileInternetFax.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(18, "SortRemoveAllSorts.png")
        Me.SharedImageCollection1.ImageSource.Images.SetKeyName(19, "SubConvert.png")
        Me.SharedImageCollection1.ParentControl = Me
        '
        'AdornerUIManager1
        '
        Me.AdornerUIManager1.Elements.Add(Me.Badge1)
        Me.AdornerUIManager1.Owner = Me
        '
        'Badge1
        '
        Me.Badge1.Appearance.BackColor = System.Drawing.Color.Salmon
        Me.Badge1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Badge1.Appearance.Options.UseBackColor = True
        Me.Badge1.Appearance.Options.UseFont = True
        Me.Badge1.Properties.Location = System.Drawing.ContentAlignment.TopLeft
        Me.Badge1.Properties.TrimByParent = DevExpress.Utils.DefaultBoolean.[False]
        Me.Badge1.TargetElement = Me.BarButtonItem134
        Me.Badge1.Visible = False
        '
        'RadialMenu1
        '
        Me.RadialMenu1.AutoExpand = True
        Me.RadialMenu1.Glyph = My.Resources.Resources.bbi
        Me.RadialMenu1.ItemAutoSize = DevExpress.XtraBars.Ribbon.RadialMenuItemAutoSize.None
        Me.RadialMenu1.ItemLinks.Add(Me.BarButtonItem167)
        Me.RadialMenu1.ItemLinks.Add(Me.BarButtonItem168)
        Me.RadialMenu1.ItemLinks.Add(Me.BarSubItem16)
        Me.RadialMenu1.ItemLinks.Add(Me.BarButtonItem169)
        Me.RadialMenu1.ItemLinks.Add(Me.BarButtonItem171)
        Me.RadialMenu1.MenuRadius = 180
        Me.RadialMenu1.Name = "RadialMenu1"
        Me.RadialMenu1.Ribbon = Me.RibbonControl1
        '
        'Startup
        '
        Me.ClientSize = New System.Drawing.Size(1376, 467)
        Me.Controls.Add(Me.FlyoutPanel3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Startup"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Jasmine Studio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.FlyoutPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel2.ResumeLayout(False)
        CType(Me.FlyoutPanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl2.ResumeLayout(False)
        Me.FlyoutPanelControl2.PerformLayout()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel1.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel3.ResumeLayout(False)
        CType(Me.FlyoutPanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl3.ResumeLayout(False)
        Me.FlyoutPanelControl3.PerformLayout()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.SharedImageCollection1.ImageSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SharedImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdornerUIManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
