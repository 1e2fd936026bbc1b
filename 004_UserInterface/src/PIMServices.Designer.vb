<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PIMServices
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the UserControl Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SecurityButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TellButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AccountInfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UpgradePanel = New DevExpress.XtraEditors.PanelControl()
        Me.UpgradeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UpgradeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActivationPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ActivationButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActivationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactPanel = New DevExpress.XtraEditors.PanelControl()
        Me.ContactButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ContactLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TellPanel = New DevExpress.XtraEditors.PanelControl()
        Me.TellFriendsLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.TellLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecurityPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SecurityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SystemPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SystemLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SystemButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AccountPanel = New DevExpress.XtraEditors.PanelControl()
        Me.AccountLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.UpgradePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UpgradePanel.SuspendLayout()
        CType(Me.ActivationPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActivationPanel.SuspendLayout()
        CType(Me.ContactPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContactPanel.SuspendLayout()
        CType(Me.ContactLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TellPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TellPanel.SuspendLayout()
        CType(Me.TellFriendsLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecurityPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecurityPanel.SuspendLayout()
        CType(Me.SystemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SystemPanel.SuspendLayout()
        CType(Me.AccountPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccountPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SecurityButton
        '
        Me.SecurityButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.SecurityButton.Location = New System.Drawing.Point(104, 23)
        Me.SecurityButton.Name = "btnSecurity"
        Me.SecurityButton.Size = New System.Drawing.Size(210, 23)
        Me.SecurityButton.TabIndex = 16
        Me.SecurityButton.Text = "Security Options"
        Me.SecurityButton.ToolTip = "Security Preference options."
        '
        'TellButton
        '
        Me.TellButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TellButton.Location = New System.Drawing.Point(105, 23)
        Me.TellButton.Name = "btnTell"
        Me.TellButton.Size = New System.Drawing.Size(210, 23)
        Me.TellButton.TabIndex = 15
        Me.TellButton.Text = "Recommend to a Friend"
        '
        'AccountInfoButton
        '
        Me.AccountInfoButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AccountInfoButton.Location = New System.Drawing.Point(104, 22)
        Me.AccountInfoButton.Name = "btnAccountInfo"
        Me.AccountInfoButton.Size = New System.Drawing.Size(210, 23)
        Me.AccountInfoButton.TabIndex = 9
        Me.AccountInfoButton.Text = "Account Information"
        Me.AccountInfoButton.ToolTip = "View your account information."
        '
        'MainPanel
        '
        Me.MainPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MainPanel.Appearance.BackColor = System.Drawing.Color.White
        Me.MainPanel.Appearance.Options.UseBackColor = True
        Me.MainPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.MainPanel.Controls.Add(Me.CancelButton)
        Me.MainPanel.Controls.Add(Me.UpgradePanel)
        Me.MainPanel.Controls.Add(Me.ActivationPanel)
        Me.MainPanel.Controls.Add(Me.ContactPanel)
        Me.MainPanel.Controls.Add(Me.TellPanel)
        Me.MainPanel.Controls.Add(Me.SecurityPanel)
        Me.MainPanel.Controls.Add(Me.SystemPanel)
        Me.MainPanel.Controls.Add(Me.AccountPanel)
        Me.MainPanel.Location = New System.Drawing.Point(99, 30)
        Me.MainPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.MainPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MainPanel.Name = "pnlMain"
        Me.MainPanel.Size = New System.Drawing.Size(600, 502)
        Me.MainPanel.TabIndex = 17
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.Location = New System.Drawing.Point(530, 473)
        Me.CancelButton.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(64, 23)
        Me.CancelButton.TabIndex = 27
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "Exit"
        '
        'UpgradePanel
        '
        Me.UpgradePanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UpgradePanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.UpgradePanel.Controls.Add(Me.UpgradeButton)
        Me.UpgradePanel.Controls.Add(Me.UpgradeLabel)
        Me.UpgradePanel.Location = New System.Drawing.Point(91, 378)
        Me.UpgradePanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.UpgradePanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.UpgradePanel.Name = "PanelControl1"
        Me.UpgradePanel.Size = New System.Drawing.Size(418, 52)
        Me.UpgradePanel.TabIndex = 26
        '
        'UpgradeButton
        '
        Me.UpgradeButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.UpgradeButton.Location = New System.Drawing.Point(104, 23)
        Me.UpgradeButton.Name = "btnUpgrade"
        Me.UpgradeButton.Size = New System.Drawing.Size(210, 23)
        Me.UpgradeButton.TabIndex = 21
        Me.UpgradeButton.Text = "Upgrade Wizard"
        Me.UpgradeButton.ToolTip = "Upgrade your subscription here."
        '
        'UpgradeLabel
        '
        Me.UpgradeLabel.Appearance.Options.UseTextOptions = True
        Me.UpgradeLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UpgradeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UpgradeLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.UpgradeLabel.Location = New System.Drawing.Point(3, 3)
        Me.UpgradeLabel.Name = "lblUpgrade"
        Me.UpgradeLabel.Size = New System.Drawing.Size(412, 13)
        Me.UpgradeLabel.TabIndex = 20
        Me.UpgradeLabel.Text = "Upgrade Wizard - Upgrade your Subscription here."
        '
        'ActivationPanel
        '
        Me.ActivationPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ActivationPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.ActivationPanel.Controls.Add(Me.ActivationButton)
        Me.ActivationPanel.Controls.Add(Me.ActivationLabel)
        Me.ActivationPanel.Location = New System.Drawing.Point(91, 320)
        Me.ActivationPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ActivationPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ActivationPanel.Name = "pnlActivation"
        Me.ActivationPanel.Size = New System.Drawing.Size(418, 52)
        Me.ActivationPanel.TabIndex = 25
        '
        'ActivationButton
        '
        Me.ActivationButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ActivationButton.Location = New System.Drawing.Point(104, 23)
        Me.ActivationButton.Name = "btnActivation"
        Me.ActivationButton.Size = New System.Drawing.Size(210, 23)
        Me.ActivationButton.TabIndex = 21
        Me.ActivationButton.Text = "Activation Wizard"
        Me.ActivationButton.ToolTip = "Activate software here."
        '
        'ActivationLabel
        '
        Me.ActivationLabel.Appearance.Options.UseTextOptions = True
        Me.ActivationLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ActivationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ActivationLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ActivationLabel.Location = New System.Drawing.Point(3, 3)
        Me.ActivationLabel.Name = "lblActivation"
        Me.ActivationLabel.Size = New System.Drawing.Size(412, 13)
        Me.ActivationLabel.TabIndex = 20
        Me.ActivationLabel.Text = "Activation Wizard - Activate your software here."
        '
        'ContactPanel
        '
        Me.ContactPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ContactPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.ContactPanel.Controls.Add(Me.ContactButton)
        Me.ContactPanel.Controls.Add(Me.ContactLink)
        Me.ContactPanel.Controls.Add(Me.ContactLabel)
        Me.ContactPanel.Location = New System.Drawing.Point(91, 262)
        Me.ContactPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ContactPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ContactPanel.Name = "pnlContact"
        Me.ContactPanel.Size = New System.Drawing.Size(418, 52)
        Me.ContactPanel.TabIndex = 24
        '
        'ContactButton
        '
        Me.ContactButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ContactButton.Location = New System.Drawing.Point(104, 23)
        Me.ContactButton.Name = "btnContact"
        Me.ContactButton.Size = New System.Drawing.Size(210, 23)
        Me.ContactButton.TabIndex = 21
        Me.ContactButton.Text = "Contact Us"
        Me.ContactButton.ToolTip = "E-mail us with your questions and comments. For troubleshooting help, please check frequently asked questions first."
        '
        'ContactLink
        '
        Me.ContactLink.EditValue = My.MySettings.Default.SupportEmail
        Me.ContactLink.Location = New System.Drawing.Point(6, 6)
        Me.ContactLink.Name = "hypContact"
        Me.ContactLink.Properties.Appearance.Options.UseTextOptions = True
        Me.ContactLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ContactLink.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ContactLink.Properties.Caption = "Contact Us"
        Me.ContactLink.Size = New System.Drawing.Size(38, 18)
        Me.ContactLink.TabIndex = 23
        Me.ContactLink.Visible = False
        '
        'ContactLabel
        '
        Me.ContactLabel.Appearance.Options.UseTextOptions = True
        Me.ContactLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ContactLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ContactLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContactLabel.Location = New System.Drawing.Point(3, 3)
        Me.ContactLabel.Name = "lblContact"
        Me.ContactLabel.Size = New System.Drawing.Size(412, 13)
        Me.ContactLabel.TabIndex = 20
        Me.ContactLabel.Text = "Contact Us - E-mail us with your questions and comments. For troubleshooting help, please check frequently asked questions first."
        '
        'TellPanel
        '
        Me.TellPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TellPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.TellPanel.Controls.Add(Me.TellFriendsLink)
        Me.TellPanel.Controls.Add(Me.TellLabel)
        Me.TellPanel.Controls.Add(Me.TellButton)
        Me.TellPanel.Location = New System.Drawing.Point(91, 204)
        Me.TellPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.TellPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TellPanel.Name = "pnlTell"
        Me.TellPanel.Size = New System.Drawing.Size(418, 52)
        Me.TellPanel.TabIndex = 23
        '
        'TellFriendsLink
        '
        Me.TellFriendsLink.EditValue = My.MySettings.Default.PimTellFriends
        Me.TellFriendsLink.Location = New System.Drawing.Point(6, 28)
        Me.TellFriendsLink.Name = "hypTellFriends"
        Me.TellFriendsLink.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TellFriendsLink.Size = New System.Drawing.Size(50, 18)
        Me.TellFriendsLink.TabIndex = 21
        Me.TellFriendsLink.Visible = False
        '
        'TellLabel
        '
        Me.TellLabel.Appearance.Options.UseTextOptions = True
        Me.TellLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TellLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TellLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TellLabel.Location = New System.Drawing.Point(3, 3)
        Me.TellLabel.Name = "lblTell"
        Me.TellLabel.Size = New System.Drawing.Size(412, 19)
        Me.TellLabel.TabIndex = 20
        Me.TellLabel.Text = "Tell Friends - Tell your friends about Personal info~SAFE."
        '
        'SecurityPanel
        '
        Me.SecurityPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SecurityPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.SecurityPanel.Controls.Add(Me.SecurityLabel)
        Me.SecurityPanel.Controls.Add(Me.SecurityButton)
        Me.SecurityPanel.Location = New System.Drawing.Point(91, 146)
        Me.SecurityPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.SecurityPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SecurityPanel.Name = "pnlSecurity"
        Me.SecurityPanel.Size = New System.Drawing.Size(418, 52)
        Me.SecurityPanel.TabIndex = 22
        '
        'SecurityLabel
        '
        Me.SecurityLabel.Appearance.Options.UseTextOptions = True
        Me.SecurityLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecurityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecurityLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecurityLabel.Location = New System.Drawing.Point(3, 3)
        Me.SecurityLabel.Name = "lblSecurity"
        Me.SecurityLabel.Size = New System.Drawing.Size(412, 13)
        Me.SecurityLabel.TabIndex = 20
        Me.SecurityLabel.Text = "Security Options - Set your Security options."
        Me.SecurityLabel.UseMnemonic = False
        '
        'SystemPanel
        '
        Me.SystemPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SystemPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.SystemPanel.Controls.Add(Me.SystemLabel)
        Me.SystemPanel.Controls.Add(Me.SystemButton)
        Me.SystemPanel.Location = New System.Drawing.Point(91, 88)
        Me.SystemPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.SystemPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SystemPanel.Name = "pnlSystem"
        Me.SystemPanel.Size = New System.Drawing.Size(418, 52)
        Me.SystemPanel.TabIndex = 21
        '
        'SystemLabel
        '
        Me.SystemLabel.Appearance.Options.UseTextOptions = True
        Me.SystemLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SystemLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SystemLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SystemLabel.Location = New System.Drawing.Point(3, 3)
        Me.SystemLabel.Name = "lblSystem"
        Me.SystemLabel.Size = New System.Drawing.Size(412, 13)
        Me.SystemLabel.TabIndex = 20
        Me.SystemLabel.Text = "System Settings - Change your System Settings."
        '
        'SystemButton
        '
        Me.SystemButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.SystemButton.Location = New System.Drawing.Point(105, 24)
        Me.SystemButton.Name = "btnSystem"
        Me.SystemButton.Size = New System.Drawing.Size(210, 23)
        Me.SystemButton.TabIndex = 18
        Me.SystemButton.Text = "System Settings"
        Me.SystemButton.ToolTip = "Change your System Settings."
        '
        'AccountPanel
        '
        Me.AccountPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AccountPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.AccountPanel.Controls.Add(Me.AccountLabel)
        Me.AccountPanel.Controls.Add(Me.AccountInfoButton)
        Me.AccountPanel.Location = New System.Drawing.Point(91, 30)
        Me.AccountPanel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.AccountPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.AccountPanel.Name = "pnlAccount"
        Me.AccountPanel.Size = New System.Drawing.Size(418, 52)
        Me.AccountPanel.TabIndex = 20
        '
        'AccountLabel
        '
        Me.AccountLabel.Appearance.Options.UseTextOptions = True
        Me.AccountLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AccountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.AccountLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.AccountLabel.Location = New System.Drawing.Point(3, 3)
        Me.AccountLabel.Name = "lblAccount"
        Me.AccountLabel.Size = New System.Drawing.Size(412, 13)
        Me.AccountLabel.TabIndex = 20
        Me.AccountLabel.Text = "Account Information - View or purchase your account information."
        '
        'PIMServices
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainPanel)
        Me.DoubleBuffered = True
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "PIMServices"
        Me.Size = New System.Drawing.Size(792, 562)
        CType(Me.MainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.UpgradePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UpgradePanel.ResumeLayout(False)
        CType(Me.ActivationPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActivationPanel.ResumeLayout(False)
        CType(Me.ContactPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContactPanel.ResumeLayout(False)
        CType(Me.ContactLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TellPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TellPanel.ResumeLayout(False)
        CType(Me.TellFriendsLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecurityPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecurityPanel.ResumeLayout(False)
        CType(Me.SystemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SystemPanel.ResumeLayout(False)
        CType(Me.AccountPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccountPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SecurityButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TellButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountInfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SystemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SystemPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SystemLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecurityPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SecurityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ContactLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TellPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TellLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContactLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ContactButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TellFriendsLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ActivationPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ActivationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActivationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UpgradePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents UpgradeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpgradeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton

End Class
