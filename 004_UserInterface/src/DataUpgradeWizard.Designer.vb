<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataUpgradeWizard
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblLicence = New System.Windows.Forms.Label()
        Me.lblUpgrade = New System.Windows.Forms.Label()
        Me.butPurchase = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(20, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Upgrade your subscription"
        '
        'lblLicence
        '
        Me.lblLicence.AutoSize = True
        Me.lblLicence.Location = New System.Drawing.Point(20, 60)
        Me.lblLicence.Name = "lblLicence"
        Me.lblLicence.TabIndex = 1
        '
        'lblUpgrade
        '
        Me.lblUpgrade.Location = New System.Drawing.Point(20, 90)
        Me.lblUpgrade.Name = "lblUpgrade"
        Me.lblUpgrade.Size = New System.Drawing.Size(420, 50)
        Me.lblUpgrade.TabIndex = 2
        Me.lblUpgrade.Text = "Buy a licence key on our web site to upgrade your subscription, then activate it with the Activation Wizard on the services page."
        '
        'butPurchase
        '
        Me.butPurchase.Location = New System.Drawing.Point(20, 150)
        Me.butPurchase.Name = "butPurchase"
        Me.butPurchase.Size = New System.Drawing.Size(210, 30)
        Me.butPurchase.TabIndex = 3
        Me.butPurchase.Text = "Buy a licence key"
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(240, 150)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(125, 30)
        Me.butCancel.TabIndex = 4
        Me.butCancel.Text = "Cancel"
        '
        'DataUpgradeWizard
        '
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblLicence)
        Me.Controls.Add(Me.lblUpgrade)
        Me.Controls.Add(Me.butPurchase)
        Me.Controls.Add(Me.butCancel)
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Name = "DataUpgradeWizard"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblLicence As System.Windows.Forms.Label
    Friend WithEvents lblUpgrade As System.Windows.Forms.Label
    Friend WithEvents butPurchase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
End Class
