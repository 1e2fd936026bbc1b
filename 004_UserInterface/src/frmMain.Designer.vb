Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.XmlData = New DataDictionary.XMLData()
        Me.tlQuickDates = New DevExpress.XtraTreeList.TreeList()
        Me.colSideBarID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDisplayOrder = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTitle = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colInformationItemDefinitionID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colItemClassificationID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colParentID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDefaultViewType = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIsHidden = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ctxTreeView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ActivateNodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PIMDataSet1 = New DataDictionary.PIMDataSet()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.bnExit = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitApplicationToolStripMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem9 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnReportNavMode = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem1 = New DevExpress.XtraBars.BarListItem()
        Me.ThirdButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.dpLeft = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.imgBars = New DevExpress.Utils.ImageCollection(Me.components)
        Me.reminderCount = New DevExpress.XtraBars.BarSubItem()
        Me.InboxBarSubItem = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.UserNameLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.BarEditItem8 = New DevExpress.XtraBars.BarEditItem()
        Me.HyperLinkEditor = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.SubMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ListMenuItem = New DevExpress.XtraBars.BarListItem()
        Me.FirstEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.FourthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.FourthEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.FifthEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SecondEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SixthEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.timerDegrade = New System.Windows.Forms.Timer(Me.components)
        CType(Me.XmlData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlQuickDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxTreeView.SuspendLayout()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PIMDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpLeft.SuspendLayout()
        Me.DockPanel1.SuspendLayout()
        CType(Me.imgBars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XmlData
        '
        Me.XmlData.DataSetName = "NewDataSet"
        Me.XmlData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tlQuickDates
        '
        Me.tlQuickDates.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tlQuickDates.Appearance.Empty.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.tlQuickDates.Appearance.Empty.Options.UseBackColor = True
        Me.tlQuickDates.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tlQuickDates.Appearance.FocusedCell.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlQuickDates.Appearance.FocusedCell.Options.UseBackColor = True
        Me.tlQuickDates.Appearance.FocusedRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tlQuickDates.Appearance.FocusedRow.Options.UseBackColor = True
        Me.tlQuickDates.Appearance.Row.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tlQuickDates.Appearance.Row.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.tlQuickDates.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tlQuickDates.Appearance.Row.Options.UseBackColor = True
        Me.tlQuickDates.Appearance.Row.Options.UseFont = True
        Me.tlQuickDates.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tlQuickDates.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlQuickDates.Appearance.SelectedRow.Options.UseBackColor = True
        Me.tlQuickDates.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlQuickDates.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colSideBarID, Me.colDisplayOrder, Me.colTitle, Me.colInformationItemDefinitionID, Me.colItemClassificationID, Me.colParentID, Me.colDefaultViewType, Me.colIsHidden})
        Me.tlQuickDates.ContextMenuStrip = Me.ctxTreeView
        Me.tlQuickDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlQuickDates.KeyFieldName = "SideBarID"
        Me.tlQuickDates.Location = New System.Drawing.Point(0, 0)
        Me.tlQuickDates.LookAndFeel.SkinName = "Blue"
        Me.tlQuickDates.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tlQuickDates.Name = "tlQuickDates"
        Me.tlQuickDates.OptionsBehavior.AllowExpandOnDblClick = False
        Me.tlQuickDates.OptionsBehavior.Editable = False
        Me.tlQuickDates.OptionsBehavior.EnableFiltering = True
        Me.tlQuickDates.OptionsView.ShowButtons = False
        Me.tlQuickDates.OptionsView.ShowColumns = False
        Me.tlQuickDates.OptionsView.ShowIndentAsRowStyle = True
        Me.tlQuickDates.OptionsView.ShowIndicator = False
        Me.tlQuickDates.OptionsView.ShowRoot = False
        Me.tlQuickDates.OptionsView.ShowVertLines = False
        Me.tlQuickDates.RootValue = 1
        Me.tlQuickDates.SelectImageList = Me.ImageCollection
        Me.tlQuickDates.Size = New System.Drawing.Size(250, 676)
        Me.tlQuickDates.TabIndex = 5
        Me.tlQuickDates.TreeLevelWidth = 12
        Me.tlQuickDates.TreeLineStyle = DevExpress.XtraTreeList.LineStyle.Percent50
        '
        'colSideBarID
        '
        Me.colSideBarID.Caption = "SideBarID"
        Me.colSideBarID.FieldName = "SideBarID"
        Me.colSideBarID.Name = "colSideBarID"
        '
        'colDisplayOrder
        '
        Me.colDisplayOrder.Caption = "DisplayOrder"
        Me.colDisplayOrder.FieldName = "DisplayOrder"
        Me.colDisplayOrder.Name = "colDisplayOrder"
        '
        'colTitle
        '
        Me.colTitle.Caption = "Title"
        Me.colTitle.FieldName = "Title"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 0
        '
        'colInformationItemDefinitionID
        '
        Me.colInformationItemDefinitionID.Caption = "InformationItemDefinitionID"
        Me.colInformationItemDefinitionID.FieldName = "InformationItemDefinitionID"
        Me.colInformationItemDefinitionID.Name = "colInformationItemDefinitionID"
        '
        'colItemClassificationID
        '
        Me.colItemClassificationID.Caption = "ItemClassificationID"
        Me.colItemClassificationID.FieldName = "ItemClassificationID"
        Me.colItemClassificationID.Name = "colItemClassificationID"
        '
        'colParentID
        '
        Me.colParentID.Caption = "ParentID"
        Me.colParentID.FieldName = "ParentID"
        Me.colParentID.Name = "colParentID"
        '
        'colDefaultViewType
        '
        Me.colDefaultViewType.Caption = "DefaultViewType"
        Me.colDefaultViewType.FieldName = "DefaultViewType"
        Me.colDefaultViewType.Name = "colDefaultViewType"
        '
        'colIsHidden
        '
        Me.colIsHidden.Caption = "IsHidden"
        Me.colIsHidden.FieldName = "IsHidden"
        Me.colIsHidden.Name = "colIsHidden"
        '
        'ctxTreeView
        '
        Me.ctxTreeView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActivateNodeToolStripMenuItem})
        Me.ctxTreeView.Name = "ctxTreeView"
        Me.ctxTreeView.Size = New System.Drawing.Size(214, 26)
        '
        'ActivateNodeToolStripMenuItem
        '
        Me.ActivateNodeToolStripMenuItem.CheckOnClick = True
        Me.ActivateNodeToolStripMenuItem.Name = "ActivateNodeToolStripMenuItem"
        Me.ActivateNodeToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ActivateNodeToolStripMenuItem.Text = "&Activate Refresh on Bar Click"
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("imgNavBar.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection.Images.SetKeyName(0, "UpTriangle.ico")
        Me.ImageCollection.Images.SetKeyName(1, "Down16.ico")
        Me.ImageCollection.Images.SetKeyName(2, "First1.ico")
        Me.ImageCollection.Images.SetKeyName(3, "Last.ico")
        Me.ImageCollection.Images.SetKeyName(4, "Prev.ico")
        Me.ImageCollection.Images.SetKeyName(5, "Next.ico")
        Me.ImageCollection.Images.SetKeyName(6, "AllSchedules.ico")
        Me.ImageCollection.Images.SetKeyName(7, "delete1.ico")
        Me.ImageCollection.Images.SetKeyName(8, "CalendarAndClock.ico")
        Me.ImageCollection.Images.SetKeyName(9, "Document.ico")
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.tlQuickDates)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Text = "SplitContainerControl1.Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(989, 676)
        Me.SplitContainerControl1.SplitterPosition = 250
        Me.SplitContainerControl1.TabIndex = 6
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PIMDataSet1
        '
        Me.PIMDataSet1.DataSetName = "PIMDataSet"
        Me.PIMDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.AllowQuickCustomization = False
        Me.BarManager.AllowShowToolbarsPopup = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager.DockManager = Me.DockManager
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ExitApplicationToolStripMenuItem, Me.bnExit, Me.btnHelp, Me.BarButtonItem4, Me.BarSubItem1, Me.reminderCount, Me.InboxBarSubItem, Me.BarButtonItem5, Me.UserNameLabel, Me.BarListItem1, Me.btnReportNavMode, Me.BarStaticItem7, Me.BarStaticItem9, Me.BarEditItem8, Me.MainButtonItem, Me.SecondButtonItem, Me.ThirdButtonItem, Me.SubMenuItem, Me.ListMenuItem, Me.FirstEditItem, Me.FourthButtonItem, Me.ThirdEditItem, Me.FourthEditItem, Me.FifthEditItem, Me.SecondEditItem, Me.SixthEditItem, Me.FifthButtonItem, Me.SixthButtonItem})
        Me.BarManager.MainMenu = Me.Bar1
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.HyperLinkEditor})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bnExit), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitApplicationToolStripMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.FifthButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem7), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarStaticItem9, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdButtonItem, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.MainButtonItem, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthButtonItem), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem4, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondButtonItem)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'bnExit
        '
        Me.bnExit.Caption = "&Log Off"
        Me.bnExit.Hint = "Log off"
        Me.bnExit.Id = 1
        Me.bnExit.Name = "bnExit"
        Me.bnExit.Tag = DataDictionary.Constants.Menu_LogOff
        '
        'ExitApplicationToolStripMenuItem
        '
        Me.ExitApplicationToolStripMenuItem.Caption = "E&xit"
        Me.ExitApplicationToolStripMenuItem.Hint = "Close the program"
        Me.ExitApplicationToolStripMenuItem.Id = 0
        Me.ExitApplicationToolStripMenuItem.Name = "ExitApplicationToolStripMenuItem"
        Me.ExitApplicationToolStripMenuItem.Tag = DataDictionary.Constants.Menu_Exit
        '
        'btnHelp
        '
        Me.btnHelp.Caption = "&Help"
        Me.btnHelp.Glyph = CType(resources.GetObject("btnHelp.Glyph"), System.Drawing.Image)
        Me.btnHelp.Hint = "Help on this screen"
        Me.btnHelp.Id = 2
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnHelp.Tag = DataDictionary.Constants.Menu_PIMHelp
        '
        'FifthButtonItem
        '
        Me.FifthButtonItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.FifthButtonItem.Caption = "&Services"
        Me.FifthButtonItem.Glyph = CType(resources.GetObject("btnHelpAbout.Glyph"), System.Drawing.Image)
        Me.FifthButtonItem.Hint = "Restricted and hidden items"
        Me.FifthButtonItem.Id = 28
        Me.FifthButtonItem.Name = "btnHelpAbout"
        Me.FifthButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.FifthButtonItem.Tag = ""
        '
        'BarStaticItem7
        '
        Me.BarStaticItem7.Caption = "&About"
        Me.BarStaticItem7.Glyph = CType(resources.GetObject("BarStaticItem7.Glyph"), System.Drawing.Image)
        Me.BarStaticItem7.Hint = "About Program"
        Me.BarStaticItem7.Id = 13
        Me.BarStaticItem7.Name = "BarStaticItem7"
        Me.BarStaticItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarStaticItem7.Tag = DataDictionary.Constants.Menu_About
        '
        'BarStaticItem9
        '
        Me.BarStaticItem9.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem9.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem9.Caption = "User name"
        Me.BarStaticItem9.Id = 14
        Me.BarStaticItem9.Name = "BarStaticItem9"
        Me.BarStaticItem9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarSubItem1.Caption = "Family &member"
        Me.BarSubItem1.Glyph = CType(resources.GetObject("BarSubItem1.Glyph"), System.Drawing.Image)
        Me.BarSubItem1.Hint = "The family member whose records are shown"
        Me.BarSubItem1.Id = 4
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnReportNavMode, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarListItem1, True)})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnReportNavMode
        '
        Me.btnReportNavMode.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnReportNavMode.Caption = "&Manage family..."
        Me.btnReportNavMode.Id = 12
        Me.btnReportNavMode.Name = "btnReportNavMode"
        '
        'BarListItem1
        '
        Me.BarListItem1.Caption = "Members"
        Me.BarListItem1.Id = 11
        Me.BarListItem1.Name = "BarListItem1"
                '
        'ThirdButtonItem
        '
        Me.ThirdButtonItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ThirdButtonItem.Caption = "&Options"
        Me.ThirdButtonItem.Glyph = CType(resources.GetObject("BarButtonOptions.Glyph"), System.Drawing.Image)
        Me.ThirdButtonItem.Hint = "Options"
        Me.ThirdButtonItem.Id = 18
        Me.ThirdButtonItem.Name = "BarButtonOptions"
        Me.ThirdButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ThirdButtonItem.Tag = DataDictionary.Constants.Menu_Calculator
        '
        'MainButtonItem
        '
        Me.MainButtonItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.MainButtonItem.Caption = "&Tips"
        Me.MainButtonItem.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.MainButtonItem.Hint = "Tips"
        Me.MainButtonItem.Id = 16
        Me.MainButtonItem.Name = "BarButtonItem3"
        Me.MainButtonItem.Tag = DataDictionary.Constants.Menu_Tips
        '
        'SixthButtonItem
        '
        Me.SixthButtonItem.Caption = "Tutorial &Videos"
        Me.SixthButtonItem.Glyph = CType(resources.GetObject("HelpAboutToolStripMenuItem.Glyph"), System.Drawing.Image)
        Me.SixthButtonItem.Id = 36
        Me.SixthButtonItem.Name = "HelpAboutToolStripMenuItem"
        Me.SixthButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.SixthButtonItem.Tag = DataDictionary.Constants.Menu_Tutorial
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem4.Caption = "&Web Site"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Hint = "Our web site"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.Tag = DataDictionary.Constants.Menu_Web
        '
        'SecondButtonItem
        '
        Me.SecondButtonItem.Caption = "&Print"
        Me.SecondButtonItem.Glyph = CType(resources.GetObject("SecondButtonItem.Glyph"), System.Drawing.Image)
        Me.SecondButtonItem.Hint = "Print preview of this screen"
        Me.SecondButtonItem.Id = 17
        Me.SecondButtonItem.Name = "SecondButtonItem"
        Me.SecondButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.SecondButtonItem.Tag = DataDictionary.Constants.Menu_PrintScreen
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Size = New System.Drawing.Size(989, 24)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 722)
        Me.BarDockControlBottom.Size = New System.Drawing.Size(989, 0)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 698)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(989, 24)
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 698)
        '
        'DockManager
        '
        Me.DockManager.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.dpLeft})
        Me.DockManager.DockingOptions.FloatOnDblClick = False
        Me.DockManager.DockingOptions.ShowCaptionImage = True
        Me.DockManager.Form = Me
        Me.DockManager.Images = Me.imgBars
        Me.DockManager.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar"})
        '
        'dpLeft
        '
        Me.dpLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.dpLeft.Controls.Add(Me.DockPanel1)
        Me.dpLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dpLeft.Location = New System.Drawing.Point(0, 700)
        Me.dpLeft.Name = "dpLeft"
        Me.dpLeft.Size = New System.Drawing.Size(989, 22)
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DockPanel1.ID = New System.Guid("a2236b6d-5113-46b4-8c79-dec4f5b6239b")
        Me.DockPanel1.ImageIndex = 2
        Me.DockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.AllowDockLeft = False
        Me.DockPanel1.Options.AllowDockRight = False
        Me.DockPanel1.Options.AllowDockTop = False
        Me.DockPanel1.Options.AllowFloating = False
        Me.DockPanel1.Options.FloatOnDblClick = False
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.Options.ShowMaximizeButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(0, 0)
        Me.DockPanel1.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DockPanel1.SavedIndex = 0
        Me.DockPanel1.Size = New System.Drawing.Size(989, 369)
        Me.DockPanel1.Text = "Today's Appointments"
        Me.DockPanel1.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 25)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(983, 341)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'imgBars
        '
        Me.imgBars.ImageStream = CType(resources.GetObject("imgBars.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgBars.Images.SetKeyName(1, "Down16.ico")
        Me.imgBars.Images.SetKeyName(2, "Menu.ico")
        '
        'reminderCount
        '
        Me.reminderCount.Caption = "reminderCount"
        Me.reminderCount.Id = 7
        Me.reminderCount.Name = "reminderCount"
        '
        'InboxBarSubItem
        '
        Me.InboxBarSubItem.Caption = "Inbox"
        Me.InboxBarSubItem.Id = 8
        Me.InboxBarSubItem.MenuBarWidth = 1
        Me.InboxBarSubItem.Name = "InboxBarSubItem"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Inbox"
        Me.BarButtonItem5.Id = 9
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.UserNameLabel.Caption = "Welcome to the Medical Billing System"
        Me.UserNameLabel.Id = 10
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.TextAlignment = System.Drawing.StringAlignment.Near
        Me.UserNameLabel.Width = 32
        '
        'BarEditItem8
        '
        Me.BarEditItem8.Caption = "BarEditItem8"
        Me.BarEditItem8.Edit = Me.HyperLinkEditor
        Me.BarEditItem8.Id = 15
        Me.BarEditItem8.Name = "BarEditItem8"
        '
        'HyperLinkEditor
        '
        Me.HyperLinkEditor.AutoHeight = False
        Me.HyperLinkEditor.Caption = "Bookmark0"
        Me.HyperLinkEditor.ImageAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.HyperLinkEditor.Name = "RepositoryItemHyperLinkEdit1"
        Me.HyperLinkEditor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'SubMenuItem
        '
        Me.SubMenuItem.Caption = "Re&cent Orders"
        Me.SubMenuItem.Glyph = CType(resources.GetObject("RecentDocsBarSubItem.Glyph"), System.Drawing.Image)
        Me.SubMenuItem.Hint = "Recently Viewed Patients"
        Me.SubMenuItem.Id = 19
        Me.SubMenuItem.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesText
        Me.SubMenuItem.Name = "RecentDocsBarSubItem"
        Me.SubMenuItem.Tag = "recent"
        '
        'ListMenuItem
        '
        Me.ListMenuItem.Caption = "&Pick an Organizer"
        Me.ListMenuItem.Id = 20
        Me.ListMenuItem.Name = "PickAnOrganizerBarListItem"
        Me.ListMenuItem.Strings.AddRange(New Object() {"Patient History", "Patient Balance", "Accounts Receivables", "Aged Receivables"})
        Me.ListMenuItem.Tag = "addOrganizer"
        '
        'FirstEditItem
        '
        Me.FirstEditItem.Edit = Nothing
        Me.FirstEditItem.Id = 29
        Me.FirstEditItem.Name = "BarEditItem9"
        '
        'FourthButtonItem
        '
        Me.FourthButtonItem.Id = 30
        Me.FourthButtonItem.Name = "BarButtonItem1"
        '
        'ThirdEditItem
        '
        Me.ThirdEditItem.Edit = Nothing
        Me.ThirdEditItem.Id = 31
        Me.ThirdEditItem.Name = "BarEditItem10"
        '
        'FourthEditItem
        '
        Me.FourthEditItem.Edit = Nothing
        Me.FourthEditItem.Id = 32
        Me.FourthEditItem.Name = "BarEditItem2"
        '
        'FifthEditItem
        '
        Me.FifthEditItem.Edit = Nothing
        Me.FifthEditItem.Id = 33
        Me.FifthEditItem.Name = "BarEditItem3"
        '
        'SecondEditItem
        '
        Me.SecondEditItem.Edit = Nothing
        Me.SecondEditItem.Id = 34
        Me.SecondEditItem.Name = "BarEditItem4"
        '
        'SixthEditItem
        '
        Me.SixthEditItem.Edit = Nothing
        Me.SixthEditItem.Id = 35
        Me.SixthEditItem.Name = "BarEditItem1"
        '
        'timerDegrade
        '
        Me.timerDegrade.Interval = 60000
        '
        'frmMain
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(989, 722)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.dpLeft)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "UserMainScreenLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Location = My.MySettings.Default.UserMainScreenLocation
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = My.MySettings.Default.ApplicationName
        CType(Me.XmlData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlQuickDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxTreeView.ResumeLayout(False)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PIMDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpLeft.ResumeLayout(False)
        Me.DockPanel1.ResumeLayout(False)
        CType(Me.imgBars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
