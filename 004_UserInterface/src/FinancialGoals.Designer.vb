<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinancialGoals
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinancialGoals))
        Me.layoutSMARTR = New DevExpress.XtraGrid.Views.Layout.LayoutView
        Me.colSpecific = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colSpecific = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colMeasurable = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colMeasurable = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colAchievable = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colAchievable = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colRealistic = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colRealistic = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colTimebound = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colTimebound = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.colReward = New DevExpress.XtraGrid.Columns.LayoutViewColumn
        Me.layoutViewField_colReward = New DevExpress.XtraGrid.Views.Layout.LayoutViewField
        Me.gridControlMain = New DevExpress.XtraGrid.GridControl
        Me.GoalDetailsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grdvwMain = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPriority = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.imgSMARTR = New DevExpress.Utils.ImageCollection(Me.components)
        Me.layoutViewTemplateCard = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard
        Me.barMain = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mnuMain = New DevExpress.XtraBars.Bar
        Me.itm_NewGoals = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem_customGoal = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem_PredefinedGoals = New DevExpress.XtraBars.BarSubItem
        Me.BarListItem_GoalList = New DevExpress.XtraBars.BarListItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmReminder = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.itmAdd = New DevExpress.XtraBars.BarButtonItem
        Me.BarEditItemPredefinedGoalList = New DevExpress.XtraBars.BarEditItem
        CType(Me.layoutSMARTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colSpecific, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colMeasurable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAchievable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colRealistic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colTimebound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReward, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoalDetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdvwMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSMARTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewTemplateCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'layoutSMARTR
        '
        Me.layoutSMARTR.Appearance.Card.Options.UseTextOptions = True
        Me.layoutSMARTR.Appearance.Card.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.layoutSMARTR.Appearance.FieldCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutSMARTR.Appearance.FieldCaption.Options.UseFont = True
        Me.layoutSMARTR.Appearance.FieldCaption.Options.UseImage = True
        Me.layoutSMARTR.Appearance.FieldCaption.Options.UseTextOptions = True
        Me.layoutSMARTR.Appearance.FieldCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.layoutSMARTR.Appearance.FieldValue.Options.UseTextOptions = True
        Me.layoutSMARTR.Appearance.FieldValue.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.layoutSMARTR.Appearance.FieldValue.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.layoutSMARTR.CardMinSize = New System.Drawing.Size(618, 156)
        Me.layoutSMARTR.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.colSpecific, Me.colMeasurable, Me.colAchievable, Me.colRealistic, Me.colTimebound, Me.colReward})
        Me.layoutSMARTR.DetailHeight = 300
        Me.layoutSMARTR.GridControl = Me.gridControlMain
        Me.layoutSMARTR.Images = Me.imgSMARTR
        Me.layoutSMARTR.Name = "layoutSMARTR"
        Me.layoutSMARTR.OptionsBehavior.AllowExpandCollapse = False
        Me.layoutSMARTR.OptionsCustomization.AllowFilter = False
        Me.layoutSMARTR.OptionsCustomization.AllowSort = False
        Me.layoutSMARTR.OptionsItemText.AlignMode = DevExpress.XtraGrid.Views.Layout.FieldTextAlignMode.AutoSize
        Me.layoutSMARTR.OptionsItemText.TextToControlDistance = 24
        Me.layoutSMARTR.OptionsView.CardsAlignment = DevExpress.XtraGrid.Views.Layout.CardsAlignment.Near
        Me.layoutSMARTR.OptionsView.ShowCardCaption = False
        Me.layoutSMARTR.OptionsView.ShowCardExpandButton = False
        Me.layoutSMARTR.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.layoutSMARTR.OptionsView.ShowHeaderPanel = False
        Me.layoutSMARTR.TemplateCard = Me.layoutViewTemplateCard
        Me.layoutSMARTR.ViewCaption = "SMARTR"
        '
        'colSpecific
        '
        Me.colSpecific.Caption = "Specific"
        Me.colSpecific.CustomizationCaption = "Specific"
        Me.colSpecific.FieldName = "Specific"
        Me.colSpecific.LayoutViewField = Me.layoutViewField_colSpecific
        Me.colSpecific.Name = "colSpecific"
        '
        'layoutViewField_colSpecific
        '
        Me.layoutViewField_colSpecific.EditorPreferredWidth = 502
        Me.layoutViewField_colSpecific.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colSpecific.Name = "layoutViewField_colSpecific"
        Me.layoutViewField_colSpecific.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewField_colSpecific.Size = New System.Drawing.Size(618, 25)
        Me.layoutViewField_colSpecific.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colSpecific.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_colSpecific.TextSize = New System.Drawing.Size(83, 20)
        Me.layoutViewField_colSpecific.TextToControlDistance = 24
        '
        'colMeasurable
        '
        Me.colMeasurable.Caption = "Measurable"
        Me.colMeasurable.CustomizationCaption = "Measurable"
        Me.colMeasurable.FieldName = "Measurable"
        Me.colMeasurable.LayoutViewField = Me.layoutViewField_colMeasurable
        Me.colMeasurable.Name = "colMeasurable"
        '
        'layoutViewField_colMeasurable
        '
        Me.layoutViewField_colMeasurable.EditorPreferredWidth = 502
        Me.layoutViewField_colMeasurable.Location = New System.Drawing.Point(0, 25)
        Me.layoutViewField_colMeasurable.Name = "layoutViewField_colMeasurable"
        Me.layoutViewField_colMeasurable.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewField_colMeasurable.Size = New System.Drawing.Size(618, 25)
        Me.layoutViewField_colMeasurable.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colMeasurable.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_colMeasurable.TextSize = New System.Drawing.Size(83, 20)
        Me.layoutViewField_colMeasurable.TextToControlDistance = 24
        '
        'colAchievable
        '
        Me.colAchievable.Caption = "Achievable"
        Me.colAchievable.CustomizationCaption = "Achievable"
        Me.colAchievable.FieldName = "Achievable"
        Me.colAchievable.LayoutViewField = Me.layoutViewField_colAchievable
        Me.colAchievable.Name = "colAchievable"
        '
        'layoutViewField_colAchievable
        '
        Me.layoutViewField_colAchievable.EditorPreferredWidth = 502
        Me.layoutViewField_colAchievable.Location = New System.Drawing.Point(0, 50)
        Me.layoutViewField_colAchievable.Name = "layoutViewField_colAchievable"
        Me.layoutViewField_colAchievable.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewField_colAchievable.Size = New System.Drawing.Size(618, 25)
        Me.layoutViewField_colAchievable.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colAchievable.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_colAchievable.TextSize = New System.Drawing.Size(83, 20)
        Me.layoutViewField_colAchievable.TextToControlDistance = 24
        '
        'colRealistic
        '
        Me.colRealistic.Caption = "Realistic"
        Me.colRealistic.CustomizationCaption = "Realistic"
        Me.colRealistic.FieldName = "Realistic"
        Me.colRealistic.LayoutViewField = Me.layoutViewField_colRealistic
        Me.colRealistic.Name = "colRealistic"
        '
        'layoutViewField_colRealistic
        '
        Me.layoutViewField_colRealistic.EditorPreferredWidth = 502
        Me.layoutViewField_colRealistic.Location = New System.Drawing.Point(0, 75)
        Me.layoutViewField_colRealistic.Name = "layoutViewField_colRealistic"
        Me.layoutViewField_colRealistic.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewField_colRealistic.Size = New System.Drawing.Size(618, 25)
        Me.layoutViewField_colRealistic.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colRealistic.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_colRealistic.TextSize = New System.Drawing.Size(83, 20)
        Me.layoutViewField_colRealistic.TextToControlDistance = 24
        '
        'colTimebound
        '
        Me.colTimebound.Caption = "Time Bound"
        Me.colTimebound.CustomizationCaption = "Time Bound"
        Me.colTimebound.FieldName = "Timebound"
        Me.colTimebound.LayoutViewField = Me.layoutViewField_colTimebound
        Me.colTimebound.Name = "colTimebound"
        '
        'layoutViewField_colTimebound
        '
        Me.layoutViewField_colTimebound.EditorPreferredWidth = 502
        Me.layoutViewField_colTimebound.Location = New System.Drawing.Point(0, 100)
        Me.layoutViewField_colTimebound.Name = "layoutViewField_colTimebound"
        Me.layoutViewField_colTimebound.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewField_colTimebound.Size = New System.Drawing.Size(618, 25)
        Me.layoutViewField_colTimebound.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colTimebound.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_colTimebound.TextSize = New System.Drawing.Size(83, 20)
        Me.layoutViewField_colTimebound.TextToControlDistance = 24
        '
        'colReward
        '
        Me.colReward.Caption = "Reward"
        Me.colReward.CustomizationCaption = "Reward"
        Me.colReward.FieldName = "Reward"
        Me.colReward.LayoutViewField = Me.layoutViewField_colReward
        Me.colReward.Name = "colReward"
        '
        'layoutViewField_colReward
        '
        Me.layoutViewField_colReward.EditorPreferredWidth = 502
        Me.layoutViewField_colReward.Location = New System.Drawing.Point(0, 125)
        Me.layoutViewField_colReward.Name = "layoutViewField_colReward"
        Me.layoutViewField_colReward.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewField_colReward.Size = New System.Drawing.Size(618, 31)
        Me.layoutViewField_colReward.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colReward.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_colReward.TextSize = New System.Drawing.Size(83, 20)
        Me.layoutViewField_colReward.TextToControlDistance = 24
        '
        'gridControlMain
        '
        Me.gridControlMain.DataSource = Me.GoalDetailsBindingSource
        Me.gridControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControlMain.EmbeddedNavigator.Name = ""
        GridLevelNode1.LevelTemplate = Me.layoutSMARTR
        GridLevelNode1.RelationName = "SMARTRReviews"
        Me.gridControlMain.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gridControlMain.Location = New System.Drawing.Point(0, 26)
        Me.gridControlMain.MainView = Me.grdvwMain
        Me.gridControlMain.Name = "gridControlSMARTR"
        Me.gridControlMain.Size = New System.Drawing.Size(873, 466)
        Me.gridControlMain.TabIndex = 3
        Me.gridControlMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdvwMain, Me.layoutSMARTR})
        '
        'GoalDetailsBindingSource
        '
        Me.GoalDetailsBindingSource.DataMember = "GoalDetails"
        Me.GoalDetailsBindingSource.DataSource = GetType(DataDictionary.XMLData)
        '
        'grdvwMain
        '
        Me.grdvwMain.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colPriority, Me.colDescription})
        Me.grdvwMain.GridControl = Me.gridControlMain
        Me.grdvwMain.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.grdvwMain.Name = "grdvwMain"
        Me.grdvwMain.OptionsCustomization.AllowGroup = False
        Me.grdvwMain.OptionsDetail.AllowOnlyOneMasterRowExpanded = True
        Me.grdvwMain.OptionsDetail.AllowZoomDetail = False
        Me.grdvwMain.OptionsDetail.AutoZoomDetail = True
        Me.grdvwMain.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdvwMain.OptionsView.ShowGroupPanel = False
        Me.grdvwMain.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'colID
        '
        Me.colID.Caption = "GoalID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.ReadOnly = True
        '
        'colPriority
        '
        Me.colPriority.AppearanceCell.Options.UseTextOptions = True
        Me.colPriority.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPriority.AppearanceHeader.Options.UseTextOptions = True
        Me.colPriority.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPriority.Caption = "Priority"
        Me.colPriority.FieldName = "Priority"
        Me.colPriority.MinWidth = 61
        Me.colPriority.Name = "colPriority"
        Me.colPriority.OptionsColumn.FixedWidth = True
        Me.colPriority.Visible = True
        Me.colPriority.VisibleIndex = 0
        Me.colPriority.Width = 72
        '
        'colDescription
        '
        Me.colDescription.Caption = "Goal"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 1
        '
        'imgSMARTR
        '
        Me.imgSMARTR.ImageStream = CType(resources.GetObject("imgSMARTR.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'layoutViewTemplateCard
        '
        Me.layoutViewTemplateCard.CustomizationFormText = "DetailsTemplateCard"
        Me.layoutViewTemplateCard.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.layoutViewTemplateCard.GroupBordersVisible = False
        Me.layoutViewTemplateCard.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colSpecific, Me.layoutViewField_colMeasurable, Me.layoutViewField_colAchievable, Me.layoutViewField_colRealistic, Me.layoutViewField_colTimebound, Me.layoutViewField_colReward})
        Me.layoutViewTemplateCard.Name = "layoutViewTemplateCard"
        Me.layoutViewTemplateCard.OptionsItemText.TextToControlDistance = 24
        Me.layoutViewTemplateCard.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.layoutViewTemplateCard.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewTemplateCard.Text = "SMARTRTemplateCard"
        Me.layoutViewTemplateCard.TextLocation = DevExpress.Utils.Locations.Default
        '
        'barMain
        '
        Me.barMain.AllowCustomization = False
        Me.barMain.AllowQuickCustomization = False
        Me.barMain.AllowShowToolbarsPopup = False
        Me.barMain.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mnuMain})
        Me.barMain.DockControls.Add(Me.barDockControlTop)
        Me.barMain.DockControls.Add(Me.barDockControlBottom)
        Me.barMain.DockControls.Add(Me.barDockControlLeft)
        Me.barMain.DockControls.Add(Me.barDockControlRight)
        Me.barMain.Form = Me
        Me.barMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmAdd, Me.itmDelete, Me.itm_NewGoals, Me.BarButtonItem_customGoal, Me.BarSubItem_PredefinedGoals, Me.BarEditItemPredefinedGoalList, Me.BarListItem_GoalList, Me.itmReminder})
        Me.barMain.MainMenu = Me.mnuMain
        Me.barMain.MaxItemId = 11
        '
        'mnuMain
        '
        Me.mnuMain.BarName = "Main menu"
        Me.mnuMain.DockCol = 0
        Me.mnuMain.DockRow = 0
        Me.mnuMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mnuMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.itm_NewGoals), New DevExpress.XtraBars.LinkPersistInfo(Me.itmDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.itmReminder)})
        Me.mnuMain.OptionsBar.AllowQuickCustomization = False
        Me.mnuMain.OptionsBar.DisableClose = True
        Me.mnuMain.OptionsBar.DisableCustomization = True
        Me.mnuMain.OptionsBar.DrawDragBorder = False
        Me.mnuMain.OptionsBar.UseWholeRow = True
        Me.mnuMain.Text = "Main menu"
        '
        'itm_NewGoals
        '
        Me.itm_NewGoals.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.itm_NewGoals.Caption = ".... New Goal"
        Me.itm_NewGoals.Id = 3
        Me.itm_NewGoals.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_customGoal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem_PredefinedGoals)})
        Me.itm_NewGoals.Name = "itm_NewGoals"
        Me.itm_NewGoals.Tag = "new_goal"
        '
        'BarButtonItem_customGoal
        '
        Me.BarButtonItem_customGoal.Caption = "Custom Goal"
        Me.BarButtonItem_customGoal.Id = 4
        Me.BarButtonItem_customGoal.Name = "BarButtonItem_customGoal"
        Me.BarButtonItem_customGoal.Tag = "custom_goal"
        '
        'BarSubItem_PredefinedGoals
        '
        Me.BarSubItem_PredefinedGoals.Caption = "Predefined Goal"
        Me.BarSubItem_PredefinedGoals.Id = 6
        Me.BarSubItem_PredefinedGoals.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarListItem_GoalList)})
        Me.BarSubItem_PredefinedGoals.Name = "BarSubItem_PredefinedGoals"
        Me.BarSubItem_PredefinedGoals.Tag = "predefined_goals"
        '
        'BarListItem_GoalList
        '
        Me.BarListItem_GoalList.Caption = "Pre-Defined Goal"
        Me.BarListItem_GoalList.Id = 8
        Me.BarListItem_GoalList.Name = "BarListItem_GoalList"
        Me.BarListItem_GoalList.Tag = "predefined_goal"
        '
        'itmDelete
        '
        Me.itmDelete.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Id = 2
        Me.itmDelete.Name = "itmDelete"
        Me.itmDelete.Tag = "delete"
        '
        'itmReminder
        '
        Me.itmReminder.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.itmReminder.Caption = "Add Reminder"
        Me.itmReminder.Id = 10
        Me.itmReminder.Name = "itmReminder"
        Me.itmReminder.Tag = "add_reminder"
        '
        'itmAdd
        '
        Me.itmAdd.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.itmAdd.Caption = "Add"
        Me.itmAdd.Id = 0
        Me.itmAdd.Name = "itmAdd"
        Me.itmAdd.Tag = "add"
        '
        'BarEditItemPredefinedGoalList
        '
        Me.BarEditItemPredefinedGoalList.AutoFillWidth = True
        Me.BarEditItemPredefinedGoalList.Edit = Nothing
        Me.BarEditItemPredefinedGoalList.Id = 7
        Me.BarEditItemPredefinedGoalList.Name = "BarEditItemPredefinedGoalList"
        Me.BarEditItemPredefinedGoalList.Tag = "predefined_goal"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(873, 26)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 492)
        Me.barDockControlBottom.Size = New System.Drawing.Size(873, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 26)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 466)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(873, 26)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 466)
        '
        'FinancialGoals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gridControlMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Name = "FinancialGoals"
        Me.Size = New System.Drawing.Size(873, 492)
        CType(Me.layoutSMARTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colSpecific, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colMeasurable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAchievable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colRealistic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colTimebound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReward, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoalDetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdvwMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSMARTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewTemplateCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridControlMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdvwMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents barMain As DevExpress.XtraBars.BarManager
    Friend WithEvents mnuMain As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents itmAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents layoutSMARTR As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colSpecific As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colMeasurable As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colAchievable As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colRealistic As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colTimebound As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReward As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents imgSMARTR As DevExpress.Utils.ImageCollection
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itm_NewGoals As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem_customGoal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem_PredefinedGoals As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarEditItemPredefinedGoalList As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarListItem_GoalList As DevExpress.XtraBars.BarListItem
    Friend WithEvents GoalDetailsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents layoutViewField_colSpecific As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colMeasurable As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAchievable As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colRealistic As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colTimebound As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReward As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewTemplateCard As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents itmReminder As DevExpress.XtraBars.BarButtonItem
End Class
