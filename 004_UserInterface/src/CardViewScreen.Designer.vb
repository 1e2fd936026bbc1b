<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CardViewScreen
    Inherits GridViewScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RecordsCardView = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordsCardView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RecordsGrid
        '
        Me.RecordsGrid.MainView = Me.RecordsCardView
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsCardView})
        '
        'RecordsCardView
        '
        Me.RecordsCardView.CardMinSize = New System.Drawing.Size(360, 0)
        Me.RecordsCardView.GridControl = Me.RecordsGrid
        Me.RecordsCardView.Name = "layoutvwRecords"
        Me.RecordsCardView.OptionsView.ShowCardCaption = False
        Me.RecordsCardView.OptionsView.ShowHeaderPanel = False
        '
        'CardViewScreen
        '
        Me.Name = "CardViewScreen"
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordsCardView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RecordsCardView As DevExpress.XtraGrid.Views.Layout.LayoutView

End Class
