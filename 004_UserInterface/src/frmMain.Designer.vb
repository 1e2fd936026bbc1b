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
        Me.tlstNavigation = New DevExpress.XtraTreeList.TreeList()
        Me.colSideBarID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDisplayOrder = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTitle = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colInformationItemDefinitionID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colItemClassificationID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colParentID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDefaultViewType = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIsHidden = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ctxTreeView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PIMDataSet1 = New DataDictionary.PIMDataSet()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem_Logout = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Exit = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Services = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem_CurrentPerson = New DevExpress.XtraBars.BarStaticItem()
        Me.CurrentPersonItem = New DevExpress.XtraBars.BarSubItem()
        Me.ManageFamilyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FamilyMemberListItem = New DevExpress.XtraBars.BarListItem()
        Me.ThirdButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_TipsHints = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Videos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_WebSite = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Print = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerBottom = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.DockPanel_Reminders = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ReminderImages = New DevExpress.Utils.ImageCollection(Me.components)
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
        Me.ActivityTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.XmlData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlstNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxTreeView.SuspendLayout()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PIMDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerBottom.SuspendLayout()
        Me.DockPanel_Reminders.SuspendLayout()
        CType(Me.ReminderImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XmlData
        '
        Me.XmlData.DataSetName = "NewDataSet"
        Me.XmlData.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tlstNavigation
        '
        Me.tlstNavigation.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tlstNavigation.Appearance.Empty.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.tlstNavigation.Appearance.Empty.Options.UseBackColor = True
        Me.tlstNavigation.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tlstNavigation.Appearance.FocusedCell.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlstNavigation.Appearance.FocusedCell.Options.UseBackColor = True
        Me.tlstNavigation.Appearance.FocusedRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tlstNavigation.Appearance.FocusedRow.Options.UseBackColor = True
        Me.tlstNavigation.Appearance.Row.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tlstNavigation.Appearance.Row.BackColor2 = System.Drawing.Color.LightSteelBlue
        Me.tlstNavigation.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tlstNavigation.Appearance.Row.Options.UseBackColor = True
        Me.tlstNavigation.Appearance.Row.Options.UseFont = True
        Me.tlstNavigation.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tlstNavigation.Appearance.SelectedRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tlstNavigation.Appearance.SelectedRow.Options.UseBackColor = True
        Me.tlstNavigation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tlstNavigation.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colSideBarID, Me.colDisplayOrder, Me.colTitle, Me.colInformationItemDefinitionID, Me.colItemClassificationID, Me.colParentID, Me.colDefaultViewType, Me.colIsHidden})
        Me.tlstNavigation.ContextMenuStrip = Me.ctxTreeView
        Me.tlstNavigation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlstNavigation.KeyFieldName = "SideBarID"
        Me.tlstNavigation.Location = New System.Drawing.Point(0, 0)
        Me.tlstNavigation.LookAndFeel.SkinName = "Blue"
        Me.tlstNavigation.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tlstNavigation.Name = "tlQuickDates"
        Me.tlstNavigation.OptionsBehavior.AllowExpandOnDblClick = False
        Me.tlstNavigation.OptionsBehavior.Editable = False
        Me.tlstNavigation.OptionsBehavior.EnableFiltering = True
        Me.tlstNavigation.OptionsView.ShowButtons = False
        Me.tlstNavigation.OptionsView.ShowColumns = False
        Me.tlstNavigation.OptionsView.ShowIndentAsRowStyle = True
        Me.tlstNavigation.OptionsView.ShowIndicator = False
        Me.tlstNavigation.OptionsView.ShowRoot = False
        Me.tlstNavigation.OptionsView.ShowVertLines = False
        Me.tlstNavigation.RootValue = 1
        Me.tlstNavigation.SelectImageList = Me.ImageCollection
        Me.tlstNavigation.Size = New System.Drawing.Size(250, 676)
        Me.tlstNavigation.TabIndex = 5
        Me.tlstNavigation.TreeLevelWidth = 12
        Me.tlstNavigation.TreeLineStyle = DevExpress.XtraTreeList.LineStyle.Percent50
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
        Me.ctxTreeView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmMove})
        Me.ctxTreeView.Name = "ctxTreeView"
        Me.ctxTreeView.Size = New System.Drawing.Size(214, 26)
        '
        'itmMove
        '
        Me.itmMove.CheckOnClick = True
        Me.itmMove.Name = "ActivateNodeToolStripMenuItem"
        Me.itmMove.Size = New System.Drawing.Size(213, 22)
        Me.itmMove.Text = "&Activate Refresh on Bar Click"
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
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.tlstNavigation)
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
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar})
        Me.BarManager.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager.DockManager = Me.DockManager
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem_Exit, Me.BarButtonItem_Logout, Me.btnHelp, Me.BarButtonItem_WebSite, Me.CurrentPersonItem, Me.reminderCount, Me.InboxBarSubItem, Me.BarButtonItem5, Me.UserNameLabel, Me.FamilyMemberListItem, Me.ManageFamilyItem, Me.BarStaticItem7, Me.BarStaticItem_CurrentPerson, Me.BarEditItem8, Me.BarButtonItem_TipsHints, Me.BarButtonItem_Print, Me.ThirdButtonItem, Me.SubMenuItem, Me.ListMenuItem, Me.FirstEditItem, Me.FourthButtonItem, Me.ThirdEditItem, Me.FourthEditItem, Me.FifthEditItem, Me.SecondEditItem, Me.SixthEditItem, Me.BarButtonItem_Services, Me.BarButtonItem_Videos})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.HyperLinkEditor})
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Logout), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Exit), New DevExpress.XtraBars.LinkPersistInfo(Me.btnHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Services), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem7), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarStaticItem_CurrentPerson, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.CurrentPersonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdButtonItem, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem_TipsHints, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Videos), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem_WebSite, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Print)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DisableClose = True
        Me.MainMenuBar.OptionsBar.DisableCustomization = True
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'BarButtonItem_Logout
        '
        Me.BarButtonItem_Logout.Caption = "&Log Off"
        Me.BarButtonItem_Logout.Hint = "Log off"
        Me.BarButtonItem_Logout.Id = 1
        Me.BarButtonItem_Logout.Name = "bnExit"
        Me.BarButtonItem_Logout.Tag = DataDictionary.Constants.Menu_LogOff
        '
        'BarButtonItem_Exit
        '
        Me.BarButtonItem_Exit.Caption = "E&xit"
        Me.BarButtonItem_Exit.Hint = "Close the program"
        Me.BarButtonItem_Exit.Id = 0
        Me.BarButtonItem_Exit.Name = "ExitApplicationToolStripMenuItem"
        Me.BarButtonItem_Exit.Tag = DataDictionary.Constants.Menu_Exit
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
        'BarButtonItem_Services
        '
        Me.BarButtonItem_Services.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarButtonItem_Services.Caption = "&Services"
        Me.BarButtonItem_Services.Glyph = CType(resources.GetObject("btnHelpAbout.Glyph"), System.Drawing.Image)
        Me.BarButtonItem_Services.Hint = "Restricted and hidden items"
        Me.BarButtonItem_Services.Id = 28
        Me.BarButtonItem_Services.Name = "btnHelpAbout"
        Me.BarButtonItem_Services.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItem_Services.Tag = ""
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
        'BarStaticItem_CurrentPerson
        '
        Me.BarStaticItem_CurrentPerson.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem_CurrentPerson.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem_CurrentPerson.Caption = "User name"
        Me.BarStaticItem_CurrentPerson.Id = 14
        Me.BarStaticItem_CurrentPerson.Name = "BarStaticItem9"
        Me.BarStaticItem_CurrentPerson.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'CurrentPersonItem
        '
        Me.CurrentPersonItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.CurrentPersonItem.Caption = "Family &member"
        Me.CurrentPersonItem.Glyph = CType(resources.GetObject("BarSubItem1.Glyph"), System.Drawing.Image)
        Me.CurrentPersonItem.Hint = "The family member whose records are shown"
        Me.CurrentPersonItem.Id = 4
        Me.CurrentPersonItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ManageFamilyItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FamilyMemberListItem, True)})
        Me.CurrentPersonItem.Name = "BarSubItem1"
        Me.CurrentPersonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ManageFamilyItem
        '
        Me.ManageFamilyItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ManageFamilyItem.Caption = "&Manage family..."
        Me.ManageFamilyItem.Id = 12
        Me.ManageFamilyItem.Name = "btnReportNavMode"
        '
        'FamilyMemberListItem
        '
        Me.FamilyMemberListItem.Caption = "Members"
        Me.FamilyMemberListItem.Id = 11
        Me.FamilyMemberListItem.Name = "BarListItem1"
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
        'BarButtonItem_TipsHints
        '
        Me.BarButtonItem_TipsHints.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem_TipsHints.Caption = "&Tips"
        Me.BarButtonItem_TipsHints.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem_TipsHints.Hint = "Tips"
        Me.BarButtonItem_TipsHints.Id = 16
        Me.BarButtonItem_TipsHints.Name = "BarButtonItem3"
        Me.BarButtonItem_TipsHints.Tag = DataDictionary.Constants.Menu_Tips
        '
        'BarButtonItem_Videos
        '
        Me.BarButtonItem_Videos.Caption = "Tutorial &Videos"
        Me.BarButtonItem_Videos.Glyph = CType(resources.GetObject("HelpAboutToolStripMenuItem.Glyph"), System.Drawing.Image)
        Me.BarButtonItem_Videos.Id = 36
        Me.BarButtonItem_Videos.Name = "HelpAboutToolStripMenuItem"
        Me.BarButtonItem_Videos.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItem_Videos.Tag = DataDictionary.Constants.Menu_Tutorial
        '
        'BarButtonItem_WebSite
        '
        Me.BarButtonItem_WebSite.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem_WebSite.Caption = "&Web Site"
        Me.BarButtonItem_WebSite.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem_WebSite.Hint = "Our web site"
        Me.BarButtonItem_WebSite.Id = 3
        Me.BarButtonItem_WebSite.Name = "BarButtonItem4"
        Me.BarButtonItem_WebSite.Tag = DataDictionary.Constants.Menu_Web
        '
        'BarButtonItem_Print
        '
        Me.BarButtonItem_Print.Caption = "&Print"
        Me.BarButtonItem_Print.Glyph = CType(resources.GetObject("SecondButtonItem.Glyph"), System.Drawing.Image)
        Me.BarButtonItem_Print.Hint = "Print preview of this screen"
        Me.BarButtonItem_Print.Id = 17
        Me.BarButtonItem_Print.Name = "SecondButtonItem"
        Me.BarButtonItem_Print.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonItem_Print.Tag = DataDictionary.Constants.Menu_PrintScreen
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
        Me.DockManager.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerBottom})
        Me.DockManager.DockingOptions.FloatOnDblClick = False
        Me.DockManager.DockingOptions.ShowCaptionImage = True
        Me.DockManager.Form = Me
        Me.DockManager.Images = Me.ReminderImages
        Me.DockManager.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar"})
        '
        'hideContainerBottom
        '
        Me.hideContainerBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.hideContainerBottom.Controls.Add(Me.DockPanel_Reminders)
        Me.hideContainerBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hideContainerBottom.Location = New System.Drawing.Point(0, 700)
        Me.hideContainerBottom.Name = "dpLeft"
        Me.hideContainerBottom.Size = New System.Drawing.Size(989, 22)
        '
        'DockPanel_Reminders
        '
        Me.DockPanel_Reminders.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel_Reminders.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DockPanel_Reminders.ID = New System.Guid("a2236b6d-5113-46b4-8c79-dec4f5b6239b")
        Me.DockPanel_Reminders.ImageIndex = 2
        Me.DockPanel_Reminders.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel_Reminders.Name = "DockPanel1"
        Me.DockPanel_Reminders.Options.AllowDockLeft = False
        Me.DockPanel_Reminders.Options.AllowDockRight = False
        Me.DockPanel_Reminders.Options.AllowDockTop = False
        Me.DockPanel_Reminders.Options.AllowFloating = False
        Me.DockPanel_Reminders.Options.FloatOnDblClick = False
        Me.DockPanel_Reminders.Options.ShowCloseButton = False
        Me.DockPanel_Reminders.Options.ShowMaximizeButton = False
        Me.DockPanel_Reminders.OriginalSize = New System.Drawing.Size(0, 0)
        Me.DockPanel_Reminders.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.DockPanel_Reminders.SavedIndex = 0
        Me.DockPanel_Reminders.Size = New System.Drawing.Size(989, 369)
        Me.DockPanel_Reminders.Text = "Today's Appointments"
        Me.DockPanel_Reminders.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 25)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(983, 341)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'ReminderImages
        '
        Me.ReminderImages.ImageStream = CType(resources.GetObject("imgBars.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ReminderImages.Images.SetKeyName(1, "Down16.ico")
        Me.ReminderImages.Images.SetKeyName(2, "Menu.ico")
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
        'ActivityTimer
        '
        Me.ActivityTimer.Interval = 60000
        '
        'frmMain
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(989, 722)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.hideContainerBottom)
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
        CType(Me.tlstNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxTreeView.ResumeLayout(False)
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PIMDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerBottom.ResumeLayout(False)
        Me.DockPanel_Reminders.ResumeLayout(False)
        CType(Me.ReminderImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
