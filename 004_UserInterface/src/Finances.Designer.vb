<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Finances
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.NewIncomeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NewExpenseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReminderItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.IncomeGrid = New DevExpress.XtraGrid.GridControl()
        Me.FinanceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FinanceTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DisplayOrderColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WeeklyValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FortnightlyValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MonthlyValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AnnualValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinanceView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Main menu"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 0
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.OptionsBar.AllowQuickCustomization = False
        Me.ToolBar.OptionsBar.UseWholeRow = True
        Me.ToolBar.Text = "Main menu"
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.AllowQuickCustomization = False
        Me.BarManager.AllowShowToolbarsPopup = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.NewIncomeItem, Me.NewExpenseItem, Me.DeleteItem, Me.ReminderItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 4
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewIncomeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewExpenseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReminderItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DisableClose = True
        Me.MainMenuBar.OptionsBar.DisableCustomization = True
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main Menu"
        '
        'NewIncomeItem
        '
        Me.NewIncomeItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.NewIncomeItem.Caption = "New Income"
        Me.NewIncomeItem.Id = 0
        Me.NewIncomeItem.Name = "itmNewIncome"
        '
        'NewExpenseItem
        '
        Me.NewExpenseItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.NewExpenseItem.Caption = "New Expense"
        Me.NewExpenseItem.Id = 1
        Me.NewExpenseItem.Name = "itmNewExpense"
        '
        'DeleteItem
        '
        Me.DeleteItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.DeleteItem.Caption = "Delete record"
        Me.DeleteItem.Id = 2
        Me.DeleteItem.Name = "itmDeleteRecord"
        '
        'ReminderItem
        '
        Me.ReminderItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.ReminderItem.Caption = "Reminder"
        Me.ReminderItem.Id = 3
        Me.ReminderItem.Name = "itmReminder"
        Me.ReminderItem.Tag = "Icon=Reminder"
        '
        'TopDock
        '
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(813, 26)
        '
        'BottomDock
        '
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 475)
        Me.BottomDock.Size = New System.Drawing.Size(813, 0)
        '
        'LeftDock
        '
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 26)
        Me.LeftDock.Size = New System.Drawing.Size(0, 449)
        '
        'RightDock
        '
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(813, 26)
        Me.RightDock.Size = New System.Drawing.Size(0, 449)
        '
        'IncomeGrid
        '
        Me.IncomeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IncomeGrid.Location = New System.Drawing.Point(0, 26)
        Me.IncomeGrid.MainView = Me.FinanceView
        Me.IncomeGrid.Name = "gridControlIncome"
        Me.IncomeGrid.Size = New System.Drawing.Size(813, 449)
        Me.IncomeGrid.TabIndex = 5
        Me.IncomeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FinanceView})
        '
        'FinanceView
        '
        Me.FinanceView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FinanceView.Appearance.FooterPanel.Options.UseFont = True
        Me.FinanceView.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FinanceView.Appearance.GroupFooter.Options.UseFont = True
        Me.FinanceView.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.FinanceView.Appearance.GroupRow.BackColor2 = System.Drawing.Color.SteelBlue
        Me.FinanceView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FinanceView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.FinanceView.Appearance.GroupRow.Options.UseBackColor = True
        Me.FinanceView.Appearance.GroupRow.Options.UseFont = True
        Me.FinanceView.Appearance.GroupRow.Options.UseForeColor = True
        Me.FinanceView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.FinanceTypeColumn, Me.DisplayOrderColumn, Me.DescriptionColumn, Me.WeeklyValueColumn, Me.FortnightlyValueColumn, Me.MonthlyValueColumn, Me.AnnualValueColumn})
        Me.FinanceView.GridControl = Me.IncomeGrid
        Me.FinanceView.GroupCount = 1
        Me.FinanceView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.FinanceView.GroupFormat = "[#image]{1} {2}"
        Me.FinanceView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WeeklyValue", Me.WeeklyValueColumn, "$ {0:f2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FortnightlyValue", Me.FortnightlyValueColumn, "$ {0:f2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MonthlyValue", Me.MonthlyValueColumn, "$ {0:f2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AnnualValue", Me.AnnualValueColumn, "$ {0:f2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Description", Me.DescriptionColumn, "", "Description")})
        Me.FinanceView.Name = "gridvwFinance"
        Me.FinanceView.NewItemRowText = "Add New Entry"
        Me.FinanceView.OptionsBehavior.AutoExpandAllGroups = True
        Me.FinanceView.OptionsCustomization.AllowGroup = False
        Me.FinanceView.OptionsDetail.AllowZoomDetail = False
        Me.FinanceView.OptionsMenu.EnableFooterMenu = False
        Me.FinanceView.OptionsMenu.EnableGroupPanelMenu = False
        Me.FinanceView.OptionsNavigation.AutoFocusNewRow = True
        Me.FinanceView.OptionsView.ShowDetailButtons = False
        Me.FinanceView.OptionsView.ShowFooter = True
        Me.FinanceView.OptionsView.ShowGroupPanel = False
        Me.FinanceView.OptionsView.ShowIndicator = False
        Me.FinanceView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.FinanceTypeColumn, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.DisplayOrderColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'IdColumn
        '
        Me.IdColumn.Caption = "ID"
        Me.IdColumn.FieldName = "ID"
        Me.IdColumn.Name = "colID"
        Me.IdColumn.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.IdColumn.OptionsFilter.AllowFilter = False
        '
        'FinanceTypeColumn
        '
        Me.FinanceTypeColumn.Caption = "Finance Type"
        Me.FinanceTypeColumn.FieldName = "FinanceType"
        Me.FinanceTypeColumn.Name = "colFinanceType"
        Me.FinanceTypeColumn.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        '
        'DisplayOrderColumn
        '
        Me.DisplayOrderColumn.Caption = "Order"
        Me.DisplayOrderColumn.FieldName = "DisplayOrder"
        Me.DisplayOrderColumn.Name = "colDisplayOrder"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Item Description"
        Me.DescriptionColumn.FieldName = "Description"
        Me.DescriptionColumn.Name = "colDescription"
        Me.DescriptionColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.DescriptionColumn.SummaryItem.Tag = "Description"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 150
        '
        'WeeklyValueColumn
        '
        Me.WeeklyValueColumn.Caption = "Weekly"
        Me.WeeklyValueColumn.DisplayFormat.FormatString = "c"
        Me.WeeklyValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.WeeklyValueColumn.FieldName = "WeeklyValue"
        Me.WeeklyValueColumn.GroupFormat.FormatString = "c"
        Me.WeeklyValueColumn.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.WeeklyValueColumn.Name = "colWeeklyValue"
        Me.WeeklyValueColumn.SummaryItem.DisplayFormat = "{0:c}"
        Me.WeeklyValueColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.WeeklyValueColumn.SummaryItem.Tag = "WeeklyValue"
        Me.WeeklyValueColumn.Tag = "WeeklyValue"
        Me.WeeklyValueColumn.Visible = True
        Me.WeeklyValueColumn.VisibleIndex = 1
        Me.WeeklyValueColumn.Width = 100
        '
        'FortnightlyValueColumn
        '
        Me.FortnightlyValueColumn.Caption = "Fortnightly"
        Me.FortnightlyValueColumn.DisplayFormat.FormatString = "c"
        Me.FortnightlyValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FortnightlyValueColumn.FieldName = "FortnightlyValue"
        Me.FortnightlyValueColumn.GroupFormat.FormatString = "c"
        Me.FortnightlyValueColumn.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FortnightlyValueColumn.Name = "colFortnightlyValue"
        Me.FortnightlyValueColumn.SummaryItem.DisplayFormat = "{0:c}"
        Me.FortnightlyValueColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.FortnightlyValueColumn.SummaryItem.Tag = "FortnightlyValue"
        Me.FortnightlyValueColumn.Tag = "FortnightlyValue"
        Me.FortnightlyValueColumn.Visible = True
        Me.FortnightlyValueColumn.VisibleIndex = 2
        Me.FortnightlyValueColumn.Width = 100
        '
        'MonthlyValueColumn
        '
        Me.MonthlyValueColumn.Caption = "Monthly"
        Me.MonthlyValueColumn.DisplayFormat.FormatString = "c"
        Me.MonthlyValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MonthlyValueColumn.FieldName = "MonthlyValue"
        Me.MonthlyValueColumn.GroupFormat.FormatString = "c"
        Me.MonthlyValueColumn.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MonthlyValueColumn.Name = "colMonthlyValue"
        Me.MonthlyValueColumn.SummaryItem.DisplayFormat = "{0:c}"
        Me.MonthlyValueColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.MonthlyValueColumn.SummaryItem.Tag = "MonthlyValue"
        Me.MonthlyValueColumn.Tag = "MonthlyValue"
        Me.MonthlyValueColumn.Visible = True
        Me.MonthlyValueColumn.VisibleIndex = 3
        Me.MonthlyValueColumn.Width = 100
        '
        'AnnualValueColumn
        '
        Me.AnnualValueColumn.Caption = "Annual"
        Me.AnnualValueColumn.DisplayFormat.FormatString = "c"
        Me.AnnualValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AnnualValueColumn.FieldName = "AnnualValue"
        Me.AnnualValueColumn.GroupFormat.FormatString = "c"
        Me.AnnualValueColumn.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AnnualValueColumn.Name = "colAnnualValue"
        Me.AnnualValueColumn.SummaryItem.DisplayFormat = "{0:c}"
        Me.AnnualValueColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.AnnualValueColumn.SummaryItem.Tag = "AnnualValue"
        Me.AnnualValueColumn.Tag = "AnnualValue"
        Me.AnnualValueColumn.Visible = True
        Me.AnnualValueColumn.VisibleIndex = 4
        Me.AnnualValueColumn.Width = 100
        '
        'Finances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.IncomeGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.DoubleBuffered = True
        Me.Name = "Finances"
        Me.Size = New System.Drawing.Size(813, 475)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncomeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinanceView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents NewIncomeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NewExpenseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents IncomeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FinanceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FinanceTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DisplayOrderColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WeeklyValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FortnightlyValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MonthlyValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AnnualValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReminderItem As DevExpress.XtraBars.BarButtonItem

End Class
