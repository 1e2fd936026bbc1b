<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecuritySettings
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
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSettings = New DevExpress.XtraEditors.PanelControl()
        Me.grpLocalSettings = New DevExpress.XtraEditors.GroupControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.txtVerifyPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.lblVerifyPassword = New DevExpress.XtraEditors.LabelControl()
        Me.pnlValidate = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoginCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLoginOK = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCurrentPassword = New DevExpress.XtraEditors.LabelControl()
        Me.lblPleaseLogin = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrentPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lblInvalid = New DevExpress.XtraEditors.LabelControl()
        Me.errDetails = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.grp = New DevExpress.XtraEditors.GroupControl()
        Me.lblRestrictAccess = New DevExpress.XtraEditors.LabelControl()
        Me.clbRestrictedAccess = New DevExpress.XtraEditors.CheckedListBoxControl()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSettings.SuspendLayout()
        CType(Me.grpLocalSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLocalSettings.SuspendLayout()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerifyPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlValidate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlValidate.SuspendLayout()
        CType(Me.txtCurrentPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp.SuspendLayout()
        CType(Me.clbRestrictedAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlMain.Controls.Add(Me.pnlSettings)
        Me.pnlMain.Controls.Add(Me.pnlValidate)
        Me.pnlMain.Location = New System.Drawing.Point(93, 61)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(600, 445)
        Me.pnlMain.TabIndex = 17
        '
        'pnlSettings
        '
        Me.pnlSettings.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSettings.Controls.Add(Me.grp)
        Me.pnlSettings.Controls.Add(Me.grpLocalSettings)
        Me.pnlSettings.Location = New System.Drawing.Point(315, 28)
        Me.pnlSettings.Name = "pnlSettings"
        Me.pnlSettings.Size = New System.Drawing.Size(261, 189)
        Me.pnlSettings.TabIndex = 30
        '
        'grpLocalSettings
        '
        Me.grpLocalSettings.Controls.Add(Me.txtUsername)
        Me.grpLocalSettings.Controls.Add(Me.txtPassword)
        Me.grpLocalSettings.Controls.Add(Me.lblUsername)
        Me.grpLocalSettings.Controls.Add(Me.txtVerifyPassword)
        Me.grpLocalSettings.Controls.Add(Me.lblPassword)
        Me.grpLocalSettings.Controls.Add(Me.lblVerifyPassword)
        Me.grpLocalSettings.Location = New System.Drawing.Point(53, 42)
        Me.grpLocalSettings.Name = "grpLocalSettings"
        Me.grpLocalSettings.Size = New System.Drawing.Size(488, 125)
        Me.grpLocalSettings.TabIndex = 28
        Me.grpLocalSettings.Text = "Credentials"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(234, 206)
        Me.btnCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(135, 206)
        Me.btnSave.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 23)
        Me.btnSave.TabIndex = 8
        Me.btnSave.TabStop = False
        Me.btnSave.Text = "&Save"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(192, 38)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Properties.ReadOnly = True
        Me.txtUsername.Size = New System.Drawing.Size(233, 20)
        Me.txtUsername.TabIndex = 1
        Me.txtUsername.TabStop = False
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(192, 64)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(233, 20)
        Me.txtPassword.TabIndex = 3
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(47, 41)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(81, 13)
        Me.lblUsername.TabIndex = 0
        Me.lblUsername.Text = "Username:"
        '
        'txtVerifyPassword
        '
        Me.txtVerifyPassword.Location = New System.Drawing.Point(192, 90)
        Me.txtVerifyPassword.Name = "txtVerifyPassword"
        Me.txtVerifyPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtVerifyPassword.Size = New System.Drawing.Size(233, 20)
        Me.txtVerifyPassword.TabIndex = 5
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(47, 67)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(102, 13)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "&New Password:"
        '
        'lblVerifyPassword
        '
        Me.lblVerifyPassword.Location = New System.Drawing.Point(47, 93)
        Me.lblVerifyPassword.Name = "lblVerifyPassword"
        Me.lblVerifyPassword.Size = New System.Drawing.Size(104, 13)
        Me.lblVerifyPassword.TabIndex = 4
        Me.lblVerifyPassword.Text = "&Verify Password:"
        '
        'pnlValidate
        '
        Me.pnlValidate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlValidate.Controls.Add(Me.btnLoginCancel)
        Me.pnlValidate.Controls.Add(Me.btnLoginOK)
        Me.pnlValidate.Controls.Add(Me.lblCurrentPassword)
        Me.pnlValidate.Controls.Add(Me.lblPleaseLogin)
        Me.pnlValidate.Controls.Add(Me.txtCurrentPassword)
        Me.pnlValidate.Controls.Add(Me.lblInvalid)
        Me.pnlValidate.Location = New System.Drawing.Point(32, 28)
        Me.pnlValidate.Name = "pnlValidate"
        Me.pnlValidate.Size = New System.Drawing.Size(243, 199)
        Me.pnlValidate.TabIndex = 29
        '
        'btnLoginCancel
        '
        Me.btnLoginCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnLoginCancel.Location = New System.Drawing.Point(144, 75)
        Me.btnLoginCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLoginCancel.Name = "btnLoginCancel"
        Me.btnLoginCancel.Size = New System.Drawing.Size(93, 23)
        Me.btnLoginCancel.TabIndex = 31
        Me.btnLoginCancel.TabStop = False
        Me.btnLoginCancel.Text = "Cancel"
        '
        'btnLoginOK
        '
        Me.btnLoginOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnLoginOK.Location = New System.Drawing.Point(-14, 75)
        Me.btnLoginOK.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnLoginOK.Name = "btnLoginOK"
        Me.btnLoginOK.Size = New System.Drawing.Size(93, 23)
        Me.btnLoginOK.TabIndex = 30
        Me.btnLoginOK.TabStop = False
        Me.btnLoginOK.Text = "OK"
        '
        'lblCurrentPassword
        '
        Me.lblCurrentPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCurrentPassword.Location = New System.Drawing.Point(-14, 94)
        Me.lblCurrentPassword.Name = "lblCurrentPassword"
        Me.lblCurrentPassword.Size = New System.Drawing.Size(176, 13)
        Me.lblCurrentPassword.TabIndex = 27
        Me.lblCurrentPassword.Text = "Current Password:"
        '
        'lblPleaseLogin
        '
        Me.lblPleaseLogin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblPleaseLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPleaseLogin.Appearance.Options.UseFont = True
        Me.lblPleaseLogin.Appearance.Options.UseTextOptions = True
        Me.lblPleaseLogin.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPleaseLogin.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPleaseLogin.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPleaseLogin.Location = New System.Drawing.Point(-123, 74)
        Me.lblPleaseLogin.Name = "lblPleaseLogin"
        Me.lblPleaseLogin.Size = New System.Drawing.Size(488, 53)
        Me.lblPleaseLogin.TabIndex = 21
        Me.lblPleaseLogin.Text = "Please enter your login details to change the security settings."
        '
        'txtCurrentPassword
        '
        Me.txtCurrentPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCurrentPassword.Location = New System.Drawing.Point(-14, 113)
        Me.txtCurrentPassword.Name = "txtCurrentPassword"
        Me.txtCurrentPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCurrentPassword.Size = New System.Drawing.Size(251, 20)
        Me.txtCurrentPassword.TabIndex = 28
        '
        'lblInvalid
        '
        Me.lblInvalid.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInvalid.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblInvalid.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInvalid.Appearance.Options.UseFont = True
        Me.lblInvalid.Appearance.Options.UseForeColor = True
        Me.lblInvalid.Location = New System.Drawing.Point(-12, 49)
        Me.lblInvalid.Name = "lblInvalid"
        Me.lblInvalid.Size = New System.Drawing.Size(249, 16)
        Me.lblInvalid.TabIndex = 22
        Me.lblInvalid.Text = "Invalid Username/Password"
        Me.lblInvalid.Visible = False
        '
        'errDetails
        '
        Me.errDetails.ContainerControl = Me
        '
        'grp
        '
        Me.grp.Controls.Add(Me.btnCancel)
        Me.grp.Controls.Add(Me.btnSave)
        Me.grp.Controls.Add(Me.lblRestrictAccess)
        Me.grp.Controls.Add(Me.clbRestrictedAccess)
        Me.grp.Location = New System.Drawing.Point(53, 173)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(488, 237)
        Me.grp.TabIndex = 29
        Me.grp.Text = "Restricted Access"
        '
        'lblRestrictAccess
        '
        Me.lblRestrictAccess.Appearance.Options.UseTextOptions = True
        Me.lblRestrictAccess.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRestrictAccess.Location = New System.Drawing.Point(5, 25)
        Me.lblRestrictAccess.Name = "lblRestrictAccess"
        Me.lblRestrictAccess.Size = New System.Drawing.Size(579, 26)
        Me.lblRestrictAccess.TabIndex = 1
        Me.lblRestrictAccess.Text = "Un-tick the panel(s) to which this user has no access."
        '
        'clbRestrictedAccess
        '
        Me.clbRestrictedAccess.CheckOnClick = True
        Me.clbRestrictedAccess.Location = New System.Drawing.Point(47, 62)
        Me.clbRestrictedAccess.Name = "clbRestrictedAccess"
        Me.clbRestrictedAccess.Size = New System.Drawing.Size(378, 133)
        Me.clbRestrictedAccess.TabIndex = 0
        '
        'SecuritySettings
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMain)
        Me.DoubleBuffered = True
        Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "SecuritySettings"
        Me.Size = New System.Drawing.Size(792, 562)
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSettings.ResumeLayout(False)
        CType(Me.grpLocalSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLocalSettings.ResumeLayout(False)
        Me.grpLocalSettings.PerformLayout()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVerifyPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlValidate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlValidate.ResumeLayout(False)
        Me.pnlValidate.PerformLayout()
        CType(Me.txtCurrentPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp.ResumeLayout(False)
        CType(Me.clbRestrictedAccess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblVerifyPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVerifyPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblInvalid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPleaseLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCurrentPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurrentPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlValidate As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoginOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlSettings As DevExpress.XtraEditors.PanelControl
    Friend WithEvents errDetails As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents btnLoginCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpLocalSettings As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grp As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRestrictAccess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents clbRestrictedAccess As DevExpress.XtraEditors.CheckedListBoxControl
End Class
