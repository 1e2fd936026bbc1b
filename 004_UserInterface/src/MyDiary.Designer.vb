<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyDiary
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlPage = New DevExpress.XtraEditors.PanelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.butPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.TEXTEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.pnlPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPage
        '
        Me.pnlPage.Controls.Add(Me.lblDate)
        Me.pnlPage.Controls.Add(Me.DateEdit1)
        Me.pnlPage.Controls.Add(Me.butPrint)
        Me.pnlPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPage.Name = "pnlPage"
        Me.pnlPage.Size = New System.Drawing.Size(600, 40)
        Me.pnlPage.TabIndex = 0
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(10, 12)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.TabIndex = 0
        Me.lblDate.Text = "Page of"
        '
        'DateEdit1
        '
        Me.DateEdit1.Location = New System.Drawing.Point(70, 9)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Size = New System.Drawing.Size(150, 20)
        Me.DateEdit1.TabIndex = 1
        '
        'butPrint
        '
        Me.butPrint.Location = New System.Drawing.Point(235, 8)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(90, 23)
        Me.butPrint.TabIndex = 2
        Me.butPrint.Text = "Print"
        '
        'TEXTEdit1
        '
        Me.TEXTEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TEXTEdit1.Name = "TEXTEdit1"
        Me.TEXTEdit1.TabIndex = 3
        '
        'MyDiary
        '
        Me.Controls.Add(Me.TEXTEdit1)
        Me.Controls.Add(Me.pnlPage)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "MyDiary"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.pnlPage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPage As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents butPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TEXTEdit1 As DevExpress.XtraEditors.MemoEdit
End Class
