Partial Class RegistrationWizard
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationWizard))
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pnlWizardContainer = New System.Windows.Forms.Panel()
        Me.wzRegistration = New DevExpress.XtraWizard.WizardControl()
        Me.pageWelcome = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pageRegistration = New DevExpress.XtraWizard.WizardPage()
        Me.grpChangePassword = New DevExpress.XtraEditors.GroupControl()
        Me.lblChangePassword = New DevExpress.XtraEditors.LabelControl()
        Me.txtPasswordTwo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPasswordOne = New DevExpress.XtraEditors.TextEdit()
        Me.grpRegistration = New DevExpress.XtraEditors.GroupControl()
        Me.lblPrivacy = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.butLinkPrivacy = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSurname = New DevExpress.XtraEditors.TextEdit()
        Me.chkSendNewsletter = New DevExpress.XtraEditors.CheckEdit()
        Me.lblFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.lblSurname = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmailAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblAlternatePC = New DevExpress.XtraEditors.LabelControl()
        Me.txtAlternatePC = New DevExpress.XtraEditors.TextEdit()
        Me.ckMainUser = New DevExpress.XtraEditors.CheckEdit()
        Me.pageComplete = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.butPurchase = New DevExpress.XtraEditors.SimpleButton()
        Me.pageSettings = New DevExpress.XtraWizard.WizardPage()
        Me.grp = New DevExpress.XtraEditors.GroupControl()
        Me.lblRestrictAccess = New DevExpress.XtraEditors.LabelControl()
        Me.clbRestrictedAccess = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.grpAppSettings = New DevExpress.XtraEditors.GroupControl()
        Me.lblReminderDue = New DevExpress.XtraEditors.LabelControl()
        Me.ReminderDueTodaycolorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.lblReminderOverdue = New DevExpress.XtraEditors.LabelControl()
        Me.ReminderOverdueColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.StartupAutomaticallyCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLogonPicture = New DevExpress.XtraEditors.LabelControl()
        Me.imgLogonPicture = New DevExpress.XtraEditors.ImageEdit()
        Me.cboFontSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSkin = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFontSize = New DevExpress.XtraEditors.LabelControl()
        Me.lblSkin = New DevExpress.XtraEditors.LabelControl()
        Me.EnableAutoLogoffCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMenuPosition = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoLogoutTimeSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.lblAutoLogoutTimeSpinEdit = New DevExpress.XtraEditors.LabelControl()
        Me.pageVideos = New DevExpress.XtraWizard.WizardPage()
        Me.grpReminderVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoReminder = New DevExpress.XtraEditors.SimpleButton()
        Me.grpSettingsVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoPassword = New DevExpress.XtraEditors.SimpleButton()
        Me.butVideoSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.grpHealthVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoMyHealth = New DevExpress.XtraEditors.SimpleButton()
        Me.grpAssetVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoMyAssets = New DevExpress.XtraEditors.SimpleButton()
        Me.grpFinanceVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoIncomeExpend = New DevExpress.XtraEditors.SimpleButton()
        Me.butVideoMyFinances = New DevExpress.XtraEditors.SimpleButton()
        Me.grpLifeVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoMyGoals = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVideoMyLife = New DevExpress.XtraEditors.SimpleButton()
        Me.grpInformationVideos = New DevExpress.XtraEditors.GroupControl()
        Me.butVideoMyInformation = New DevExpress.XtraEditors.SimpleButton()
        Me.pageSupport = New DevExpress.XtraWizard.WizardPage()
        Me.grpQuestions = New DevExpress.XtraEditors.GroupControl()
        Me.butQuestions = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQuestions = New DevExpress.XtraEditors.LabelControl()
        Me.grpUsingHelp = New DevExpress.XtraEditors.GroupControl()
        Me.picHintsTipsButton = New System.Windows.Forms.PictureBox()
        Me.picOnlineHelpButton = New System.Windows.Forms.PictureBox()
        Me.lblUsingHelp = New DevExpress.XtraEditors.LabelControl()
        Me.pageLogonOff = New DevExpress.XtraWizard.WizardPage()
        Me.grpExiting = New DevExpress.XtraEditors.GroupControl()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.lblExiting = New DevExpress.XtraEditors.LabelControl()
        Me.grpLoggingOff = New DevExpress.XtraEditors.GroupControl()
        Me.lblLogging = New DevExpress.XtraEditors.LabelControl()
        Me.picLogoff = New System.Windows.Forms.PictureBox()
        Me.lblAutoLogout = New DevExpress.XtraEditors.LabelControl()
        Me.pageSettingsBackup = New DevExpress.XtraWizard.WizardPage()
        Me.grpBackupHelp = New DevExpress.XtraEditors.GroupControl()
        Me.lblBackupHelp = New DevExpress.XtraEditors.LabelControl()
        Me.btnVideoBackup = New DevExpress.XtraEditors.SimpleButton()
        Me.grpPenDrive = New DevExpress.XtraEditors.GroupControl()
        Me.cboPenDrive = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnCopyToUSB = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUSBDrive = New DevExpress.XtraEditors.LabelControl()
        Me.grpDataBackup = New DevExpress.XtraEditors.GroupControl()
        Me.beLiveDataFilePath = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblDatafilepath = New DevExpress.XtraEditors.LabelControl()
        Me.chkAutoBackup = New DevExpress.XtraEditors.CheckEdit()
        Me.beBackupDataFilePath = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblBackupFilePath = New DevExpress.XtraEditors.LabelControl()
        Me.dlgFolderLocation = New System.Windows.Forms.FolderBrowserDialog()
        Me.errPassword = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me._components)
        Me.pnlWizardContainer.SuspendLayout()
        CType(Me.wzRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wzRegistration.SuspendLayout()
        Me.pageWelcome.SuspendLayout()
        Me.pageRegistration.SuspendLayout()
        CType(Me.grpChangePassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpChangePassword.SuspendLayout()
        CType(Me.txtPasswordTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasswordOne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRegistration.SuspendLayout()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSurname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendNewsletter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlternatePC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMainUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageComplete.SuspendLayout()
        Me.pageSettings.SuspendLayout()
        CType(Me.grp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp.SuspendLayout()
        CType(Me.clbRestrictedAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAppSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAppSettings.SuspendLayout()
        CType(Me.ReminderDueTodaycolorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReminderOverdueColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartupAutomaticallyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogonPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFontSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableAutoLogoffCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMenuPosition.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoLogoutTimeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageVideos.SuspendLayout()
        CType(Me.grpReminderVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReminderVideos.SuspendLayout()
        CType(Me.grpSettingsVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSettingsVideos.SuspendLayout()
        CType(Me.grpHealthVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHealthVideos.SuspendLayout()
        CType(Me.grpAssetVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAssetVideos.SuspendLayout()
        CType(Me.grpFinanceVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFinanceVideos.SuspendLayout()
        CType(Me.grpLifeVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLifeVideos.SuspendLayout()
        CType(Me.grpInformationVideos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInformationVideos.SuspendLayout()
        Me.pageSupport.SuspendLayout()
        CType(Me.grpQuestions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpQuestions.SuspendLayout()
        CType(Me.grpUsingHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUsingHelp.SuspendLayout()
        CType(Me.picHintsTipsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOnlineHelpButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageLogonOff.SuspendLayout()
        CType(Me.grpExiting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpExiting.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLoggingOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLoggingOff.SuspendLayout()
        CType(Me.picLogoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageSettingsBackup.SuspendLayout()
        CType(Me.grpBackupHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBackupHelp.SuspendLayout()
        CType(Me.grpPenDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPenDrive.SuspendLayout()
        CType(Me.cboPenDrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDataBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDataBackup.SuspendLayout()
        CType(Me.beLiveDataFilePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoBackup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beBackupDataFilePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWizardContainer
        '
        Me.pnlWizardContainer.BackColor = System.Drawing.SystemColors.MenuBar
        Me.pnlWizardContainer.Controls.Add(Me.wzRegistration)
        Me.pnlWizardContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWizardContainer.Location = New System.Drawing.Point(79, 88)
        Me.pnlWizardContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlWizardContainer.Name = "pnlWizardContainer"
        Me.pnlWizardContainer.Size = New System.Drawing.Size(772, 511)
        Me.pnlWizardContainer.TabIndex = 0
        '
        'wzRegistration
        '
        Me.wzRegistration.Appearance.PageTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.wzRegistration.Appearance.PageTitle.Options.UseBackColor = True
        Me.wzRegistration.Controls.Add(Me.pageWelcome)
        Me.wzRegistration.Controls.Add(Me.pageRegistration)
        Me.wzRegistration.Controls.Add(Me.pageComplete)
        Me.wzRegistration.Controls.Add(Me.pageSettings)
        Me.wzRegistration.Controls.Add(Me.pageVideos)
        Me.wzRegistration.Controls.Add(Me.pageSupport)
        Me.wzRegistration.Controls.Add(Me.pageLogonOff)
        Me.wzRegistration.Controls.Add(Me.pageSettingsBackup)
        Me.wzRegistration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wzRegistration.FinishText = "&Finish"
        Me.wzRegistration.Location = New System.Drawing.Point(0, 0)
        Me.wzRegistration.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.wzRegistration.Name = "wzRegistration"
        Me.wzRegistration.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.pageWelcome, Me.pageRegistration, Me.pageSettings, Me.pageSettingsBackup, Me.pageVideos, Me.pageSupport, Me.pageLogonOff, Me.pageComplete})
        Me.wzRegistration.Size = New System.Drawing.Size(772, 511)
        '
        'pageWelcome
        '
        Me.pageWelcome.Controls.Add(Me.LabelControl2)
        Me.pageWelcome.IntroductionText = ""
        Me.pageWelcome.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pageWelcome.Name = "pageWelcome"
        Me.pageWelcome.Size = New System.Drawing.Size(555, 378)
        Me.pageWelcome.Text = "System settings"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Size = New System.Drawing.Size(540, 65)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "These pages take you through your settings: your name and password, how the pro" & _
            "gram looks and starts, where your data and its backups are kept, help videos and support. Cli" & _
            "ck Finish on the last page to save them."
        '
        'pageRegistration
        '
        Me.pageRegistration.Controls.Add(Me.grpChangePassword)
        Me.pageRegistration.Controls.Add(Me.grpRegistration)
        Me.pageRegistration.DescriptionText = ""
        Me.pageRegistration.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pageRegistration.Name = "pageRegistration"
        Me.pageRegistration.Size = New System.Drawing.Size(740, 366)
        Me.pageRegistration.Text = "Registration and password"
        '
        'grpChangePassword
        '
        Me.grpChangePassword.Controls.Add(Me.lblChangePassword)
        Me.grpChangePassword.Controls.Add(Me.txtPasswordTwo)
        Me.grpChangePassword.Controls.Add(Me.txtPasswordOne)
        Me.grpChangePassword.Location = New System.Drawing.Point(3, 229)
        Me.grpChangePassword.Name = "grpChangePassword"
        Me.grpChangePassword.Size = New System.Drawing.Size(734, 134)
        Me.grpChangePassword.TabIndex = 11
        Me.grpChangePassword.Text = "Change password"
        '
        'lblChangePassword
        '
        Me.lblChangePassword.Location = New System.Drawing.Point(82, 40)
        Me.lblChangePassword.Name = "lblChangePassword"
        Me.lblChangePassword.Size = New System.Drawing.Size(318, 13)
        Me.lblChangePassword.TabIndex = 2
        Me.lblChangePassword.Text = "Type the new password twice (leave both blank to keep the current one):"
        '
        'txtPasswordTwo
        '
        Me.txtPasswordTwo.Location = New System.Drawing.Point(191, 100)
        Me.txtPasswordTwo.Name = "txtPasswordTwo"
        Me.txtPasswordTwo.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordTwo.Size = New System.Drawing.Size(165, 20)
        Me.txtPasswordTwo.TabIndex = 1
        '
        'txtPasswordOne
        '
        Me.txtPasswordOne.Location = New System.Drawing.Point(191, 69)
        Me.txtPasswordOne.Name = "txtPasswordOne"
        Me.txtPasswordOne.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordOne.Size = New System.Drawing.Size(165, 20)
        Me.txtPasswordOne.TabIndex = 0
        '
        'grpRegistration
        '
        Me.grpRegistration.Controls.Add(Me.lblPrivacy)
        Me.grpRegistration.Controls.Add(Me.txtFirstName)
        Me.grpRegistration.Controls.Add(Me.butLinkPrivacy)
        Me.grpRegistration.Controls.Add(Me.txtSurname)
        Me.grpRegistration.Controls.Add(Me.chkSendNewsletter)
        Me.grpRegistration.Controls.Add(Me.lblFirstName)
        Me.grpRegistration.Controls.Add(Me.txtEmailAddress)
        Me.grpRegistration.Controls.Add(Me.lblSurname)
        Me.grpRegistration.Controls.Add(Me.lblEmailAddress)
        Me.grpRegistration.Controls.Add(Me.lblAlternatePC)
        Me.grpRegistration.Controls.Add(Me.txtAlternatePC)
        Me.grpRegistration.Controls.Add(Me.ckMainUser)
        Me.grpRegistration.Location = New System.Drawing.Point(3, 3)
        Me.grpRegistration.Name = "grpRegistration"
        Me.grpRegistration.Size = New System.Drawing.Size(734, 226)
        Me.grpRegistration.TabIndex = 10
        Me.grpRegistration.Text = "Main user"
        '
        'lblPrivacy
        '
        Me.lblPrivacy.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPrivacy.Location = New System.Drawing.Point(191, 158)
        Me.lblPrivacy.Name = "lblPrivacy"
        Me.lblPrivacy.Size = New System.Drawing.Size(488, 13)
        Me.lblPrivacy.TabIndex = 9
        Me.lblPrivacy.Text = "How we treat your details:"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(191, 40)
        Me.txtFirstName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(165, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'butLinkPrivacy
        '
        Me.butLinkPrivacy.Location = New System.Drawing.Point(191, 180)
        Me.butLinkPrivacy.Name = "butLinkPrivacy"
        Me.butLinkPrivacy.Size = New System.Drawing.Size(161, 23)
        Me.butLinkPrivacy.TabIndex = 8
        Me.butLinkPrivacy.Tag = My.MySettings.Default.WebURL_Privacy
        Me.butLinkPrivacy.Text = "Privacy policy"
        '
        'txtSurname
        '
        Me.txtSurname.Location = New System.Drawing.Point(191, 68)
        Me.txtSurname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(165, 20)
        Me.txtSurname.TabIndex = 2
        '
        'chkSendNewsletter
        '
        Me.chkSendNewsletter.Location = New System.Drawing.Point(189, 123)
        Me.chkSendNewsletter.Name = "chkSendNewsletter"
        Me.chkSendNewsletter.Properties.Caption = "Send me the newsletter"
        Me.chkSendNewsletter.Size = New System.Drawing.Size(205, 19)
        Me.chkSendNewsletter.TabIndex = 7
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(82, 44)
        Me.lblFirstName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(51, 13)
        Me.lblFirstName.TabIndex = 3
        Me.lblFirstName.Text = "First name"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(191, 96)
        Me.txtEmailAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(165, 20)
        Me.txtEmailAddress.TabIndex = 6
        '
        'lblSurname
        '
        Me.lblSurname.Location = New System.Drawing.Point(83, 71)
        Me.lblSurname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.Size = New System.Drawing.Size(50, 13)
        Me.lblSurname.TabIndex = 4
        Me.lblSurname.Text = "Surname"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Location = New System.Drawing.Point(83, 99)
        Me.lblEmailAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(66, 13)
        Me.lblEmailAddress.TabIndex = 5
        Me.lblEmailAddress.Text = "E-mail address"
        '
        'lblAlternatePC
        '
        Me.lblAlternatePC.Location = New System.Drawing.Point(400, 44)
        Me.lblAlternatePC.Name = "lblAlternatePC"
        Me.lblAlternatePC.Size = New System.Drawing.Size(130, 13)
        Me.lblAlternatePC.TabIndex = 10
        Me.lblAlternatePC.Text = "Alternate PC user name"
        '
        'txtAlternatePC
        '
        Me.txtAlternatePC.Location = New System.Drawing.Point(540, 40)
        Me.txtAlternatePC.Name = "txtAlternatePC"
        Me.txtAlternatePC.Size = New System.Drawing.Size(165, 20)
        Me.txtAlternatePC.TabIndex = 11
        '
        'ckMainUser
        '
        Me.ckMainUser.Location = New System.Drawing.Point(538, 68)
        Me.ckMainUser.Name = "ckMainUser"
        Me.ckMainUser.Properties.Caption = "Main user of this computer"
        Me.ckMainUser.Size = New System.Drawing.Size(190, 19)
        Me.ckMainUser.TabIndex = 12
        '
        'pageComplete
        '
        Me.pageComplete.Controls.Add(Me.butPurchase)
        Me.pageComplete.FinishText = "Click Finish to save your settings and return to Services."
        Me.pageComplete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pageComplete.Name = "pageComplete"
        Me.pageComplete.ProceedText = "Click Cancel to leave without saving."
        Me.pageComplete.Size = New System.Drawing.Size(555, 378)
        Me.pageComplete.Text = "Finish"
        '
        'butPurchase
        '
        Me.butPurchase.Location = New System.Drawing.Point(27, 309)
        Me.butPurchase.Name = "butPurchase"
        Me.butPurchase.Size = New System.Drawing.Size(235, 23)
        Me.butPurchase.TabIndex = 0
        Me.butPurchase.Tag = My.MySettings.Default.WebURL_Purchase
        Me.butPurchase.Text = "Purchase the program"
        '
        'pageSettings
        '
        Me.pageSettings.Controls.Add(Me.grp)
        Me.pageSettings.Controls.Add(Me.grpAppSettings)
        Me.pageSettings.DescriptionText = ""
        Me.pageSettings.Name = "pageSettings"
        Me.pageSettings.Size = New System.Drawing.Size(740, 366)
        Me.pageSettings.Text = "Application settings"
        '
        'grp
        '
        Me.grp.Controls.Add(Me.lblRestrictAccess)
        Me.grp.Controls.Add(Me.clbRestrictedAccess)
        Me.grp.Dock = System.Windows.Forms.DockStyle.Top
        Me.grp.Location = New System.Drawing.Point(0, 176)
        Me.grp.Name = "grp"
        Me.grp.Size = New System.Drawing.Size(740, 187)
        Me.grp.TabIndex = 20
        Me.grp.Text = "Restricted access"
        '
        'lblRestrictAccess
        '
        Me.lblRestrictAccess.Appearance.Options.UseTextOptions = True
        Me.lblRestrictAccess.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRestrictAccess.Location = New System.Drawing.Point(5, 25)
        Me.lblRestrictAccess.Name = "lblRestrictAccess"
        Me.lblRestrictAccess.Size = New System.Drawing.Size(579, 26)
        Me.lblRestrictAccess.TabIndex = 1
        Me.lblRestrictAccess.Text = "Ticked panels ask for your password before they open:"
        '
        'clbRestrictedAccess
        '
        Me.clbRestrictedAccess.CheckOnClick = True
        Me.clbRestrictedAccess.Location = New System.Drawing.Point(176, 67)
        Me.clbRestrictedAccess.Name = "clbRestrictedAccess"
        Me.clbRestrictedAccess.Size = New System.Drawing.Size(240, 104)
        Me.clbRestrictedAccess.TabIndex = 0
        Me.clbRestrictedAccess.ToolTip = "Tick the panels that ask for your password"
        '
        'grpAppSettings
        '
        Me.grpAppSettings.Controls.Add(Me.lblReminderDue)
        Me.grpAppSettings.Controls.Add(Me.ReminderDueTodaycolorEdit)
        Me.grpAppSettings.Controls.Add(Me.lblReminderOverdue)
        Me.grpAppSettings.Controls.Add(Me.ReminderOverdueColorEdit)
        Me.grpAppSettings.Controls.Add(Me.StartupAutomaticallyCheckEdit)
        Me.grpAppSettings.Controls.Add(Me.lblLogonPicture)
        Me.grpAppSettings.Controls.Add(Me.imgLogonPicture)
        Me.grpAppSettings.Controls.Add(Me.cboFontSize)
        Me.grpAppSettings.Controls.Add(Me.cboSkin)
        Me.grpAppSettings.Controls.Add(Me.lblFontSize)
        Me.grpAppSettings.Controls.Add(Me.lblSkin)
        Me.grpAppSettings.Controls.Add(Me.EnableAutoLogoffCheckEdit)
        Me.grpAppSettings.Controls.Add(Me.chkMenuPosition)
        Me.grpAppSettings.Controls.Add(Me.AutoLogoutTimeSpinEdit)
        Me.grpAppSettings.Controls.Add(Me.lblAutoLogoutTimeSpinEdit)
        Me.grpAppSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpAppSettings.Location = New System.Drawing.Point(0, 0)
        Me.grpAppSettings.Name = "grpAppSettings"
        Me.grpAppSettings.Size = New System.Drawing.Size(740, 176)
        Me.grpAppSettings.TabIndex = 15
        Me.grpAppSettings.Text = "Appearance and start-up"
        '
        'lblReminderDue
        '
        Me.lblReminderDue.Location = New System.Drawing.Point(14, 115)
        Me.lblReminderDue.Name = "lblReminderDue"
        Me.lblReminderDue.Size = New System.Drawing.Size(101, 13)
        Me.lblReminderDue.TabIndex = 11
        Me.lblReminderDue.Text = "Reminders due today"
        '
        'ReminderDueTodaycolorEdit
        '
        Me.ReminderDueTodaycolorEdit.EditValue = System.Drawing.Color.Empty
        Me.ReminderDueTodaycolorEdit.Location = New System.Drawing.Point(176, 112)
        Me.ReminderDueTodaycolorEdit.Name = "ReminderDueTodaycolorEdit"
        Me.ReminderDueTodaycolorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReminderDueTodaycolorEdit.Size = New System.Drawing.Size(105, 20)
        Me.ReminderDueTodaycolorEdit.TabIndex = 12
        Me.ReminderDueTodaycolorEdit.ToolTip = "Colour of reminders due today"
        '
        'lblReminderOverdue
        '
        Me.lblReminderOverdue.Location = New System.Drawing.Point(14, 89)
        Me.lblReminderOverdue.Name = "lblReminderOverdue"
        Me.lblReminderOverdue.Size = New System.Drawing.Size(92, 13)
        Me.lblReminderOverdue.TabIndex = 7
        Me.lblReminderOverdue.Text = "Overdue reminders"
        '
        'ReminderOverdueColorEdit
        '
        Me.ReminderOverdueColorEdit.EditValue = System.Drawing.Color.Empty
        Me.ReminderOverdueColorEdit.Location = New System.Drawing.Point(176, 86)
        Me.ReminderOverdueColorEdit.Name = "ReminderOverdueColorEdit"
        Me.ReminderOverdueColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReminderOverdueColorEdit.Size = New System.Drawing.Size(105, 20)
        Me.ReminderOverdueColorEdit.TabIndex = 8
        Me.ReminderOverdueColorEdit.ToolTip = "Colour of overdue reminders"
        '
        'StartupAutomaticallyCheckEdit
        '
        Me.StartupAutomaticallyCheckEdit.Location = New System.Drawing.Point(457, 34)
        Me.StartupAutomaticallyCheckEdit.Name = "StartupAutomaticallyCheckEdit"
        Me.StartupAutomaticallyCheckEdit.Properties.Caption = "Start automatically"
        Me.StartupAutomaticallyCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartupAutomaticallyCheckEdit.Size = New System.Drawing.Size(127, 19)
        Me.StartupAutomaticallyCheckEdit.TabIndex = 3
        Me.StartupAutomaticallyCheckEdit.ToolTip = "Puts a shortcut that starts the program on the desktop"
        '
        'lblLogonPicture
        '
        Me.lblLogonPicture.Location = New System.Drawing.Point(14, 143)
        Me.lblLogonPicture.Name = "lblLogonPicture"
        Me.lblLogonPicture.Size = New System.Drawing.Size(105, 13)
        Me.lblLogonPicture.TabIndex = 13
        Me.lblLogonPicture.Text = "Logon picture"
        '
        'imgLogonPicture
        '
        Me.imgLogonPicture.Location = New System.Drawing.Point(176, 138)
        Me.imgLogonPicture.Name = "imgLogonPicture"
        Me.imgLogonPicture.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.imgLogonPicture.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "Delete image", 80, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Delete image", "None", Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right, "Load image", 80, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Load image", "File", Nothing, False)})
        Me.imgLogonPicture.Properties.NullText = "[no image]"
        Me.imgLogonPicture.Properties.NullValuePrompt = "The picture shown when you log on"
        Me.imgLogonPicture.Properties.ShowMenu = False
        Me.imgLogonPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.imgLogonPicture.Size = New System.Drawing.Size(240, 20)
        Me.imgLogonPicture.TabIndex = 14
        Me.imgLogonPicture.ToolTip = "The picture shown when you log on"
        '
        'cboFontSize
        '
        Me.cboFontSize.Location = New System.Drawing.Point(529, 86)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFontSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboFontSize.Size = New System.Drawing.Size(55, 20)
        Me.cboFontSize.TabIndex = 10
        Me.cboFontSize.ToolTip = "Size of the text, in points"
        '
        'cboSkin
        '
        Me.cboSkin.Location = New System.Drawing.Point(176, 60)
        Me.cboSkin.Name = "cboSkin"
        Me.cboSkin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSkin.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSkin.Size = New System.Drawing.Size(238, 20)
        Me.cboSkin.TabIndex = 5
        Me.cboSkin.ToolTip = "The look of the program"
        '
        'lblFontSize
        '
        Me.lblFontSize.Location = New System.Drawing.Point(439, 89)
        Me.lblFontSize.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblFontSize.Name = "lblFontSize"
        Me.lblFontSize.Size = New System.Drawing.Size(84, 13)
        Me.lblFontSize.TabIndex = 9
        Me.lblFontSize.Text = "Font size"
        '
        'lblSkin
        '
        Me.lblSkin.Location = New System.Drawing.Point(14, 63)
        Me.lblSkin.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblSkin.Name = "lblSkin"
        Me.lblSkin.Size = New System.Drawing.Size(98, 13)
        Me.lblSkin.TabIndex = 4
        Me.lblSkin.Text = "Skin"
        '
        'EnableAutoLogoffCheckEdit
        '
        Me.EnableAutoLogoffCheckEdit.EditValue = True
        Me.EnableAutoLogoffCheckEdit.Location = New System.Drawing.Point(268, 34)
        Me.EnableAutoLogoffCheckEdit.Name = "EnableAutoLogoffCheckEdit"
        Me.EnableAutoLogoffCheckEdit.Properties.Caption = "Auto logout"
        Me.EnableAutoLogoffCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EnableAutoLogoffCheckEdit.Size = New System.Drawing.Size(146, 19)
        Me.EnableAutoLogoffCheckEdit.TabIndex = 2
        Me.EnableAutoLogoffCheckEdit.ToolTip = "Logs you off when the program is left unused for the minutes set"
        '
        'chkMenuPosition
        '
        Me.chkMenuPosition.Location = New System.Drawing.Point(430, 60)
        Me.chkMenuPosition.Name = "chkMenuPosition"
        Me.chkMenuPosition.Properties.Caption = "Menu on the right"
        Me.chkMenuPosition.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkMenuPosition.Size = New System.Drawing.Size(154, 19)
        Me.chkMenuPosition.TabIndex = 6
        Me.chkMenuPosition.ToolTip = "Shows the navigation menu on the right"
        '
        'AutoLogoutTimeSpinEdit
        '
        Me.AutoLogoutTimeSpinEdit.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AutoLogoutTimeSpinEdit.Location = New System.Drawing.Point(176, 34)
        Me.AutoLogoutTimeSpinEdit.Name = "AutoLogoutTimeSpinEdit"
        Me.AutoLogoutTimeSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.AutoLogoutTimeSpinEdit.Properties.IsFloatValue = False
        Me.AutoLogoutTimeSpinEdit.Properties.Mask.EditMask = "N00"
        Me.AutoLogoutTimeSpinEdit.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.AutoLogoutTimeSpinEdit.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AutoLogoutTimeSpinEdit.Size = New System.Drawing.Size(55, 20)
        Me.AutoLogoutTimeSpinEdit.TabIndex = 1
        Me.AutoLogoutTimeSpinEdit.ToolTip = "Minutes without use before you are logged off"
        '
        'lblAutoLogoutTimeSpinEdit
        '
        Me.lblAutoLogoutTimeSpinEdit.Location = New System.Drawing.Point(14, 37)
        Me.lblAutoLogoutTimeSpinEdit.Name = "lblAutoLogoutTimeSpinEdit"
        Me.lblAutoLogoutTimeSpinEdit.Size = New System.Drawing.Size(156, 13)
        Me.lblAutoLogoutTimeSpinEdit.TabIndex = 0
        Me.lblAutoLogoutTimeSpinEdit.Text = "Log off after (minutes)"
        '
        'pageVideos
        '
        Me.pageVideos.Controls.Add(Me.grpReminderVideos)
        Me.pageVideos.Controls.Add(Me.grpSettingsVideos)
        Me.pageVideos.Controls.Add(Me.grpHealthVideos)
        Me.pageVideos.Controls.Add(Me.grpAssetVideos)
        Me.pageVideos.Controls.Add(Me.grpFinanceVideos)
        Me.pageVideos.Controls.Add(Me.grpLifeVideos)
        Me.pageVideos.Controls.Add(Me.grpInformationVideos)
        Me.pageVideos.DescriptionText = ""
        Me.pageVideos.Name = "pageVideos"
        Me.pageVideos.Size = New System.Drawing.Size(740, 366)
        Me.pageVideos.Text = "Help videos"
        '
        'grpReminderVideos
        '
        Me.grpReminderVideos.Controls.Add(Me.butVideoReminder)
        Me.grpReminderVideos.Location = New System.Drawing.Point(491, 132)
        Me.grpReminderVideos.Name = "grpReminderVideos"
        Me.grpReminderVideos.Size = New System.Drawing.Size(244, 129)
        Me.grpReminderVideos.TabIndex = 6
        Me.grpReminderVideos.Text = "Reminders"
        '
        'butVideoReminder
        '
        Me.butVideoReminder.Location = New System.Drawing.Point(17, 34)
        Me.butVideoReminder.Name = "butVideoReminder"
        Me.butVideoReminder.Size = New System.Drawing.Size(205, 23)
        Me.butVideoReminder.TabIndex = 0
        Me.butVideoReminder.Tag = My.MySettings.Default.VideoURL_Records
        Me.butVideoReminder.Text = "Setting reminders"
        '
        'grpSettingsVideos
        '
        Me.grpSettingsVideos.Controls.Add(Me.butVideoPassword)
        Me.grpSettingsVideos.Controls.Add(Me.butVideoSettings)
        Me.grpSettingsVideos.Location = New System.Drawing.Point(3, 261)
        Me.grpSettingsVideos.Name = "grpSettingsVideos"
        Me.grpSettingsVideos.Size = New System.Drawing.Size(732, 100)
        Me.grpSettingsVideos.TabIndex = 5
        Me.grpSettingsVideos.Text = "Settings"
        '
        'butVideoPassword
        '
        Me.butVideoPassword.Location = New System.Drawing.Point(262, 34)
        Me.butVideoPassword.Name = "butVideoPassword"
        Me.butVideoPassword.Size = New System.Drawing.Size(205, 23)
        Me.butVideoPassword.TabIndex = 1
        Me.butVideoPassword.Tag = My.MySettings.Default.VideoURL_Security
        Me.butVideoPassword.Text = "Your password"
        '
        'butVideoSettings
        '
        Me.butVideoSettings.Location = New System.Drawing.Point(20, 34)
        Me.butVideoSettings.Name = "butVideoSettings"
        Me.butVideoSettings.Size = New System.Drawing.Size(205, 23)
        Me.butVideoSettings.TabIndex = 0
        Me.butVideoSettings.Tag = My.MySettings.Default.VideoURL_Security
        Me.butVideoSettings.Text = "System settings"
        '
        'grpHealthVideos
        '
        Me.grpHealthVideos.Controls.Add(Me.butVideoMyHealth)
        Me.grpHealthVideos.Location = New System.Drawing.Point(247, 132)
        Me.grpHealthVideos.Name = "grpHealthVideos"
        Me.grpHealthVideos.Size = New System.Drawing.Size(244, 129)
        Me.grpHealthVideos.TabIndex = 4
        Me.grpHealthVideos.Text = "My Health"
        '
        'butVideoMyHealth
        '
        Me.butVideoMyHealth.Location = New System.Drawing.Point(18, 34)
        Me.butVideoMyHealth.Name = "butVideoMyHealth"
        Me.butVideoMyHealth.Size = New System.Drawing.Size(205, 23)
        Me.butVideoMyHealth.TabIndex = 0
        Me.butVideoMyHealth.Tag = My.MySettings.Default.VideoURL_Records
        Me.butVideoMyHealth.Text = "Health records"
        '
        'grpAssetVideos
        '
        Me.grpAssetVideos.Controls.Add(Me.butVideoMyAssets)
        Me.grpAssetVideos.Location = New System.Drawing.Point(3, 132)
        Me.grpAssetVideos.Name = "grpAssetVideos"
        Me.grpAssetVideos.Size = New System.Drawing.Size(244, 129)
        Me.grpAssetVideos.TabIndex = 3
        Me.grpAssetVideos.Text = "My Assets"
        '
        'butVideoMyAssets
        '
        Me.butVideoMyAssets.Location = New System.Drawing.Point(20, 34)
        Me.butVideoMyAssets.Name = "butVideoMyAssets"
        Me.butVideoMyAssets.Size = New System.Drawing.Size(205, 23)
        Me.butVideoMyAssets.TabIndex = 0
        Me.butVideoMyAssets.Tag = My.MySettings.Default.VideoURL_Records
        Me.butVideoMyAssets.Text = "Property and assets"
        '
        'grpFinanceVideos
        '
        Me.grpFinanceVideos.Controls.Add(Me.butVideoIncomeExpend)
        Me.grpFinanceVideos.Controls.Add(Me.butVideoMyFinances)
        Me.grpFinanceVideos.Location = New System.Drawing.Point(491, 3)
        Me.grpFinanceVideos.Name = "grpFinanceVideos"
        Me.grpFinanceVideos.Size = New System.Drawing.Size(244, 129)
        Me.grpFinanceVideos.TabIndex = 2
        Me.grpFinanceVideos.Text = "My Finances"
        '
        'butVideoIncomeExpend
        '
        Me.butVideoIncomeExpend.Location = New System.Drawing.Point(17, 76)
        Me.butVideoIncomeExpend.Name = "butVideoIncomeExpend"
        Me.butVideoIncomeExpend.Size = New System.Drawing.Size(205, 23)
        Me.butVideoIncomeExpend.TabIndex = 1
        Me.butVideoIncomeExpend.Tag = My.MySettings.Default.VideoURL_Records
        Me.butVideoIncomeExpend.Text = "Income and expenditure"
        '
        'butVideoMyFinances
        '
        Me.butVideoMyFinances.Location = New System.Drawing.Point(17, 34)
        Me.butVideoMyFinances.Name = "butVideoMyFinances"
        Me.butVideoMyFinances.Size = New System.Drawing.Size(205, 23)
        Me.butVideoMyFinances.TabIndex = 0
        Me.butVideoMyFinances.Tag = My.MySettings.Default.VideoURL_Records
        Me.butVideoMyFinances.Text = "Nett worth"
        '
        'grpLifeVideos
        '
        Me.grpLifeVideos.Controls.Add(Me.butVideoMyGoals)
        Me.grpLifeVideos.Controls.Add(Me.btnVideoMyLife)
        Me.grpLifeVideos.Location = New System.Drawing.Point(247, 3)
        Me.grpLifeVideos.Name = "grpLifeVideos"
        Me.grpLifeVideos.Size = New System.Drawing.Size(244, 129)
        Me.grpLifeVideos.TabIndex = 1
        Me.grpLifeVideos.Text = "My Life"
        '
        'butVideoMyGoals
        '
        Me.butVideoMyGoals.Location = New System.Drawing.Point(18, 76)
        Me.butVideoMyGoals.Name = "butVideoMyGoals"
        Me.butVideoMyGoals.Size = New System.Drawing.Size(205, 23)
        Me.butVideoMyGoals.TabIndex = 1
        Me.butVideoMyGoals.Tag = My.MySettings.Default.VideoURL_Records
        Me.butVideoMyGoals.Text = "Goals"
        '
        'btnVideoMyLife
        '
        Me.btnVideoMyLife.Location = New System.Drawing.Point(18, 34)
        Me.btnVideoMyLife.Name = "btnVideoMyLife"
        Me.btnVideoMyLife.Size = New System.Drawing.Size(205, 23)
        Me.btnVideoMyLife.TabIndex = 0
        Me.btnVideoMyLife.Tag = My.MySettings.Default.VideoURL_Records
        Me.btnVideoMyLife.Text = "My life"
        '
        'grpInformationVideos
        '
        Me.grpInformationVideos.Controls.Add(Me.butVideoMyInformation)
        Me.grpInformationVideos.Location = New System.Drawing.Point(3, 3)
        Me.grpInformationVideos.Name = "grpInformationVideos"
        Me.grpInformationVideos.Size = New System.Drawing.Size(244, 129)
        Me.grpInformationVideos.TabIndex = 0
        Me.grpInformationVideos.Text = "My Information"
        '
        'butVideoMyInformation
        '
        Me.butVideoMyInformation.Location = New System.Drawing.Point(20, 34)
        Me.butVideoMyInformation.Name = "butVideoMyInformation"
        Me.butVideoMyInformation.Size = New System.Drawing.Size(205, 23)
        Me.butVideoMyInformation.TabIndex = 0
        Me.butVideoMyInformation.Tag = My.MySettings.Default.VideoURL_Intro
        Me.butVideoMyInformation.Text = "Getting started"
        '
        'pageSupport
        '
        Me.pageSupport.Controls.Add(Me.grpQuestions)
        Me.pageSupport.Controls.Add(Me.grpUsingHelp)
        Me.pageSupport.DescriptionText = "Where to find help"
        Me.pageSupport.Name = "pageSupport"
        Me.pageSupport.Size = New System.Drawing.Size(740, 366)
        Me.pageSupport.Text = "Support"
        '
        'grpQuestions
        '
        Me.grpQuestions.Controls.Add(Me.butQuestions)
        Me.grpQuestions.Controls.Add(Me.lblQuestions)
        Me.grpQuestions.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpQuestions.Location = New System.Drawing.Point(0, 247)
        Me.grpQuestions.Name = "grpQuestions"
        Me.grpQuestions.Size = New System.Drawing.Size(740, 119)
        Me.grpQuestions.TabIndex = 1
        Me.grpQuestions.Text = "Questions"
        '
        'butQuestions
        '
        Me.butQuestions.Location = New System.Drawing.Point(216, 71)
        Me.butQuestions.Name = "butQuestions"
        Me.butQuestions.Size = New System.Drawing.Size(324, 23)
        Me.butQuestions.TabIndex = 1
        Me.butQuestions.Tag = My.MySettings.Default.SupportEmail
        Me.butQuestions.Text = "E-mail support"
        '
        'lblQuestions
        '
        Me.lblQuestions.Location = New System.Drawing.Point(16, 35)
        Me.lblQuestions.Name = "lblQuestions"
        Me.lblQuestions.Size = New System.Drawing.Size(490, 13)
        Me.lblQuestions.TabIndex = 0
        Me.lblQuestions.Text = "Have a question the help does not answer? Send it to our support team."
        '
        'grpUsingHelp
        '
        Me.grpUsingHelp.Controls.Add(Me.picHintsTipsButton)
        Me.grpUsingHelp.Controls.Add(Me.picOnlineHelpButton)
        Me.grpUsingHelp.Controls.Add(Me.lblUsingHelp)
        Me.grpUsingHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpUsingHelp.Location = New System.Drawing.Point(0, 0)
        Me.grpUsingHelp.Name = "grpUsingHelp"
        Me.grpUsingHelp.Size = New System.Drawing.Size(740, 247)
        Me.grpUsingHelp.TabIndex = 0
        Me.grpUsingHelp.Text = "Using help"
        '
        'picHintsTipsButton
        '
        Me.picHintsTipsButton.Image = CType(resources.GetObject("picHintsTipsButton.Image"), System.Drawing.Image)
        Me.picHintsTipsButton.Location = New System.Drawing.Point(39, 64)
        Me.picHintsTipsButton.Name = "picHintsTipsButton"
        Me.picHintsTipsButton.Size = New System.Drawing.Size(95, 35)
        Me.picHintsTipsButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHintsTipsButton.TabIndex = 2
        Me.picHintsTipsButton.TabStop = False
        '
        'picOnlineHelpButton
        '
        Me.picOnlineHelpButton.Image = CType(resources.GetObject("picOnlineHelpButton.Image"), System.Drawing.Image)
        Me.picOnlineHelpButton.Location = New System.Drawing.Point(39, 142)
        Me.picOnlineHelpButton.Name = "picOnlineHelpButton"
        Me.picOnlineHelpButton.Size = New System.Drawing.Size(95, 35)
        Me.picOnlineHelpButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOnlineHelpButton.TabIndex = 1
        Me.picOnlineHelpButton.TabStop = False
        '
        'lblUsingHelp
        '
        Me.lblUsingHelp.Location = New System.Drawing.Point(16, 35)
        Me.lblUsingHelp.Name = "lblUsingHelp"
        Me.lblUsingHelp.Size = New System.Drawing.Size(616, 91)
        Me.lblUsingHelp.TabIndex = 0
        Me.lblUsingHelp.Text = resources.GetString("lblUsingHelp.Text")
        '
        'pageLogonOff
        '
        Me.pageLogonOff.Controls.Add(Me.grpExiting)
        Me.pageLogonOff.Controls.Add(Me.grpLoggingOff)
        Me.pageLogonOff.DescriptionText = ""
        Me.pageLogonOff.Name = "pageLogonOff"
        Me.pageLogonOff.Size = New System.Drawing.Size(740, 366)
        Me.pageLogonOff.Text = "Logging on and off"
        '
        'grpExiting
        '
        Me.grpExiting.Controls.Add(Me.picExit)
        Me.grpExiting.Controls.Add(Me.lblExiting)
        Me.grpExiting.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpExiting.Location = New System.Drawing.Point(0, 184)
        Me.grpExiting.Name = "grpExiting"
        Me.grpExiting.Size = New System.Drawing.Size(740, 179)
        Me.grpExiting.TabIndex = 1
        Me.grpExiting.Text = "Exiting"
        '
        'picExit
        '
        Me.picExit.Image = CType(resources.GetObject("picExit.Image"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(55, 66)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(72, 39)
        Me.picExit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExit.TabIndex = 1
        Me.picExit.TabStop = False
        '
        'lblExiting
        '
        Me.lblExiting.Location = New System.Drawing.Point(17, 34)
        Me.lblExiting.Name = "lblExiting"
        Me.lblExiting.Size = New System.Drawing.Size(519, 13)
        Me.lblExiting.TabIndex = 0
        Me.lblExiting.Text = "When you exit, your data is saved, and backed up if automatic backup is on."
        '
        'grpLoggingOff
        '
        Me.grpLoggingOff.Controls.Add(Me.lblLogging)
        Me.grpLoggingOff.Controls.Add(Me.picLogoff)
        Me.grpLoggingOff.Controls.Add(Me.lblAutoLogout)
        Me.grpLoggingOff.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpLoggingOff.Location = New System.Drawing.Point(0, 0)
        Me.grpLoggingOff.Name = "grpLoggingOff"
        Me.grpLoggingOff.Size = New System.Drawing.Size(740, 184)
        Me.grpLoggingOff.TabIndex = 0
        Me.grpLoggingOff.Text = "Logging off"
        '
        'lblLogging
        '
        Me.lblLogging.Location = New System.Drawing.Point(17, 147)
        Me.lblLogging.Name = "lblLogging"
        Me.lblLogging.Size = New System.Drawing.Size(700, 13)
        Me.lblLogging.TabIndex = 2
        Me.lblLogging.Text = "Log off to lock the program while you are away; log on again with your password."
        '
        'picLogoff
        '
        Me.picLogoff.Image = CType(resources.GetObject("picLogoff.Image"), System.Drawing.Image)
        Me.picLogoff.Location = New System.Drawing.Point(55, 64)
        Me.picLogoff.Name = "picLogoff"
        Me.picLogoff.Size = New System.Drawing.Size(93, 28)
        Me.picLogoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogoff.TabIndex = 1
        Me.picLogoff.TabStop = False
        '
        'lblAutoLogout
        '
        Me.lblAutoLogout.Location = New System.Drawing.Point(17, 35)
        Me.lblAutoLogout.Name = "lblAutoLogout"
        Me.lblAutoLogout.Size = New System.Drawing.Size(569, 13)
        Me.lblAutoLogout.TabIndex = 0
        Me.lblAutoLogout.Text = "With auto logout on, the program logs you off after the minutes set in Application settings."
        '
        'pageSettingsBackup
        '
        Me.pageSettingsBackup.Controls.Add(Me.grpBackupHelp)
        Me.pageSettingsBackup.Controls.Add(Me.grpPenDrive)
        Me.pageSettingsBackup.Controls.Add(Me.grpDataBackup)
        Me.pageSettingsBackup.DescriptionText = ""
        Me.pageSettingsBackup.Name = "pageSettingsBackup"
        Me.pageSettingsBackup.Size = New System.Drawing.Size(740, 366)
        Me.pageSettingsBackup.Text = "Data and backup"
        '
        'grpBackupHelp
        '
        Me.grpBackupHelp.Controls.Add(Me.lblBackupHelp)
        Me.grpBackupHelp.Controls.Add(Me.btnVideoBackup)
        Me.grpBackupHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpBackupHelp.Location = New System.Drawing.Point(0, 259)
        Me.grpBackupHelp.Name = "grpBackupHelp"
        Me.grpBackupHelp.Size = New System.Drawing.Size(740, 104)
        Me.grpBackupHelp.TabIndex = 18
        Me.grpBackupHelp.Text = "Backup help"
        '
        'lblBackupHelp
        '
        Me.lblBackupHelp.Location = New System.Drawing.Point(5, 25)
        Me.lblBackupHelp.Name = "lblBackupHelp"
        Me.lblBackupHelp.Size = New System.Drawing.Size(362, 13)
        Me.lblBackupHelp.TabIndex = 1
        Me.lblBackupHelp.Text = "Watch how to keep your data safe:"
        '
        'btnVideoBackup
        '
        Me.btnVideoBackup.Location = New System.Drawing.Point(176, 59)
        Me.btnVideoBackup.Name = "btnVideoBackup"
        Me.btnVideoBackup.Size = New System.Drawing.Size(196, 23)
        Me.btnVideoBackup.TabIndex = 0
        Me.btnVideoBackup.Tag = My.MySettings.Default.VideoURL_Security
        Me.btnVideoBackup.Text = "Backup video"
        '
        'grpPenDrive
        '
        Me.grpPenDrive.Controls.Add(Me.cboPenDrive)
        Me.grpPenDrive.Controls.Add(Me.btnCopyToUSB)
        Me.grpPenDrive.Controls.Add(Me.LabelControl1)
        Me.grpPenDrive.Controls.Add(Me.lblUSBDrive)
        Me.grpPenDrive.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpPenDrive.Location = New System.Drawing.Point(0, 143)
        Me.grpPenDrive.LookAndFeel.SkinName = "Blue"
        Me.grpPenDrive.Name = "grpPenDrive"
        Me.grpPenDrive.Size = New System.Drawing.Size(740, 116)
        Me.grpPenDrive.TabIndex = 17
        Me.grpPenDrive.Text = "Copy to a removable drive"
        '
        'cboPenDrive
        '
        Me.cboPenDrive.Location = New System.Drawing.Point(70, 68)
        Me.cboPenDrive.Name = "cboPenDrive"
        Me.cboPenDrive.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPenDrive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Refresh", 60, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("cboPenDrive.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "Look for drives again", "def", Nothing, False)})
        Me.cboPenDrive.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPenDrive.Size = New System.Drawing.Size(100, 22)
        Me.cboPenDrive.TabIndex = 2
        '
        'btnCopyToUSB
        '
        Me.btnCopyToUSB.Location = New System.Drawing.Point(176, 65)
        Me.btnCopyToUSB.Name = "btnCopyToUSB"
        Me.btnCopyToUSB.Size = New System.Drawing.Size(196, 25)
        ToolTipTitleItem1.Text = "Copy to drive"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCopyToUSB.SuperTip = SuperToolTip1
        Me.btnCopyToUSB.TabIndex = 3
        Me.btnCopyToUSB.TabStop = False
        Me.btnCopyToUSB.Text = "Copy to drive"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Word
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(5, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(579, 39)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Take the program and your data with you: choose a removable drive (USB stick) and click Copy to drive."
        '
        'lblUSBDrive
        '
        Me.lblUSBDrive.Location = New System.Drawing.Point(14, 72)
        Me.lblUSBDrive.Name = "lblUSBDrive"
        Me.lblUSBDrive.Size = New System.Drawing.Size(49, 13)
        Me.lblUSBDrive.TabIndex = 1
        Me.lblUSBDrive.Text = "Drive"
        '
        'grpDataBackup
        '
        Me.grpDataBackup.Controls.Add(Me.beLiveDataFilePath)
        Me.grpDataBackup.Controls.Add(Me.lblDatafilepath)
        Me.grpDataBackup.Controls.Add(Me.chkAutoBackup)
        Me.grpDataBackup.Controls.Add(Me.beBackupDataFilePath)
        Me.grpDataBackup.Controls.Add(Me.lblBackupFilePath)
        Me.grpDataBackup.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpDataBackup.Location = New System.Drawing.Point(0, 0)
        Me.grpDataBackup.Name = "grpDataBackup"
        Me.grpDataBackup.Size = New System.Drawing.Size(740, 143)
        Me.grpDataBackup.TabIndex = 16
        Me.grpDataBackup.Text = "Data folder and backup"
        '
        'beLiveDataFilePath
        '
        Me.beLiveDataFilePath.Location = New System.Drawing.Point(14, 45)
        Me.beLiveDataFilePath.Name = "beLiveDataFilePath"
        Me.beLiveDataFilePath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "Choose a new data folder", "browse", Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Default", 60, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("beLiveDataFilePath.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "Use the default data folder", "def", Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Apply", 60, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("beLiveDataFilePath.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, "Copy the data to the new folder", "apply", Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Open", 60, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "Open the data folder", "open", Nothing, False)})
        Me.beLiveDataFilePath.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.beLiveDataFilePath.Size = New System.Drawing.Size(575, 22)
        ToolTipTitleItem2.Text = "Data folder"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.beLiveDataFilePath.SuperTip = SuperToolTip2
        Me.beLiveDataFilePath.TabIndex = 1
        '
        'lblDatafilepath
        '
        Me.lblDatafilepath.Location = New System.Drawing.Point(14, 31)
        Me.lblDatafilepath.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblDatafilepath.Name = "lblDatafilepath"
        Me.lblDatafilepath.Size = New System.Drawing.Size(196, 13)
        Me.lblDatafilepath.TabIndex = 0
        Me.lblDatafilepath.Text = "Your data is kept in:"
        '
        'chkAutoBackup
        '
        Me.chkAutoBackup.Location = New System.Drawing.Point(15, 113)
        Me.chkAutoBackup.Name = "chkAutoBackup"
        Me.chkAutoBackup.Properties.Caption = "Back up when the program closes"
        Me.chkAutoBackup.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAutoBackup.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkAutoBackup.Size = New System.Drawing.Size(250, 19)
        Me.chkAutoBackup.TabIndex = 4
        Me.chkAutoBackup.ToolTip = "Copies your data to the backup folder each time you exit"
        '
        'beBackupDataFilePath
        '
        Me.beBackupDataFilePath.Location = New System.Drawing.Point(14, 85)
        Me.beBackupDataFilePath.Name = "beBackupDataFilePath"
        Me.beBackupDataFilePath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, "Choose a backup folder", "browse", Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Default", 60, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("beBackupDataFilePath.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, "Use the default backup folder", "def", Nothing, False)})
        Me.beBackupDataFilePath.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.beBackupDataFilePath.Size = New System.Drawing.Size(575, 22)
        ToolTipTitleItem3.Text = "Backup folder"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.beBackupDataFilePath.SuperTip = SuperToolTip3
        Me.beBackupDataFilePath.TabIndex = 3
        '
        'lblBackupFilePath
        '
        Me.lblBackupFilePath.Location = New System.Drawing.Point(14, 71)
        Me.lblBackupFilePath.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblBackupFilePath.Name = "lblBackupFilePath"
        Me.lblBackupFilePath.Size = New System.Drawing.Size(154, 13)
        Me.lblBackupFilePath.TabIndex = 2
        Me.lblBackupFilePath.Text = "Backups are kept in:"
        '
        'dlgFolderLocation
        '
        Me.dlgFolderLocation.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'errPassword
        '
        Me.errPassword.ContainerControl = Me.pageRegistration
        '
        'RegistrationWizard
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlWizardContainer)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "RegistrationWizard"
        Me.Size = New System.Drawing.Size(924, 692)
        Me.pnlWizardContainer.ResumeLayout(False)
        CType(Me.wzRegistration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wzRegistration.ResumeLayout(False)
        Me.pageWelcome.ResumeLayout(False)
        Me.pageWelcome.PerformLayout()
        Me.pageRegistration.ResumeLayout(False)
        CType(Me.grpChangePassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpChangePassword.ResumeLayout(False)
        Me.grpChangePassword.PerformLayout()
        CType(Me.txtPasswordTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasswordOne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRegistration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRegistration.ResumeLayout(False)
        Me.grpRegistration.PerformLayout()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSurname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendNewsletter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAlternatePC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMainUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageComplete.ResumeLayout(False)
        Me.pageSettings.ResumeLayout(False)
        CType(Me.grp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp.ResumeLayout(False)
        CType(Me.clbRestrictedAccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAppSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAppSettings.ResumeLayout(False)
        Me.grpAppSettings.PerformLayout()
        CType(Me.ReminderDueTodaycolorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReminderOverdueColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartupAutomaticallyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogonPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFontSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableAutoLogoffCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMenuPosition.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoLogoutTimeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageVideos.ResumeLayout(False)
        CType(Me.grpReminderVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReminderVideos.ResumeLayout(False)
        CType(Me.grpSettingsVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSettingsVideos.ResumeLayout(False)
        CType(Me.grpHealthVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHealthVideos.ResumeLayout(False)
        CType(Me.grpAssetVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAssetVideos.ResumeLayout(False)
        CType(Me.grpFinanceVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFinanceVideos.ResumeLayout(False)
        CType(Me.grpLifeVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLifeVideos.ResumeLayout(False)
        CType(Me.grpInformationVideos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInformationVideos.ResumeLayout(False)
        Me.pageSupport.ResumeLayout(False)
        CType(Me.grpQuestions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpQuestions.ResumeLayout(False)
        Me.grpQuestions.PerformLayout()
        CType(Me.grpUsingHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUsingHelp.ResumeLayout(False)
        Me.grpUsingHelp.PerformLayout()
        CType(Me.picHintsTipsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOnlineHelpButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageLogonOff.ResumeLayout(False)
        CType(Me.grpExiting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpExiting.ResumeLayout(False)
        Me.grpExiting.PerformLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLoggingOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLoggingOff.ResumeLayout(False)
        Me.grpLoggingOff.PerformLayout()
        CType(Me.picLogoff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageSettingsBackup.ResumeLayout(False)
        CType(Me.grpBackupHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBackupHelp.ResumeLayout(False)
        Me.grpBackupHelp.PerformLayout()
        CType(Me.grpPenDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPenDrive.ResumeLayout(False)
        Me.grpPenDrive.PerformLayout()
        CType(Me.cboPenDrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDataBackup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDataBackup.ResumeLayout(False)
        Me.grpDataBackup.PerformLayout()
        CType(Me.beLiveDataFilePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoBackup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beBackupDataFilePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
