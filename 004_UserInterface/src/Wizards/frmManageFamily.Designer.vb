Namespace Wizards

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmManageFamily
        Inherits DevExpress.XtraEditors.XtraForm

        'Form overrides dispose to clean up the component list.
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
            Me.lstMembers = New System.Windows.Forms.ListBox()
            Me.txtName = New DevExpress.XtraEditors.TextEdit()
            Me.butAdd = New DevExpress.XtraEditors.SimpleButton()
            Me.butRename = New DevExpress.XtraEditors.SimpleButton()
            Me.butRemove = New DevExpress.XtraEditors.SimpleButton()
            Me.butClose = New DevExpress.XtraEditors.SimpleButton()
            Me.SuspendLayout()
            '
            'lstMembers
            '
            Me.lstMembers.Location = New System.Drawing.Point(12, 12)
            Me.lstMembers.Name = "lstMembers"
            Me.lstMembers.Size = New System.Drawing.Size(200, 160)
            Me.lstMembers.TabIndex = 0
            '
            'txtName
            '
            Me.txtName.Location = New System.Drawing.Point(12, 180)
            Me.txtName.Name = "txtName"
            Me.txtName.Size = New System.Drawing.Size(200, 20)
            Me.txtName.TabIndex = 1
            '
            'butAdd
            '
            Me.butAdd.Location = New System.Drawing.Point(225, 12)
            Me.butAdd.Name = "butAdd"
            Me.butAdd.Size = New System.Drawing.Size(90, 23)
            Me.butAdd.TabIndex = 2
            Me.butAdd.Text = "Add"
            '
            'butRename
            '
            Me.butRename.Location = New System.Drawing.Point(225, 41)
            Me.butRename.Name = "butRename"
            Me.butRename.Size = New System.Drawing.Size(90, 23)
            Me.butRename.TabIndex = 3
            Me.butRename.Text = "Rename"
            '
            'butRemove
            '
            Me.butRemove.Location = New System.Drawing.Point(225, 70)
            Me.butRemove.Name = "butRemove"
            Me.butRemove.Size = New System.Drawing.Size(90, 23)
            Me.butRemove.TabIndex = 4
            Me.butRemove.Text = "Remove"
            '
            'butClose
            '
            Me.butClose.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.butClose.Location = New System.Drawing.Point(225, 177)
            Me.butClose.Name = "butClose"
            Me.butClose.Size = New System.Drawing.Size(90, 23)
            Me.butClose.TabIndex = 5
            Me.butClose.Text = "Close"
            '
            'frmManageFamily
            '
            Me.CancelButton = Me.butClose
            Me.ClientSize = New System.Drawing.Size(327, 212)
            Me.Controls.Add(Me.lstMembers)
            Me.Controls.Add(Me.txtName)
            Me.Controls.Add(Me.butAdd)
            Me.Controls.Add(Me.butRename)
            Me.Controls.Add(Me.butRemove)
            Me.Controls.Add(Me.butClose)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmManageFamily"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Manage Family"
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents lstMembers As System.Windows.Forms.ListBox
        Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
        Friend WithEvents butAdd As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents butRename As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents butRemove As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    End Class

End Namespace
