<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupEmailConfirm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopupEmailConfirm))
        Me.butAccept = New DevExpress.XtraEditors.SimpleButton()
        Me.butReject = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'butAccept
        '
        Me.butAccept.Appearance.Options.UseTextOptions = True
        Me.butAccept.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.butAccept.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.butAccept, "butAccept")
        Me.butAccept.Name = "butAccept"
        '
        'butReject
        '
        Me.butReject.Appearance.Options.UseTextOptions = True
        Me.butReject.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.butReject.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.butReject, "butReject")
        Me.butReject.Name = "butReject"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = CType(resources.GetObject("LabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'frmPopupEmailConfirm
        '
        Me.AcceptButton = Me.butAccept
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butReject
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.butReject)
        Me.Controls.Add(Me.butAccept)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopupEmailConfirm"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents butAccept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butReject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
