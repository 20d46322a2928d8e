<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtile
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame2 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement43 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame3 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement44 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement45 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame4 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement46 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmtile))
        Dim TileItemElement47 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame6 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement48 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame7 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement49 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame8 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement50 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement51 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame9 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement52 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame10 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement53 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement54 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame11 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement55 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame12 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement56 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement57 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame13 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement58 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame14 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement59 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement60 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame15 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement61 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame16 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement62 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem6 = New DevExpress.XtraEditors.TileItem()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileControl1
        '
        Me.TileControl1.AllowItemHover = True
        Me.TileControl1.AppearanceGroupHighlighting.HoveredMaskColor = System.Drawing.Color.Empty
        Me.TileControl1.AppearanceGroupHighlighting.MaskColor = System.Drawing.Color.Empty
        Me.TileControl1.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileControl1.AppearanceItem.Normal.Options.UseFont = True
        Me.TileControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileControl1.DragSize = New System.Drawing.Size(0, 0)
        Me.TileControl1.Groups.Add(Me.TileGroup1)
        Me.TileControl1.Groups.Add(Me.TileGroup3)
        Me.TileControl1.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TileControl1.IndentBetweenGroups = 15
        Me.TileControl1.ItemContentAnimation = DevExpress.XtraEditors.TileItemContentAnimationType.SegmentedFade
        Me.TileControl1.Location = New System.Drawing.Point(-14, 61)
        Me.TileControl1.MaxId = 9
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.RowCount = 2
        Me.TileControl1.Size = New System.Drawing.Size(428, 284)
        Me.TileControl1.TabIndex = 0
        Me.TileControl1.Text = "TileControl1"
        Me.TileControl1.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Near
        '
        'TileGroup1
        '
        Me.TileGroup1.Items.Add(Me.TileItem1)
        Me.TileGroup1.Items.Add(Me.TileItem2)
        Me.TileGroup1.Name = "TileGroup1"
        Me.TileGroup1.Tag = "fghfg"
        Me.TileGroup1.Text = "TileGroup1"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.BackgroundImage = My.Resources.Resources._1
        Me.TileItem1.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement1.Image = My.Resources.Resources.News_40px
        TileItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement1.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
        TileItemElement1.Text = "News"
        Me.TileItem1.Elements.Add(TileItemElement1)
        TileItemFrame2.BackgroundImage = My.Resources.Resources._1
        TileItemElement43.Image = My.Resources.Resources.News_40px
        TileItemElement43.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement43.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
        TileItemElement43.Text = "News"
        TileItemFrame2.Elements.Add(TileItemElement43)
        TileItemFrame2.Image = My.Resources.Resources.News_40px
        TileItemFrame2.Interval = 7000
        TileItemFrame3.Appearance.BackColor = System.Drawing.Color.Teal
        TileItemFrame3.Appearance.BorderColor = System.Drawing.Color.Teal
        TileItemFrame3.Appearance.Options.UseBackColor = True
        TileItemFrame3.Appearance.Options.UseBorderColor = True
        TileItemElement44.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement44.Appearance.Normal.Options.UseFont = True
        TileItemElement44.Text = "Introducing something new for you"
        TileItemElement45.Text = "Update new version"
        TileItemElement45.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemFrame3.Elements.Add(TileItemElement44)
        TileItemFrame3.Elements.Add(TileItemElement45)
        TileItemFrame3.Interval = 7000
        TileItemFrame4.Appearance.BackColor = System.Drawing.Color.Teal
        TileItemFrame4.Appearance.BorderColor = System.Drawing.Color.DarkSlateGray
        TileItemFrame4.Appearance.Options.UseBackColor = True
        TileItemFrame4.Appearance.Options.UseBorderColor = True
        TileItemElement46.Image = My.Resources.Resources.Thumbs_Up_35px
        TileItemElement46.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileItemElement46.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement46.Text = "Whats you think about our product?"
        TileItemFrame4.Elements.Add(TileItemElement46)
        TileItemFrame4.Image = My.Resources.Resources.Thumbs_Up_35px
        TileItemFrame4.Interval = 7000
        Me.TileItem1.Frames.Add(TileItemFrame2)
        Me.TileItem1.Frames.Add(TileItemFrame3)
        Me.TileItem1.Frames.Add(TileItemFrame4)
        Me.TileItem1.Id = 0
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem1.Name = "TileItem1"
        '
        'TileGroup3
        '
        Me.TileGroup3.Items.Add(Me.TileItem4)
        Me.TileGroup3.Items.Add(Me.TileItem3)
        Me.TileGroup3.Items.Add(Me.TileItem5)
        Me.TileGroup3.Items.Add(Me.TileItem6)
        Me.TileGroup3.Name = "TileGroup3"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(-1, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(101, 32)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Start Here"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(-1, 33)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(194, 20)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "It's a nothing just a message!!"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(435, 33)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(190, 20)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Don't worry we'll add it soon"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(435, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(236, 32)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Access from anywhere?"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(629, 33)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(66, 20)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "Notify me"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureEdit4)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl6)
        Me.XtraScrollableControl1.Controls.Add(Me.PictureEdit3)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.TileControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl4)
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(33, 114)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(764, 362)
        Me.XtraScrollableControl1.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.5!)
        Me.LabelControl6.Appearance.Image = CType(resources.GetObject("LabelControl6.Appearance.Image"), System.Drawing.Image)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseImage = True
        Me.LabelControl6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.LabelControl6.Location = New System.Drawing.Point(677, 309)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(88, 36)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Connect"
        '
        'PictureEdit3
        '
        Me.PictureEdit3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit3.Location = New System.Drawing.Point(451, 71)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.AllowFocused = False
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit3.Properties.ShowMenu = False
        Me.PictureEdit3.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit3.Size = New System.Drawing.Size(328, 227)
        Me.PictureEdit3.TabIndex = 7
        '
        'PictureEdit4
        '
        Me.PictureEdit4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PictureEdit4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit4.EditValue = My.Resources.Resources.tp
        Me.PictureEdit4.Location = New System.Drawing.Point(725, 131)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.AllowFocused = False
        Me.PictureEdit4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit4.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit4.Properties.ShowMenu = False
        Me.PictureEdit4.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit4.Size = New System.Drawing.Size(114, 111)
        Me.PictureEdit4.TabIndex = 9
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.BackgroundImage = My.Resources.Resources._2
        Me.TileItem2.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement47.Image = My.Resources.Resources.News_40px
        TileItemElement47.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement47.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
        TileItemElement47.Text = "News"
        Me.TileItem2.Elements.Add(TileItemElement47)
        TileItemFrame6.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.Fade
        TileItemFrame6.Appearance.BackColor = System.Drawing.Color.OrangeRed
        TileItemFrame6.Appearance.Options.UseBackColor = True
        TileItemFrame6.BackgroundImage = My.Resources.Resources._2
        TileItemElement48.Image = My.Resources.Resources.News_40px
        TileItemElement48.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement48.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
        TileItemElement48.Text = "News"
        TileItemFrame6.Elements.Add(TileItemElement48)
        TileItemFrame6.Image = My.Resources.Resources.News_40px
        TileItemFrame7.Appearance.BackColor = System.Drawing.Color.OrangeRed
        TileItemFrame7.Appearance.BorderColor = System.Drawing.Color.OrangeRed
        TileItemFrame7.Appearance.Options.UseBackColor = True
        TileItemFrame7.Appearance.Options.UseBorderColor = True
        TileItemElement49.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 15.25!)
        TileItemElement49.Appearance.Normal.Options.UseFont = True
        TileItemElement49.Text = "New Instant help redial menu implimented"
        TileItemFrame7.Elements.Add(TileItemElement49)
        TileItemFrame8.Appearance.BackColor = System.Drawing.Color.DarkOrange
        TileItemFrame8.Appearance.BorderColor = System.Drawing.Color.DarkOrange
        TileItemFrame8.Appearance.Options.UseBackColor = True
        TileItemFrame8.Appearance.Options.UseBorderColor = True
        TileItemElement50.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI Light", 13.0!)
        TileItemElement50.Appearance.Normal.Options.UseFont = True
        TileItemElement50.Image = My.Resources.Resources.First_Quarter_35px
        TileItemElement50.Text = "Comming soon with night mode theme for safe eye"
        TileItemFrame8.Elements.Add(TileItemElement50)
        TileItemFrame8.Image = My.Resources.Resources.First_Quarter_35px
        Me.TileItem2.Frames.Add(TileItemFrame6)
        Me.TileItem2.Frames.Add(TileItemFrame7)
        Me.TileItem2.Frames.Add(TileItemFrame8)
        Me.TileItem2.Id = 1
        Me.TileItem2.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem2.Name = "TileItem2"
        '
        'TileItem4
        '
        Me.TileItem4.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.True
        Me.TileItem4.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement51.Image = My.Resources.Resources.Settings_35px
        TileItemElement51.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement51.Text = ""
        Me.TileItem4.Elements.Add(TileItemElement51)
        TileItemFrame9.BackgroundImage = My.Resources.Resources._3
        TileItemElement52.Image = My.Resources.Resources.Settings_35px
        TileItemElement52.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement52.Text = ""
        TileItemFrame9.Elements.Add(TileItemElement52)
        TileItemFrame9.Image = My.Resources.Resources.Settings_35px
        TileItemFrame10.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.RandomSegmentedFade
        TileItemFrame10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(111, Byte), Integer))
        TileItemFrame10.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(111, Byte), Integer))
        TileItemFrame10.Appearance.Options.UseBackColor = True
        TileItemFrame10.Appearance.Options.UseBorderColor = True
        TileItemElement53.Image = My.Resources.Resources.Settings_35px
        TileItemElement53.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement53.Text = ""
        TileItemFrame10.Elements.Add(TileItemElement53)
        TileItemFrame10.Image = My.Resources.Resources.Settings_35px
        Me.TileItem4.Frames.Add(TileItemFrame9)
        Me.TileItem4.Frames.Add(TileItemFrame10)
        Me.TileItem4.Id = 5
        Me.TileItem4.ItemSize = DevExpress.XtraEditors.TileItemSize.Small
        Me.TileItem4.Name = "TileItem4"
        '
        'TileItem3
        '
        Me.TileItem3.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement54.Image = My.Resources.Resources.Bug_35px1
        TileItemElement54.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement54.Text = ""
        Me.TileItem3.Elements.Add(TileItemElement54)
        TileItemFrame11.BackgroundImage = My.Resources.Resources._5
        TileItemElement55.Image = My.Resources.Resources.Bug_35px1
        TileItemElement55.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement55.Text = ""
        TileItemFrame11.Elements.Add(TileItemElement55)
        TileItemFrame11.Image = My.Resources.Resources.Bug_35px1
        TileItemFrame12.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.ScrollTop
        TileItemFrame12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(133, Byte), Integer))
        TileItemFrame12.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(133, Byte), Integer))
        TileItemFrame12.Appearance.Options.UseBackColor = True
        TileItemFrame12.Appearance.Options.UseBorderColor = True
        TileItemElement56.Image = My.Resources.Resources.Bug_35px1
        TileItemElement56.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement56.Text = ""
        TileItemFrame12.Elements.Add(TileItemElement56)
        TileItemFrame12.Image = My.Resources.Resources.Bug_35px1
        Me.TileItem3.Frames.Add(TileItemFrame11)
        Me.TileItem3.Frames.Add(TileItemFrame12)
        Me.TileItem3.Id = 4
        Me.TileItem3.ItemSize = DevExpress.XtraEditors.TileItemSize.Small
        Me.TileItem3.Name = "TileItem3"
        '
        'TileItem5
        '
        Me.TileItem5.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement57.Image = My.Resources.Resources.Phone_35px
        TileItemElement57.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement57.Text = ""
        Me.TileItem5.Elements.Add(TileItemElement57)
        TileItemFrame13.BackgroundImage = My.Resources.Resources._4
        TileItemElement58.Image = My.Resources.Resources.Phone_35px
        TileItemElement58.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement58.Text = ""
        TileItemFrame13.Elements.Add(TileItemElement58)
        TileItemFrame13.Image = My.Resources.Resources.Phone_35px
        TileItemFrame14.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.ScrollTop
        TileItemFrame14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(17, Byte), Integer))
        TileItemFrame14.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(17, Byte), Integer))
        TileItemFrame14.Appearance.Options.UseBackColor = True
        TileItemFrame14.Appearance.Options.UseBorderColor = True
        TileItemElement59.Image = My.Resources.Resources.Phone_35px
        TileItemElement59.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement59.Text = ""
        TileItemFrame14.Elements.Add(TileItemElement59)
        TileItemFrame14.Image = My.Resources.Resources.Phone_35px
        Me.TileItem5.Frames.Add(TileItemFrame13)
        Me.TileItem5.Frames.Add(TileItemFrame14)
        Me.TileItem5.Id = 6
        Me.TileItem5.ItemSize = DevExpress.XtraEditors.TileItemSize.Small
        Me.TileItem5.Name = "TileItem5"
        '
        'TileItem6
        '
        Me.TileItem6.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement60.Image = My.Resources.Resources.Help_35px
        TileItemElement60.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement60.Text = ""
        Me.TileItem6.Elements.Add(TileItemElement60)
        TileItemFrame15.BackgroundImage = My.Resources.Resources._6
        TileItemElement61.Image = My.Resources.Resources.Help_35px
        TileItemElement61.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement61.Text = ""
        TileItemFrame15.Elements.Add(TileItemElement61)
        TileItemFrame15.Image = My.Resources.Resources.Help_35px
        TileItemFrame16.Animation = DevExpress.XtraEditors.TileItemContentAnimationType.RandomSegmentedFade
        TileItemFrame16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(81, Byte), Integer))
        TileItemFrame16.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(81, Byte), Integer))
        TileItemFrame16.Appearance.Options.UseBackColor = True
        TileItemFrame16.Appearance.Options.UseBorderColor = True
        TileItemElement62.Image = My.Resources.Resources.Help_35px
        TileItemElement62.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement62.Text = ""
        TileItemFrame16.Elements.Add(TileItemElement62)
        TileItemFrame16.Image = My.Resources.Resources.Help_35px
        Me.TileItem6.Frames.Add(TileItemFrame15)
        Me.TileItem6.Frames.Add(TileItemFrame16)
        Me.TileItem6.Id = 8
        Me.TileItem6.ItemSize = DevExpress.XtraEditors.TileItemSize.Small
        Me.TileItem6.Name = "TileItem6"
        '
        'PictureEdit2
        '
        Me.PictureEdit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit2.EditValue = My.Resources.Resources.dp
        Me.PictureEdit2.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.AllowFocused = False
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Properties.ShowMenu = False
        Me.PictureEdit2.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit2.Size = New System.Drawing.Size(245, 98)
        Me.PictureEdit2.TabIndex = 7
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = My.Resources.Resources.bb3
        Me.PictureEdit1.Location = New System.Drawing.Point(748, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopRight
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0R
        Me.PictureEdit1.Size = New System.Drawing.Size(49, 56)
        Me.PictureEdit1.TabIndex = 1
        '
        'frmtile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.PictureEdit2)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Name = "frmtile"
        Me.Size = New System.Drawing.Size(797, 479)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem6 As DevExpress.XtraEditors.TileItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit4 As DevExpress.XtraEditors.PictureEdit
End Class
