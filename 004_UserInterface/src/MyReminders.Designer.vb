<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyReminders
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
        Me.lstReminders = New System.Windows.Forms.ListBox()
        Me.butDone = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lstReminders
        '
        Me.lstReminders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstReminders.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstReminders.IntegralHeight = False
        Me.lstReminders.Name = "lstReminders"
        Me.lstReminders.TabIndex = 0
        '
        'butDone
        '
        Me.butDone.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.butDone.Name = "butDone"
        Me.butDone.TabIndex = 1
        Me.butDone.Text = "Mark as done"
        '
        'MyReminders
        '
        Me.Controls.Add(Me.lstReminders)
        Me.Controls.Add(Me.butDone)
        Me.Name = "MyReminders"
        Me.Size = New System.Drawing.Size(400, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstReminders As System.Windows.Forms.ListBox
    Friend WithEvents butDone As DevExpress.XtraEditors.SimpleButton
End Class
