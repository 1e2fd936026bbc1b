<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenseActivation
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
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lnkPurchase = New System.Windows.Forms.LinkLabel()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(12, 12)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(420, 120)
        Me.lblMessage.TabIndex = 0
        '
        'lnkPurchase
        '
        Me.lnkPurchase.AutoSize = True
        Me.lnkPurchase.Location = New System.Drawing.Point(12, 140)
        Me.lnkPurchase.Name = "lnkPurchase"
        Me.lnkPurchase.TabIndex = 1
        Me.lnkPurchase.TabStop = True
        Me.lnkPurchase.Text = "Purchase a licence"
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.Location = New System.Drawing.Point(357, 170)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(75, 23)
        Me.butClose.TabIndex = 2
        Me.butClose.Text = "Close"
        '
        'frmLicenseActivation
        '
        Me.AcceptButton = Me.butClose
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(444, 205)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lnkPurchase)
        Me.Controls.Add(Me.butClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicenseActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licence Activation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lnkPurchase As System.Windows.Forms.LinkLabel
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
End Class
