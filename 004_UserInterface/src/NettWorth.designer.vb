<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NettWorth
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
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar
        Me.NewAssetItem = New DevExpress.XtraBars.BarButtonItem
        Me.NewLiabilityItem = New DevExpress.XtraBars.BarButtonItem
        Me.DeleteRecordItem = New DevExpress.XtraBars.BarButtonItem
        Me.ReminderItem = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockTop = New DevExpress.XtraBars.BarDockControl
        Me.BarDockBottom = New DevExpress.XtraBars.BarDockControl
        Me.BarDockLeft = New DevExpress.XtraBars.BarDockControl
        Me.BarDockRight = New DevExpress.XtraBars.BarDockControl
        Me.YearsSpinEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        Me.NettWorthGrid = New DevExpress.XtraGrid.GridControl
        Me.NetWorthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinanceView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TypeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DefaultGrowthRateColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LoanTermYearsColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LoanInterestRateColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LoanTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LoanAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LoanAmountPopupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
        Me.LoanSetupPopup = New DevExpress.XtraEditors.PopupContainerControl
        Me.Label7 = New DevExpress.XtraEditors.LabelControl
        Me.LoanStartingYearEdit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label6 = New DevExpress.XtraEditors.LabelControl
        Me.SetupMortgageButton = New DevExpress.XtraEditors.SimpleButton
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.LoanTypeEdit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.LoanInterestRateEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.LoanAmountEdit = New DevExpress.XtraEditors.TextEdit
        Me.LoanTermYearsEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.ErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearsSpinEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NettWorthGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetWorthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinanceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanAmountPopupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanSetupPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LoanSetupPopup.SuspendLayout()
        CType(Me.LoanStartingYearEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanTypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanInterestRateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoanTermYearsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.AllowQuickCustomization = False
        Me.BarManager.AllowShowToolbarsPopup = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar})
        Me.BarManager.DockControls.Add(Me.BarDockTop)
        Me.BarManager.DockControls.Add(Me.BarDockBottom)
        Me.BarManager.DockControls.Add(Me.BarDockLeft)
        Me.BarManager.DockControls.Add(Me.BarDockRight)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.NewAssetItem, Me.NewLiabilityItem, Me.DeleteRecordItem, Me.ReminderItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 7
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.YearsSpinEdit})
        '
        'MainBar
        '
        Me.MainBar.BarName = "Menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewAssetItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewLiabilityItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReminderItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DisableClose = True
        Me.MainBar.OptionsBar.DisableCustomization = True
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Menu"
        '
        'NewAssetItem
        '
        Me.NewAssetItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.NewAssetItem.Caption = "Add New Asset"
        Me.NewAssetItem.Id = 0
        Me.NewAssetItem.Name = "itmNewAsset"
        '
        'NewLiabilityItem
        '
        Me.NewLiabilityItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.NewLiabilityItem.Caption = "Add New Liability"
        Me.NewLiabilityItem.Id = 1
        Me.NewLiabilityItem.Name = "itmNewLiability"
        '
        'DeleteRecordItem
        '
        Me.DeleteRecordItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.DeleteRecordItem.Caption = "Delete Selected Row"
        Me.DeleteRecordItem.Id = 2
        Me.DeleteRecordItem.Name = "itmDeleteRecord"
        '
        'ReminderItem
        '
        Me.ReminderItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.ReminderItem.Caption = "Reminder"
        Me.ReminderItem.Id = 6
        Me.ReminderItem.Name = "itmReminder"
        '
        'BarDockTop
        '
        Me.BarDockTop.CausesValidation = False
        Me.BarDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockTop.Size = New System.Drawing.Size(813, 26)
        '
        'BarDockBottom
        '
        Me.BarDockBottom.CausesValidation = False
        Me.BarDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockBottom.Location = New System.Drawing.Point(0, 475)
        Me.BarDockBottom.Size = New System.Drawing.Size(813, 0)
        '
        'BarDockLeft
        '
        Me.BarDockLeft.CausesValidation = False
        Me.BarDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockLeft.Location = New System.Drawing.Point(0, 26)
        Me.BarDockLeft.Size = New System.Drawing.Size(0, 449)
        '
        'BarDockRight
        '
        Me.BarDockRight.CausesValidation = False
        Me.BarDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockRight.Location = New System.Drawing.Point(813, 26)
        Me.BarDockRight.Size = New System.Drawing.Size(0, 449)
        '
        'YearsSpinEdit
        '
        Me.YearsSpinEdit.AutoHeight = False
        Me.YearsSpinEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.YearsSpinEdit.IsFloatValue = False
        Me.YearsSpinEdit.Mask.EditMask = "N00"
        Me.YearsSpinEdit.MaxValue = New Decimal(New Integer() {25, 0, 0, 0})
        Me.YearsSpinEdit.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.YearsSpinEdit.Name = "spinYears"
        '
        'NettWorthGrid
        '
        Me.NettWorthGrid.DataSource = Me.NetWorthBindingSource
        Me.NettWorthGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NettWorthGrid.Location = New System.Drawing.Point(0, 26)
        Me.NettWorthGrid.MainView = Me.FinanceView
        Me.NettWorthGrid.Name = "gridControlIncome"
        Me.NettWorthGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LoanAmountPopupEdit})
        Me.NettWorthGrid.Size = New System.Drawing.Size(813, 449)
        Me.NettWorthGrid.TabIndex = 5
        Me.NettWorthGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FinanceView})
        '
        'NetWorthBindingSource
        '
        Me.NetWorthBindingSource.DataMember = "NettWorth"
        Me.NetWorthBindingSource.DataSource = GetType(DataDictionary.XMLData)
        '
        'FinanceView
        '
        Me.FinanceView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.FinanceView.Appearance.FooterPanel.Options.UseFont = True
        Me.FinanceView.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.FinanceView.Appearance.GroupFooter.Options.UseFont = True
        Me.FinanceView.Appearance.GroupRow.BackColor = System.Drawing.Color.LightSteelBlue
        Me.FinanceView.Appearance.GroupRow.BackColor2 = System.Drawing.Color.SteelBlue
        Me.FinanceView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FinanceView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.FinanceView.Appearance.GroupRow.Options.UseBackColor = True
        Me.FinanceView.Appearance.GroupRow.Options.UseFont = True
        Me.FinanceView.Appearance.GroupRow.Options.UseForeColor = True
        Me.FinanceView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.DescriptionColumn, Me.TypeColumn, Me.DefaultGrowthRateColumn, Me.LoanTermYearsColumn, Me.LoanInterestRateColumn, Me.LoanTypeColumn, Me.LoanAmountColumn})
        Me.FinanceView.GridControl = Me.NettWorthGrid
        Me.FinanceView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.FinanceView.GroupFormat = "{1} {2}"
        Me.FinanceView.Name = "gridvwFinance"
        Me.FinanceView.OptionsBehavior.AutoExpandAllGroups = True
        Me.FinanceView.OptionsCustomization.AllowGroup = False
        Me.FinanceView.OptionsMenu.EnableFooterMenu = False
        Me.FinanceView.OptionsNavigation.AutoFocusNewRow = True
        Me.FinanceView.OptionsView.ColumnAutoWidth = False
        Me.FinanceView.OptionsView.ShowDetailButtons = False
        Me.FinanceView.OptionsView.ShowFooter = True
        Me.FinanceView.OptionsView.ShowGroupPanel = False
        Me.FinanceView.OptionsView.ShowIndicator = False
        '
        'IdColumn
        '
        Me.IdColumn.Caption = "ID"
        Me.IdColumn.FieldName = "ID"
        Me.IdColumn.Name = "colID"
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 0
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Description"
        Me.DescriptionColumn.FieldName = "Description"
        Me.DescriptionColumn.Name = "colDescription"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        '
        'TypeColumn
        '
        Me.TypeColumn.Caption = "Type"
        Me.TypeColumn.FieldName = "Type"
        Me.TypeColumn.Name = "colType"
        Me.TypeColumn.Visible = True
        Me.TypeColumn.VisibleIndex = 2
        '
        'DefaultGrowthRateColumn
        '
        Me.DefaultGrowthRateColumn.Caption = "Default Growth Rate %"
        Me.DefaultGrowthRateColumn.FieldName = "DefaultGrowthRate"
        Me.DefaultGrowthRateColumn.Name = "colDefaultGrowthRate"
        Me.DefaultGrowthRateColumn.Visible = True
        Me.DefaultGrowthRateColumn.VisibleIndex = 3
        '
        'LoanTermYearsColumn
        '
        Me.LoanTermYearsColumn.Caption = "Term in Years"
        Me.LoanTermYearsColumn.FieldName = "LoanTermYears"
        Me.LoanTermYearsColumn.Name = "colLoanTermYears"
        Me.LoanTermYearsColumn.Visible = True
        Me.LoanTermYearsColumn.VisibleIndex = 4
        '
        'LoanInterestRateColumn
        '
        Me.LoanInterestRateColumn.Caption = "Interest Rate %"
        Me.LoanInterestRateColumn.FieldName = "LoanInterestRatePA"
        Me.LoanInterestRateColumn.Name = "colLoanInterestRatePA"
        Me.LoanInterestRateColumn.Visible = True
        Me.LoanInterestRateColumn.VisibleIndex = 5
        '
        'LoanTypeColumn
        '
        Me.LoanTypeColumn.Caption = "Type of Loan"
        Me.LoanTypeColumn.FieldName = "LoanType"
        Me.LoanTypeColumn.Name = "colLoanType"
        Me.LoanTypeColumn.Visible = True
        Me.LoanTypeColumn.VisibleIndex = 6
        '
        'LoanAmountColumn
        '
        Me.LoanAmountColumn.Caption = "Loan Amount"
        Me.LoanAmountColumn.FieldName = "LoanAmount"
        Me.LoanAmountColumn.Name = "colLoanAmount"
        Me.LoanAmountColumn.Visible = True
        Me.LoanAmountColumn.VisibleIndex = 7
        '
        'LoanAmountPopupEdit
        '
        Me.LoanAmountPopupEdit.AutoHeight = False
        Me.LoanAmountPopupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.LoanAmountPopupEdit.CloseOnLostFocus = False
        Me.LoanAmountPopupEdit.CloseOnOuterMouseClick = False
        Me.LoanAmountPopupEdit.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None)
        Me.LoanAmountPopupEdit.DisplayFormat.FormatString = "n2"
        Me.LoanAmountPopupEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LoanAmountPopupEdit.Name = "rpLoanAmountRepositoryPopupContainerEdit"
        Me.LoanAmountPopupEdit.PopupControl = Me.LoanSetupPopup
        '
        'LoanSetupPopup
        '
        Me.LoanSetupPopup.Controls.Add(Me.Label7)
        Me.LoanSetupPopup.Controls.Add(Me.LoanStartingYearEdit)
        Me.LoanSetupPopup.Controls.Add(Me.Label6)
        Me.LoanSetupPopup.Controls.Add(Me.SetupMortgageButton)
        Me.LoanSetupPopup.Controls.Add(Me.Label5)
        Me.LoanSetupPopup.Controls.Add(Me.LoanTypeEdit)
        Me.LoanSetupPopup.Controls.Add(Me.Label4)
        Me.LoanSetupPopup.Controls.Add(Me.LoanInterestRateEdit)
        Me.LoanSetupPopup.Controls.Add(Me.Label3)
        Me.LoanSetupPopup.Controls.Add(Me.LoanAmountEdit)
        Me.LoanSetupPopup.Controls.Add(Me.LoanTermYearsEdit)
        Me.LoanSetupPopup.Controls.Add(Me.Label2)
        Me.LoanSetupPopup.Controls.Add(Me.Label1)
        Me.LoanSetupPopup.Location = New System.Drawing.Point(121, 176)
        Me.LoanSetupPopup.Name = "LoanSetupPopupContainerControl"
        Me.LoanSetupPopup.Size = New System.Drawing.Size(352, 232)
        Me.LoanSetupPopup.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(262, 40)
        Me.Label7.Name = "LabelControl7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Year(s)"
        '
        'LoanStartingYearEdit
        '
        Me.LoanStartingYearEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NetWorthBindingSource, "LoanBeginsYear", True))
        Me.LoanStartingYearEdit.Location = New System.Drawing.Point(156, 63)
        Me.LoanStartingYearEdit.Name = "LoanStartingYearComboBoxEdit"
        Me.LoanStartingYearEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LoanStartingYearEdit.Size = New System.Drawing.Size(100, 20)
        Me.LoanStartingYearEdit.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(23, 66)
        Me.Label6.Name = "LabelControl6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Loan Starting Year"
        '
        'SetupMortgageButton
        '
        Me.SetupMortgageButton.Location = New System.Drawing.Point(139, 197)
        Me.SetupMortgageButton.Name = "btnSetupMortgage"
        Me.SetupMortgageButton.Size = New System.Drawing.Size(75, 23)
        Me.SetupMortgageButton.TabIndex = 10
        Me.SetupMortgageButton.TabStop = False
        Me.SetupMortgageButton.Text = "Ok"
        '
        'Label5
        '
        Me.Label5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Appearance.Options.UseFont = True
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "LabelControl5"
        Me.Label5.Size = New System.Drawing.Size(133, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Setup Mortgage / Loan"
        '
        'LoanTypeEdit
        '
        Me.LoanTypeEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NetWorthBindingSource, "LoanType", True))
        Me.LoanTypeEdit.Location = New System.Drawing.Point(156, 141)
        Me.LoanTypeEdit.Name = "LoanTypeComboBoxEdit"
        Me.LoanTypeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LoanTypeEdit.Size = New System.Drawing.Size(167, 20)
        Me.LoanTypeEdit.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(23, 144)
        Me.Label4.Name = "LabelControl4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Type of Mortgage / Loan"
        '
        'LoanInterestRateEdit
        '
        Me.LoanInterestRateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NetWorthBindingSource, "LoanInterestRatePA", True))
        Me.LoanInterestRateEdit.Location = New System.Drawing.Point(156, 115)
        Me.LoanInterestRateEdit.Name = "LoanInterestRateTextEdit"
        Me.LoanInterestRateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LoanInterestRateEdit.Size = New System.Drawing.Size(100, 20)
        Me.LoanInterestRateEdit.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(23, 118)
        Me.Label3.Name = "LabelControl3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Interest Rate PA %"
        '
        'LoanAmountEdit
        '
        Me.LoanAmountEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NetWorthBindingSource, "LoanAmount", True))
        Me.LoanAmountEdit.Location = New System.Drawing.Point(156, 37)
        Me.LoanAmountEdit.Name = "LoanAmountTextEdit"
        Me.LoanAmountEdit.Properties.DisplayFormat.FormatString = "n2"
        Me.LoanAmountEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LoanAmountEdit.Size = New System.Drawing.Size(100, 20)
        Me.LoanAmountEdit.TabIndex = 1
        '
        'LoanTermYearsEdit
        '
        Me.LoanTermYearsEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NetWorthBindingSource, "LoanTermYears", True))
        Me.LoanTermYearsEdit.Location = New System.Drawing.Point(156, 89)
        Me.LoanTermYearsEdit.Name = "LoanTermYearsTextEdit"
        Me.LoanTermYearsEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LoanTermYearsEdit.Size = New System.Drawing.Size(100, 20)
        Me.LoanTermYearsEdit.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 40)
        Me.Label2.Name = "LabelControl2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Initial Loan Amount $"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(23, 92)
        Me.Label1.Name = "LabelControl1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Term in Years"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'NettWorth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.LoanSetupPopup)
        Me.Controls.Add(Me.NettWorthGrid)
        Me.Controls.Add(Me.BarDockLeft)
        Me.Controls.Add(Me.BarDockRight)
        Me.Controls.Add(Me.BarDockBottom)
        Me.Controls.Add(Me.BarDockTop)
        Me.DoubleBuffered = True
        Me.Name = "NettWorth"
        Me.Size = New System.Drawing.Size(813, 475)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearsSpinEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NettWorthGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetWorthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinanceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanAmountPopupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanSetupPopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LoanSetupPopup.ResumeLayout(False)
        Me.LoanSetupPopup.PerformLayout()
        CType(Me.LoanStartingYearEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanTypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanInterestRateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoanTermYearsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents NewAssetItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NewLiabilityItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents NettWorthGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FinanceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DeleteRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents YearsSpinEdit As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents NetWorthBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LoanSetupPopup As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents LoanAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LoanTermYearsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoanTypeEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoanInterestRateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoanAmountPopupEdit As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents ErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DefaultGrowthRateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoanTermYearsColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoanInterestRateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoanTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoanAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SetupMortgageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoanStartingYearEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReminderItem As DevExpress.XtraBars.BarButtonItem
End Class
