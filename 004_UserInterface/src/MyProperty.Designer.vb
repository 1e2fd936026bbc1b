<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyProperty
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
        Me.grdMyProperty = New DevExpress.XtraGrid.GridControl()
        Me.bsMain = New System.Windows.Forms.BindingSource(Me.components)
        Me.MyPropertyGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCurrentValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdMyProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyPropertyGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdMyProperty
        '
        Me.grdMyProperty.DataSource = Me.bsMain
        Me.grdMyProperty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMyProperty.EmbeddedNavigator.Name = ""
        Me.grdMyProperty.Location = New System.Drawing.Point(0, 0)
        Me.grdMyProperty.MainView = Me.MyPropertyGridView
        Me.grdMyProperty.Name = "grdMyProperty"
        Me.grdMyProperty.Size = New System.Drawing.Size(889, 491)
        Me.grdMyProperty.TabIndex = 0
        Me.grdMyProperty.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MyPropertyGridView})
        '
        'bsMain
        '
        Me.bsMain.DataMember = "dtSummary"
        Me.bsMain.DataSource = GetType(DataDictionary.dsMyProperty)
        '
        'MyPropertyGridView
        '
        Me.MyPropertyGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTitle, Me.colDescription, Me.colCurrentValuation})
        Me.MyPropertyGridView.GridControl = Me.grdMyProperty
        Me.MyPropertyGridView.GroupCount = 1
        Me.MyPropertyGridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentValuation", Nothing, "")})
        Me.MyPropertyGridView.Name = "MyPropertyGridView"
        Me.MyPropertyGridView.OptionsBehavior.Editable = False
        Me.MyPropertyGridView.OptionsCustomization.AllowColumnMoving = False
        Me.MyPropertyGridView.OptionsCustomization.AllowGroup = False
        Me.MyPropertyGridView.OptionsView.ShowFooter = True
        Me.MyPropertyGridView.OptionsView.ShowGroupPanel = False
        Me.MyPropertyGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTitle, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colTitle
        '
        Me.colTitle.Caption = "Title"
        Me.colTitle.FieldName = "Title"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.OptionsColumn.ShowInCustomizationForm = False
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 0
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.ShowInCustomizationForm = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 0
        '
        'colCurrentValuation
        '
        Me.colCurrentValuation.Caption = "Current Valuation"
        Me.colCurrentValuation.DisplayFormat.FormatString = "c0"
        Me.colCurrentValuation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCurrentValuation.FieldName = "CurrentValuation"
        Me.colCurrentValuation.Name = "colCurrentValuation"
        Me.colCurrentValuation.OptionsColumn.ShowInCustomizationForm = False
        Me.colCurrentValuation.SummaryItem.DisplayFormat = "{0:c0}"
        Me.colCurrentValuation.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colCurrentValuation.Visible = True
        Me.colCurrentValuation.VisibleIndex = 1
        '
        'MyProperty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdMyProperty)
        Me.Name = "MyProperty"
        Me.Size = New System.Drawing.Size(889, 491)
        CType(Me.grdMyProperty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyPropertyGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdMyProperty As DevExpress.XtraGrid.GridControl
    Friend WithEvents MyPropertyGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bsMain As System.Windows.Forms.BindingSource
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCurrentValuation As DevExpress.XtraGrid.Columns.GridColumn

End Class
