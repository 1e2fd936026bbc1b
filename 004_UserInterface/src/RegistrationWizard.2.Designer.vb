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
        Me.buttonPanel = New System.Windows.Forms.Panel()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.EmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.grdWebcontactHistory = New DevExpress.XtraEditors.GroupControl()
        Me.lblWebcontactHistoryTable = New DevExpress.XtraEditors.LabelControl()
        Me.txtWebcontactHistoryTable = New DevExpress.XtraEditors.TextEdit()
        Me.txtWebcontactHistoryPassword = New DevExpress.XtraEditors.TextEdit()
        Me.grdLegalReference = New DevExpress.XtraEditors.GroupControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCountryJurisdictionCodes = New DevExpress.XtraEditors.TextEdit()
        Me.cmdPickCountries = New DevExpress.XtraEditors.SimpleButton()
        Me.txtLegalReference = New DevExpress.XtraEditors.TextEdit()
        Me.chkIsRegulated = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLegalReference = New DevExpress.XtraEditors.LabelControl()
        Me.txtWebsite = New DevExpress.XtraEditors.TextEdit()
        Me.Label16 = New DevExpress.XtraEditors.LabelControl()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.FinishWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.ContinueButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.pnlRules = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsList = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.grdContacts = New DevExpress.XtraEditors.GroupControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.clrContact = New DevExpress.XtraEditors.ColorEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.clrCompany = New DevExpress.XtraEditors.ColorEdit()
        Me.chkDefault1stNameToCompanyContact = New DevExpress.XtraEditors.CheckEdit()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.imgMCAlogo = New DevExpress.XtraEditors.ImageEdit()
        Me.cmbOrganizationCountryCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbDefaultCurrency = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDefaultCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblOrganizationCountryCode = New DevExpress.XtraEditors.LabelControl()
        Me.chkAutoPromptForMaintenance = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowRoleDelegation = New DevExpress.XtraEditors.CheckEdit()
        Me.spinMaintenancePeriod = New DevExpress.XtraEditors.SpinEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage4 = New DevExpress.XtraWizard.WizardPage()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BackButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FinishButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContentGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RetryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SkipButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WizardPageConclusion1 = New DevExpress.XtraWizard.WizardPage()
        Me.DataGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ScanButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PersonalGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.PhotoPicture = New System.Windows.Forms.PictureBox()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Page_Settings = New DevExpress.XtraWizard.WizardPage()
        Me.SecurityGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IconPicture = New System.Windows.Forms.PictureBox()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SkinGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BannerPicture = New System.Windows.Forms.PictureBox()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IntroPage = New DevExpress.XtraWizard.WizardPage()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NavigationGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProfileCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AcceptCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BrowseEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me._components)
        Me.buttonPanel.SuspendLayout()
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.WelcomeWizardPage1.SuspendLayout()
        Me.CompletionWizardPage1.SuspendLayout()
        CType(Me.grdWebcontactHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdWebcontactHistory.SuspendLayout()
        CType(Me.txtWebcontactHistoryTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebcontactHistoryPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLegalReference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdLegalReference.SuspendLayout()
        CType(Me.txtCountryJurisdictionCodes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLegalReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsRegulated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FinishWizardPage1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.pnlRules, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRules.SuspendLayout()
        CType(Me.OptionsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdContacts.SuspendLayout()
        CType(Me.clrContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clrCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDefault1stNameToCompanyContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMCAlogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOrganizationCountryCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDefaultCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoPromptForMaintenance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowRoleDelegation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinMaintenancePeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage4.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsGroup.SuspendLayout()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentGroup.SuspendLayout()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionsGroup.SuspendLayout()
        Me.WizardPageConclusion1.SuspendLayout()
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataGroup.SuspendLayout()
        CType(Me.PersonalGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PersonalGroup.SuspendLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhotoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Page_Settings.SuspendLayout()
        CType(Me.SecurityGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecurityGroup.SuspendLayout()
        CType(Me.IconPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkinGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SkinGroup.SuspendLayout()
        CType(Me.BannerPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IntroPage.SuspendLayout()
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryGroup.SuspendLayout()
        CType(Me.NavigationGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationGroup.SuspendLayout()
        CType(Me.ProfileCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AcceptCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrowseEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttonPanel
        '
        Me.buttonPanel.BackColor = System.Drawing.SystemColors.MenuBar
        Me.buttonPanel.Controls.Add(Me.WizardControl)
        Me.buttonPanel.Location = New System.Drawing.Point(79, 88)
        Me.buttonPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.buttonPanel.Name = "buttonPanel"
        Me.buttonPanel.Size = New System.Drawing.Size(772, 511)
        Me.buttonPanel.TabIndex = 0
        '
        'WizardControl
        '
        Me.WizardControl.Appearance.PageTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.WizardControl.Appearance.PageTitle.Options.UseBackColor = True
        Me.WizardControl.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl.Controls.Add(Me.FinishWizardPage1)
        Me.WizardControl.Controls.Add(Me.WizardPage1)
        Me.WizardControl.Controls.Add(Me.WizardPage4)
        Me.WizardControl.Controls.Add(Me.WizardPageConclusion1)
        Me.WizardControl.Controls.Add(Me.Page_Settings)
        Me.WizardControl.Controls.Add(Me.IntroPage)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.FinishText = "Thank you for choosing the Investment Compliance Monitoring System. Thank you fo" & _
            "r choosing the Investment Compliance Monitoring system"
        Me.WizardControl.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.CompletionWizardPage1, Me.WizardPage1, Me.IntroPage, Me.WizardPage4, Me.WizardPageConclusion1, Me.Page_Settings, Me.FinishWizardPage1})
        Me.WizardControl.Size = New System.Drawing.Size(772, 511)
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.Controls.Add(Me.EmailLabel)
        Me.WelcomeWizardPage1.IntroductionText = ""
        Me.WelcomeWizardPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(555, 378)
        Me.WelcomeWizardPage1.Text = "Some explanation about what this is for"
        '
        'EmailLabel
        '
        Me.EmailLabel.Location = New System.Drawing.Point(3, 3)
        Me.EmailLabel.Name = "lblExplanation"
        Me.EmailLabel.Size = New System.Drawing.Size(378, 13)
        Me.EmailLabel.TabIndex = 1
        Me.EmailLabel.Text = "lblExplanation"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Controls.Add(Me.grdWebcontactHistory)
        Me.CompletionWizardPage1.Controls.Add(Me.grdLegalReference)
        Me.CompletionWizardPage1.DescriptionText = ""
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(740, 366)
        Me.CompletionWizardPage1.Text = "CompletionWizardPage1"
        '
        'grdWebcontactHistory
        '
        Me.grdWebcontactHistory.Controls.Add(Me.lblWebcontactHistoryTable)
        Me.grdWebcontactHistory.Controls.Add(Me.txtWebcontactHistoryTable)
        Me.grdWebcontactHistory.Controls.Add(Me.txtWebcontactHistoryPassword)
        Me.grdWebcontactHistory.Location = New System.Drawing.Point(3, 229)
        Me.grdWebcontactHistory.Name = "grdWebcontactHistory"
        Me.grdWebcontactHistory.Size = New System.Drawing.Size(734, 134)
        Me.grdWebcontactHistory.TabIndex = 11
        Me.grdWebcontactHistory.Text = "Legal Reference"
        '
        'lblWebcontactHistoryTable
        '
        Me.lblWebcontactHistoryTable.Location = New System.Drawing.Point(82, 40)
        Me.lblWebcontactHistoryTable.Name = "lblWebcontactHistoryTable"
        Me.lblWebcontactHistoryTable.Size = New System.Drawing.Size(318, 13)
        Me.lblWebcontactHistoryTable.TabIndex = 2
        Me.lblWebcontactHistoryTable.Text = "Insert username and password for the web contact history page ( optional ) :"
        '
        'txtWebcontactHistoryTable
        '
        Me.txtWebcontactHistoryTable.Location = New System.Drawing.Point(191, 100)
        Me.txtWebcontactHistoryTable.Name = "txtWebcontactHistoryTable"
        Me.txtWebcontactHistoryTable.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtWebcontactHistoryTable.Size = New System.Drawing.Size(165, 20)
        Me.txtWebcontactHistoryTable.TabIndex = 1
        '
        'txtWebcontactHistoryPassword
        '
        Me.txtWebcontactHistoryPassword.Location = New System.Drawing.Point(191, 69)
        Me.txtWebcontactHistoryPassword.Name = "txtWebcontactHistoryPassword"
        Me.txtWebcontactHistoryPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtWebcontactHistoryPassword.Size = New System.Drawing.Size(165, 20)
        Me.txtWebcontactHistoryPassword.TabIndex = 0
        '
        'grdLegalReference
        '
        Me.grdLegalReference.Controls.Add(Me.Label1)
        Me.grdLegalReference.Controls.Add(Me.txtCountryJurisdictionCodes)
        Me.grdLegalReference.Controls.Add(Me.cmdPickCountries)
        Me.grdLegalReference.Controls.Add(Me.txtLegalReference)
        Me.grdLegalReference.Controls.Add(Me.chkIsRegulated)
        Me.grdLegalReference.Controls.Add(Me.lblLegalReference)
        Me.grdLegalReference.Controls.Add(Me.txtWebsite)
        Me.grdLegalReference.Controls.Add(Me.Label16)
        Me.grdLegalReference.Controls.Add(Me.Label5)
        Me.grdLegalReference.Location = New System.Drawing.Point(3, 3)
        Me.grdLegalReference.Name = "grdLegalReference"
        Me.grdLegalReference.Size = New System.Drawing.Size(734, 226)
        Me.grdLegalReference.TabIndex = 10
        Me.grdLegalReference.Text = "Legal Reference"
        '
        'Label1
        '
        Me.Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label1.Location = New System.Drawing.Point(191, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(488, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Insert the ISo country code(s) of the jurisdiciton rule (optional) :"
        '
        'txtCountryJurisdictionCodes
        '
        Me.txtCountryJurisdictionCodes.Location = New System.Drawing.Point(191, 40)
        Me.txtCountryJurisdictionCodes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCountryJurisdictionCodes.Name = "txtCountryJurisdictionCodes"
        Me.txtCountryJurisdictionCodes.Size = New System.Drawing.Size(165, 20)
        Me.txtCountryJurisdictionCodes.TabIndex = 1
        '
        'cmdPickCountries
        '
        Me.cmdPickCountries.Location = New System.Drawing.Point(191, 180)
        Me.cmdPickCountries.Name = "cmdPickCountries"
        Me.cmdPickCountries.Size = New System.Drawing.Size(161, 23)
        Me.cmdPickCountries.TabIndex = 8
        Me.cmdPickCountries.Tag = My.MySettings.Default.WebURL_Privacy
        Me.cmdPickCountries.Text = "Pick Countries"
        '
        'txtLegalReference
        '
        Me.txtLegalReference.Location = New System.Drawing.Point(191, 68)
        Me.txtLegalReference.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLegalReference.Name = "txtLegalReference"
        Me.txtLegalReference.Size = New System.Drawing.Size(165, 20)
        Me.txtLegalReference.TabIndex = 2
        '
        'chkIsRegulated
        '
        Me.chkIsRegulated.Location = New System.Drawing.Point(189, 123)
        Me.chkIsRegulated.Name = "chkIsRegulated"
        Me.chkIsRegulated.Properties.Caption = "Check if regulated"
        Me.chkIsRegulated.Size = New System.Drawing.Size(205, 19)
        Me.chkIsRegulated.TabIndex = 7
        '
        'lblLegalReference
        '
        Me.lblLegalReference.Location = New System.Drawing.Point(82, 44)
        Me.lblLegalReference.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblLegalReference.Name = "lblLegalReference"
        Me.lblLegalReference.Size = New System.Drawing.Size(51, 13)
        Me.lblLegalReference.TabIndex = 3
        Me.lblLegalReference.Text = "Reference"
        '
        'txtWebsite
        '
        Me.txtWebsite.Location = New System.Drawing.Point(191, 96)
        Me.txtWebsite.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(165, 20)
        Me.txtWebsite.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(83, 71)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Website"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(83, 99)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Category(s)"
        '
        'FinishWizardPage1
        '
        Me.FinishWizardPage1.Controls.Add(Me.ContinueButton)
        Me.FinishWizardPage1.FinishText = "FinishWizardPage1 finish text"
        Me.FinishWizardPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FinishWizardPage1.Name = "FinishWizardPage1"
        Me.FinishWizardPage1.ProceedText = "To proceed to the next step, click Open Wizard. Click Close to return to the prog" & _
            "ram."
        Me.FinishWizardPage1.Size = New System.Drawing.Size(555, 378)
        Me.FinishWizardPage1.Text = "Congratulations"
        '
        'ContinueButton
        '
        Me.ContinueButton.Location = New System.Drawing.Point(27, 309)
        Me.ContinueButton.Name = "cmdContinueWizard"
        Me.ContinueButton.Size = New System.Drawing.Size(235, 23)
        Me.ContinueButton.TabIndex = 0
        Me.ContinueButton.Tag = My.MySettings.Default.WebURL_Purchase
        Me.ContinueButton.Text = "Continue with Registration Wizard "
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.pnlRules)
        Me.WizardPage1.Controls.Add(Me.grdContacts)
        Me.WizardPage1.DescriptionText = ""
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(740, 366)
        Me.WizardPage1.Text = "Basic Company Settings"
        '
        'pnlRules
        '
        Me.pnlRules.Controls.Add(Me.TitleLabel)
        Me.pnlRules.Controls.Add(Me.OptionsList)
        Me.pnlRules.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRules.Location = New System.Drawing.Point(0, 176)
        Me.pnlRules.Name = "pnlRules"
        Me.pnlRules.Size = New System.Drawing.Size(740, 187)
        Me.pnlRules.TabIndex = 20
        Me.pnlRules.Text = "Basic Company Settings cont."
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Options.UseTextOptions = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(5, 25)
        Me.TitleLabel.Name = "lblLastRulePassword"
        Me.TitleLabel.Size = New System.Drawing.Size(579, 26)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = ""
        '
        'OptionsList
        '
        Me.OptionsList.CheckOnClick = True
        Me.OptionsList.Location = New System.Drawing.Point(176, 67)
        Me.OptionsList.Name = "cmbNextMaintenance"
        Me.OptionsList.Size = New System.Drawing.Size(240, 104)
        Me.OptionsList.TabIndex = 0
        Me.OptionsList.ToolTip = "All the rules with characteristics that coincide with what are specified in the t" & _
            "ab below will automatically get the next maintenance date set to ""NOW"" when the " & _
            "program starts"
        '
        'grdContacts
        '
        Me.grdContacts.Controls.Add(Me.Label2)
        Me.grdContacts.Controls.Add(Me.clrContact)
        Me.grdContacts.Controls.Add(Me.Label4)
        Me.grdContacts.Controls.Add(Me.clrCompany)
        Me.grdContacts.Controls.Add(Me.chkDefault1stNameToCompanyContact)
        Me.grdContacts.Controls.Add(Me.Label3)
        Me.grdContacts.Controls.Add(Me.imgMCAlogo)
        Me.grdContacts.Controls.Add(Me.cmbOrganizationCountryCode)
        Me.grdContacts.Controls.Add(Me.cmbDefaultCurrency)
        Me.grdContacts.Controls.Add(Me.lblDefaultCurrency)
        Me.grdContacts.Controls.Add(Me.lblOrganizationCountryCode)
        Me.grdContacts.Controls.Add(Me.chkAutoPromptForMaintenance)
        Me.grdContacts.Controls.Add(Me.chkAllowRoleDelegation)
        Me.grdContacts.Controls.Add(Me.spinMaintenancePeriod)
        Me.grdContacts.Controls.Add(Me.Label8)
        Me.grdContacts.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdContacts.Location = New System.Drawing.Point(0, 0)
        Me.grdContacts.Name = "grdContacts"
        Me.grdContacts.Size = New System.Drawing.Size(740, 176)
        Me.grdContacts.TabIndex = 15
        Me.grdContacts.Text = "Basic Company Settings cont. "
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Default Contact Color"
        '
        'clrContact
        '
        Me.clrContact.EditValue = System.Drawing.Color.Empty
        Me.clrContact.Location = New System.Drawing.Point(176, 112)
        Me.clrContact.Name = "clrContact"
        Me.clrContact.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrContact.Size = New System.Drawing.Size(105, 20)
        Me.clrContact.TabIndex = 12
        Me.clrContact.ToolTip = "This color will get used for all contacts when they display in posting browsers.  " & _
            "Also, all actions (e.g. TODOs, rule actions, client interactions) for which there" & _
            " is no owner contact (e.g. company action) will display using this color."
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Default Company Color"
        '
        'clrCompany
        '
        Me.clrCompany.EditValue = System.Drawing.Color.Empty
        Me.clrCompany.Location = New System.Drawing.Point(176, 86)
        Me.clrCompany.Name = "clrCompany"
        Me.clrCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.clrCompany.Size = New System.Drawing.Size(105, 20)
        Me.clrCompany.TabIndex = 8
        Me.clrCompany.ToolTip = "This color will get used for all companies when they display in posting browsers."
        '
        'chkDefault1stNameToCompanyContact
        '
        Me.chkDefault1stNameToCompanyContact.Location = New System.Drawing.Point(457, 34)
        Me.chkDefault1stNameToCompanyContact.Name = "chkDefault1stNameToCompanyContact"
        Me.chkDefault1stNameToCompanyContact.Properties.Caption = "Populate Company Name Field as First Contact Name"
        Me.chkDefault1stNameToCompanyContact.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkDefault1stNameToCompanyContact.Size = New System.Drawing.Size(127, 19)
        Me.chkDefault1stNameToCompanyContact.TabIndex = 3
        Me.chkDefault1stNameToCompanyContact.ToolTip = "When a company record is created in PIM Suite and the user types the Company Name" & _
            " but leaves the First Contact Name blank, selecting this option will automaticall" & _
            "y enter the name of the company into the name of the first contact"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(14, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Organisation Logo"
        '
        'imgMCAlogo
        '
        Me.imgMCAlogo.Location = New System.Drawing.Point(176, 138)
        Me.imgMCAlogo.Name = "imgMCAlogo"
        Me.imgMCAlogo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.imgMCAlogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "Delete image", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Delete image", "", Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right, "Load image", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Load image", "", Nothing, False)})
        Me.imgMCAlogo.Properties.NullText = "[no image]"
        Me.imgMCAlogo.Properties.NullValuePrompt = "This logo will display in the main Desktop window if set"
        Me.imgMCAlogo.Properties.ShowMenu = False
        Me.imgMCAlogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.imgMCAlogo.Size = New System.Drawing.Size(240, 20)
        Me.imgMCAlogo.TabIndex = 14
        Me.imgMCAlogo.ToolTip = "This logo will be used to stamp all the letters produced. You can add the image e" & _
            "ither by copy/cut clip and paste or by using the button under this."
        '
        'cmbOrganizationCountryCode
        '
        Me.cmbOrganizationCountryCode.Location = New System.Drawing.Point(529, 86)
        Me.cmbOrganizationCountryCode.Name = "cmbOrganizationCountryCode"
        Me.cmbOrganizationCountryCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOrganizationCountryCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOrganizationCountryCode.Size = New System.Drawing.Size(55, 20)
        Me.cmbOrganizationCountryCode.TabIndex = 10
        Me.cmbOrganizationCountryCode.ToolTip = "This is the currency that will be used as default in the new transaction wizard."
        '
        'cmbDefaultCurrency
        '
        Me.cmbDefaultCurrency.Location = New System.Drawing.Point(176, 60)
        Me.cmbDefaultCurrency.Name = "cmbDefaultCurrency"
        Me.cmbDefaultCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Accept", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "Accept", "", Nothing, False)})
        Me.cmbDefaultCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDefaultCurrency.Size = New System.Drawing.Size(238, 20)
        Me.cmbDefaultCurrency.TabIndex = 5
        Me.cmbDefaultCurrency.ToolTip = "This is the currency that will be used as default in the new transaction wizard."
        '
        'lblDefaultCurrency
        '
        Me.lblDefaultCurrency.Location = New System.Drawing.Point(439, 89)
        Me.lblDefaultCurrency.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblDefaultCurrency.Name = "lblDefaultCurrency"
        Me.lblDefaultCurrency.Size = New System.Drawing.Size(84, 13)
        Me.lblDefaultCurrency.TabIndex = 9
        Me.lblDefaultCurrency.Text = "Default Currency"
        '
        'lblOrganizationCountryCode
        '
        Me.lblOrganizationCountryCode.Location = New System.Drawing.Point(14, 63)
        Me.lblOrganizationCountryCode.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblOrganizationCountryCode.Name = "lblOrganizationCountryCode"
        Me.lblOrganizationCountryCode.Size = New System.Drawing.Size(98, 13)
        Me.lblOrganizationCountryCode.TabIndex = 4
        Me.lblOrganizationCountryCode.Text = "Productive country"
        '
        'chkAutoPromptForMaintenance
        '
        Me.chkAutoPromptForMaintenance.EditValue = True
        Me.chkAutoPromptForMaintenance.Location = New System.Drawing.Point(268, 34)
        Me.chkAutoPromptForMaintenance.Name = "chkAutoPromptForMaintenance"
        Me.chkAutoPromptForMaintenance.Properties.Caption = "Suggest overdue maintenance automatically"
        Me.chkAutoPromptForMaintenance.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAutoPromptForMaintenance.Size = New System.Drawing.Size(146, 19)
        Me.chkAutoPromptForMaintenance.TabIndex = 2
        Me.chkAutoPromptForMaintenance.ToolTip = "This can be overridden by users in ""User Settings"""
        '
        'chkAllowRoleDelegation
        '
        Me.chkAllowRoleDelegation.Location = New System.Drawing.Point(430, 60)
        Me.chkAllowRoleDelegation.Name = "chkAllowRoleDelegation"
        Me.chkAllowRoleDelegation.Properties.Caption = "Allow role delegation"
        Me.chkAllowRoleDelegation.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAllowRoleDelegation.Size = New System.Drawing.Size(154, 19)
        Me.chkAllowRoleDelegation.TabIndex = 6
        Me.chkAllowRoleDelegation.ToolTip = "Select ""Pending Delegation Applications"" on the ""Action"" menu to delegate a role."
        '
        'spinMaintenancePeriod
        '
        Me.spinMaintenancePeriod.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinMaintenancePeriod.Location = New System.Drawing.Point(176, 34)
        Me.spinMaintenancePeriod.Name = "spinMaintenancePeriod"
        Me.spinMaintenancePeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinMaintenancePeriod.Properties.IsFloatValue = False
        Me.spinMaintenancePeriod.Properties.Mask.EditMask = "N00"
        Me.spinMaintenancePeriod.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.spinMaintenancePeriod.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinMaintenancePeriod.Size = New System.Drawing.Size(55, 20)
        Me.spinMaintenancePeriod.TabIndex = 1
        Me.spinMaintenancePeriod.ToolTip = "In months.  Settings can be customized on a per record basis if needed. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When a maintenance" & _
            " automatically occurs, the next maintenance date is set to this period from the " & _
            "maintenance date"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(14, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Default verification period (in months)"
        '
        'WizardPage4
        '
        Me.WizardPage4.Controls.Add(Me.OptionsGroup)
        Me.WizardPage4.Controls.Add(Me.ButtonsGroup)
        Me.WizardPage4.Controls.Add(Me.ContentGroup)
        Me.WizardPage4.Controls.Add(Me.FooterGroup)
        Me.WizardPage4.Controls.Add(Me.HeaderGroup)
        Me.WizardPage4.Controls.Add(Me.SettingsGroup)
        Me.WizardPage4.Controls.Add(Me.ActionsGroup)
        Me.WizardPage4.DescriptionText = ""
        Me.WizardPage4.Name = "WizardPage4"
        Me.WizardPage4.Size = New System.Drawing.Size(740, 366)
        Me.WizardPage4.Text = "Try a free demo calculate"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.HelpButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(491, 132)
        Me.OptionsGroup.Name = "grdWeb1"
        Me.OptionsGroup.Size = New System.Drawing.Size(244, 129)
        Me.OptionsGroup.TabIndex = 6
        Me.OptionsGroup.Text = "Web Quick Start"
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(17, 34)
        Me.HelpButton.Name = "btncomplete1"
        Me.HelpButton.Size = New System.Drawing.Size(205, 23)
        Me.HelpButton.TabIndex = 0
        Me.HelpButton.Text = "Not yet configured"
        '
        'ButtonsGroup
        '
        Me.ButtonsGroup.Controls.Add(Me.BackButton)
        Me.ButtonsGroup.Controls.Add(Me.FinishButton)
        Me.ButtonsGroup.Location = New System.Drawing.Point(3, 261)
        Me.ButtonsGroup.Name = "grdApps1"
        Me.ButtonsGroup.Size = New System.Drawing.Size(732, 100)
        Me.ButtonsGroup.TabIndex = 5
        Me.ButtonsGroup.Text = "[Server Name] Quick Start"
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(262, 34)
        Me.BackButton.Name = "btnConfigure1"
        Me.BackButton.Size = New System.Drawing.Size(205, 23)
        Me.BackButton.TabIndex = 1
        Me.BackButton.Text = "Configure Server"
        '
        'FinishButton
        '
        Me.FinishButton.Location = New System.Drawing.Point(20, 34)
        Me.FinishButton.Name = "btncomplete2"
        Me.FinishButton.Size = New System.Drawing.Size(205, 23)
        Me.FinishButton.TabIndex = 0
        Me.FinishButton.Text = "Not yet configured"
        '
        'ContentGroup
        '
        Me.ContentGroup.Controls.Add(Me.RetryButton)
        Me.ContentGroup.Location = New System.Drawing.Point(247, 132)
        Me.ContentGroup.Name = "grdMobile1"
        Me.ContentGroup.Size = New System.Drawing.Size(244, 129)
        Me.ContentGroup.TabIndex = 4
        Me.ContentGroup.Text = "Make a bid"
        '
        'RetryButton
        '
        Me.RetryButton.Location = New System.Drawing.Point(18, 34)
        Me.RetryButton.Name = "btnConfigureMobile1"
        Me.RetryButton.Size = New System.Drawing.Size(205, 23)
        Me.RetryButton.TabIndex = 0
        Me.RetryButton.Text = "Configure Server"
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.SkipButton)
        Me.FooterGroup.Location = New System.Drawing.Point(3, 132)
        Me.FooterGroup.Name = "grdMobile2"
        Me.FooterGroup.Size = New System.Drawing.Size(244, 129)
        Me.FooterGroup.TabIndex = 3
        Me.FooterGroup.Text = "Buy something"
        '
        'SkipButton
        '
        Me.SkipButton.Location = New System.Drawing.Point(20, 34)
        Me.SkipButton.Name = "btnConfigureMobile2"
        Me.SkipButton.Size = New System.Drawing.Size(205, 23)
        Me.SkipButton.TabIndex = 0
        Me.SkipButton.Text = "Configure Server"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.ApplyButton)
        Me.HeaderGroup.Controls.Add(Me.ResetButton)
        Me.HeaderGroup.Location = New System.Drawing.Point(491, 3)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(244, 129)
        Me.HeaderGroup.TabIndex = 2
        Me.HeaderGroup.Text = ""
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(17, 76)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(205, 23)
        Me.ApplyButton.TabIndex = 1
        Me.ApplyButton.Text = ""
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(17, 34)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(205, 23)
        Me.ResetButton.TabIndex = 0
        Me.ResetButton.Text = ""
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.ConfirmButton)
        Me.SettingsGroup.Controls.Add(Me.CloseButton)
        Me.SettingsGroup.Location = New System.Drawing.Point(247, 3)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(244, 129)
        Me.SettingsGroup.TabIndex = 1
        Me.SettingsGroup.Text = ""
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(18, 76)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(205, 23)
        Me.ConfirmButton.TabIndex = 1
        Me.ConfirmButton.Text = ""
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(18, 34)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(205, 23)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.Text = ""
        '
        'ActionsGroup
        '
        Me.ActionsGroup.Controls.Add(Me.ExportButton)
        Me.ActionsGroup.Location = New System.Drawing.Point(3, 3)
        Me.ActionsGroup.Name = "grdlans1"
        Me.ActionsGroup.Size = New System.Drawing.Size(244, 129)
        Me.ActionsGroup.TabIndex = 0
        Me.ActionsGroup.Text = "??? Quick Start"
        '
        'ExportButton
        '
        Me.ExportButton.Location = New System.Drawing.Point(20, 34)
        Me.ExportButton.Name = "btncompletelans"
        Me.ExportButton.Size = New System.Drawing.Size(205, 23)
        Me.ExportButton.TabIndex = 0
        Me.ExportButton.Text = "Not yet configured"
        '
        'WizardPageConclusion1
        '
        Me.WizardPageConclusion1.Controls.Add(Me.DataGroup)
        Me.WizardPageConclusion1.Controls.Add(Me.PersonalGroup)
        Me.WizardPageConclusion1.DescriptionText = "You may now proceed with Registration Wizard, but before you do we ask that you s" & _
            "pare a moment to let us know about you."
        Me.WizardPageConclusion1.Name = "WizardPageConclusion1"
        Me.WizardPageConclusion1.Size = New System.Drawing.Size(740, 366)
        Me.WizardPageConclusion1.Text = "Thank you for your purchase"
        '
        'DataGroup
        '
        Me.DataGroup.Controls.Add(Me.ScanButton)
        Me.DataGroup.Controls.Add(Me.StatusLabel)
        Me.DataGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGroup.Location = New System.Drawing.Point(0, 247)
        Me.DataGroup.Name = "DataGroup"
        Me.DataGroup.Size = New System.Drawing.Size(740, 119)
        Me.DataGroup.TabIndex = 1
        Me.DataGroup.Text = ""
        '
        'ScanButton
        '
        Me.ScanButton.Location = New System.Drawing.Point(216, 71)
        Me.ScanButton.Name = "ScanButton"
        Me.ScanButton.Size = New System.Drawing.Size(324, 23)
        Me.ScanButton.TabIndex = 1
        Me.ScanButton.Tag = My.MySettings.Default.SupportEmail
        Me.ScanButton.Text = ""
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(16, 35)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(490, 13)
        Me.StatusLabel.TabIndex = 0
        Me.StatusLabel.Text = ""
        '
        'PersonalGroup
        '
        Me.PersonalGroup.Controls.Add(Me.LogoPicture)
        Me.PersonalGroup.Controls.Add(Me.PhotoPicture)
        Me.PersonalGroup.Controls.Add(Me.NameLabel)
        Me.PersonalGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.PersonalGroup.Location = New System.Drawing.Point(0, 0)
        Me.PersonalGroup.Name = "imgSeals"
        Me.PersonalGroup.Size = New System.Drawing.Size(740, 247)
        Me.PersonalGroup.TabIndex = 0
        Me.PersonalGroup.Text = "Thank you for your purchase"
        '
        'LogoPicture
        '
        Me.LogoPicture.Image = CType(resources.GetObject("pbPimSeal.Image"), System.Drawing.Image)
        Me.LogoPicture.Location = New System.Drawing.Point(39, 64)
        Me.LogoPicture.Name = "pbPimSeal"
        Me.LogoPicture.Size = New System.Drawing.Size(95, 35)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPicture.TabIndex = 2
        Me.LogoPicture.TabStop = False
        '
        'PhotoPicture
        '
        Me.PhotoPicture.Image = CType(resources.GetObject("pbPimsLogo.Image"), System.Drawing.Image)
        Me.PhotoPicture.Location = New System.Drawing.Point(39, 142)
        Me.PhotoPicture.Name = "pbPimsLogo"
        Me.PhotoPicture.Size = New System.Drawing.Size(95, 35)
        Me.PhotoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PhotoPicture.TabIndex = 1
        Me.PhotoPicture.TabStop = False
        '
        'NameLabel
        '
        Me.NameLabel.Location = New System.Drawing.Point(16, 35)
        Me.NameLabel.Name = "lblTime"
        Me.NameLabel.Size = New System.Drawing.Size(616, 91)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = resources.GetString("lblTime.Text")
        '
        'Page_Settings
        '
        Me.Page_Settings.Controls.Add(Me.SecurityGroup)
        Me.Page_Settings.Controls.Add(Me.SkinGroup)
        Me.Page_Settings.DescriptionText = ""
        Me.Page_Settings.Name = "Page_Settings"
        Me.Page_Settings.Size = New System.Drawing.Size(740, 366)
        Me.Page_Settings.Text = "Database Setup"
        '
        'SecurityGroup
        '
        Me.SecurityGroup.Controls.Add(Me.IconPicture)
        Me.SecurityGroup.Controls.Add(Me.PasswordLabel)
        Me.SecurityGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecurityGroup.Location = New System.Drawing.Point(0, 184)
        Me.SecurityGroup.Name = "pnlDatabaseLocation"
        Me.SecurityGroup.Size = New System.Drawing.Size(740, 179)
        Me.SecurityGroup.TabIndex = 1
        Me.SecurityGroup.Text = "Database Location"
        '
        'IconPicture
        '
        Me.IconPicture.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.IconPicture.Location = New System.Drawing.Point(55, 66)
        Me.IconPicture.Name = "IconPicture"
        Me.IconPicture.Size = New System.Drawing.Size(72, 39)
        Me.IconPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconPicture.TabIndex = 1
        Me.IconPicture.TabStop = False
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(17, 34)
        Me.PasswordLabel.Name = "lblDBPath"
        Me.PasswordLabel.Size = New System.Drawing.Size(519, 13)
        Me.PasswordLabel.TabIndex = 0
        Me.PasswordLabel.Text = "Please choose where to store the database.  Unless you have a reason to want to s" & _
            "tore it somewhere busines is on this computer, PIM Suite recommends you store it" & _
            " where your other business date is kept."
        '
        'SkinGroup
        '
        Me.SkinGroup.Controls.Add(Me.DescriptionLabel)
        Me.SkinGroup.Controls.Add(Me.BannerPicture)
        Me.SkinGroup.Controls.Add(Me.SubtitleLabel)
        Me.SkinGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.SkinGroup.Location = New System.Drawing.Point(0, 0)
        Me.SkinGroup.Name = "pnlDatabaseSetup"
        Me.SkinGroup.Size = New System.Drawing.Size(740, 184)
        Me.SkinGroup.TabIndex = 0
        Me.SkinGroup.Text = "Database Setup"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Location = New System.Drawing.Point(17, 147)
        Me.DescriptionLabel.Name = "lblDBPasswordComment"
        Me.DescriptionLabel.Size = New System.Drawing.Size(700, 13)
        Me.DescriptionLabel.TabIndex = 2
        Me.DescriptionLabel.Text = "Please have your username and password ready.  For security reasons they will not" & _
            " be displayed here"
        '
        'BannerPicture
        '
        Me.BannerPicture.Image = CType(resources.GetObject(""), System.Drawing.Image)
        Me.BannerPicture.Location = New System.Drawing.Point(55, 64)
        Me.BannerPicture.Name = "BannerPicture"
        Me.BannerPicture.Size = New System.Drawing.Size(93, 28)
        Me.BannerPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BannerPicture.TabIndex = 1
        Me.BannerPicture.TabStop = False
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Location = New System.Drawing.Point(17, 35)
        Me.SubtitleLabel.Name = "lbl"
        Me.SubtitleLabel.Size = New System.Drawing.Size(569, 13)
        Me.SubtitleLabel.TabIndex = 0
        Me.SubtitleLabel.Text = "NEED TO CHECK INSTALLER PARMS"
        '
        'IntroPage
        '
        Me.IntroPage.Controls.Add(Me.SummaryGroup)
        Me.IntroPage.Controls.Add(Me.NavigationGroup)
        Me.IntroPage.Controls.Add(Me.DetailsGroup)
        Me.IntroPage.DescriptionText = ""
        Me.IntroPage.Name = "WizardPage5"
        Me.IntroPage.Size = New System.Drawing.Size(740, 366)
        Me.IntroPage.Text = "Registration Details"
        '
        'SummaryGroup
        '
        Me.SummaryGroup.Controls.Add(Me.FooterLabel)
        Me.SummaryGroup.Controls.Add(Me.NextButton)
        Me.SummaryGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.SummaryGroup.Location = New System.Drawing.Point(0, 259)
        Me.SummaryGroup.Name = "pnlJurisdiction"
        Me.SummaryGroup.Size = New System.Drawing.Size(740, 104)
        Me.SummaryGroup.TabIndex = 18
        Me.SummaryGroup.Text = "Selection of jurisdiction(s)"
        '
        'FooterLabel
        '
        Me.FooterLabel.Location = New System.Drawing.Point(5, 25)
        Me.FooterLabel.Name = "lblOrgJurisdictionCountryCode"
        Me.FooterLabel.Size = New System.Drawing.Size(362, 13)
        Me.FooterLabel.TabIndex = 1
        Me.FooterLabel.Text = "Enter the ISO country code(s) (2 letter) of the default countries of your jurisdi" & _
            "ction(s) of interest:"
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(176, 59)
        Me.NextButton.Name = "txtOrgJurisdictionCountryCode"
        Me.NextButton.Size = New System.Drawing.Size(196, 23)
        Me.NextButton.TabIndex = 0
        Me.NextButton.Text = "Select pick countries"
        '
        'NavigationGroup
        '
        Me.NavigationGroup.Controls.Add(Me.ProfileCombo)
        Me.NavigationGroup.Controls.Add(Me.CancelButton)
        Me.NavigationGroup.Controls.Add(Me.ErrorLabel)
        Me.NavigationGroup.Controls.Add(Me.ProgressLabel)
        Me.NavigationGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationGroup.Location = New System.Drawing.Point(0, 143)
        Me.NavigationGroup.LookAndFeel.SkinName = "Blue"
        Me.NavigationGroup.Name = "pnlorgdetails"
        Me.NavigationGroup.Size = New System.Drawing.Size(740, 116)
        Me.NavigationGroup.TabIndex = 17
        Me.NavigationGroup.Text = "Organization Details"
        '
        'ProfileCombo
        '
        Me.ProfileCombo.Location = New System.Drawing.Point(70, 68)
        Me.ProfileCombo.Name = "ProfileCombo"
        Me.ProfileCombo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ProfileCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject(""), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", "", Nothing, False)})
        Me.ProfileCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ProfileCombo.Size = New System.Drawing.Size(100, 22)
        Me.ProfileCombo.TabIndex = 2
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(176, 65)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(196, 25)
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CancelButton.SuperTip = SuperToolTip1
        Me.CancelButton.TabIndex = 3
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = ""
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.Options.UseTextOptions = True
        Me.ErrorLabel.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Word
        Me.ErrorLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ErrorLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ErrorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ErrorLabel.Location = New System.Drawing.Point(5, 23)
        Me.ErrorLabel.Name = "lblUrl"
        Me.ErrorLabel.Size = New System.Drawing.Size(579, 39)
        Me.ErrorLabel.TabIndex = 0
        Me.ErrorLabel.Text = "We need to register your company database. If you do not have internet access on " & _
            "this machine, navigate to the URL on a machine which has internet access, then u" & _
            "se the Details File you were given to generate a Registration File which you can" & _
            " import."
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(14, 72)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(49, 13)
        Me.ProgressLabel.TabIndex = 1
        Me.ProgressLabel.Text = ""
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.PathEdit)
        Me.DetailsGroup.Controls.Add(Me.HintLabel)
        Me.DetailsGroup.Controls.Add(Me.AcceptCheck)
        Me.DetailsGroup.Controls.Add(Me.BrowseEdit)
        Me.DetailsGroup.Controls.Add(Me.SummaryLabel)
        Me.DetailsGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = "pnlInstallationRights"
        Me.DetailsGroup.Size = New System.Drawing.Size(740, 143)
        Me.DetailsGroup.TabIndex = 16
        Me.DetailsGroup.Text = "Upload registration information"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(14, 45)
        Me.PathEdit.Name = "btnBrowseDBPath"
        Me.PathEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", "", Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject(""), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, "Load image", "", Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject(""), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, "", "", Nothing, False)})
        Me.PathEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.PathEdit.Size = New System.Drawing.Size(575, 22)
        ToolTipTitleItem2.Text = "Select a location for the database"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.PathEdit.SuperTip = SuperToolTip2
        Me.PathEdit.TabIndex = 1
        '
        'HintLabel
        '
        Me.HintLabel.Location = New System.Drawing.Point(14, 31)
        Me.HintLabel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.HintLabel.Name = "lblOrganizationName"
        Me.HintLabel.Size = New System.Drawing.Size(196, 13)
        Me.HintLabel.TabIndex = 0
        Me.HintLabel.Text = "Choose a password for data encryption:"
        '
        'AcceptCheck
        '
        Me.AcceptCheck.Location = New System.Drawing.Point(15, 113)
        Me.AcceptCheck.Name = "chkStoreThisDatabase"
        Me.AcceptCheck.Properties.Caption = "Store this database connection info for future use"
        Me.AcceptCheck.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AcceptCheck.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.AcceptCheck.Size = New System.Drawing.Size(123, 19)
        Me.AcceptCheck.TabIndex = 4
        Me.AcceptCheck.ToolTip = "When storing the db path and username in the registry, you will also store the us" & _
            "ername and password.  This allows PIM Suite to connect automatically when it loa" & _
            "ds.  Warning: this is not secure"
        '
        'BrowseEdit
        '
        Me.BrowseEdit.Location = New System.Drawing.Point(14, 85)
        Me.BrowseEdit.Name = "XtraUpdateDBPath"
        Me.BrowseEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, "", "", Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject(""), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, "Load image", "", Nothing, False)})
        Me.BrowseEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BrowseEdit.Size = New System.Drawing.Size(575, 22)
        ToolTipTitleItem3.Text = "Select a the network location of the PIM Suite Update utility"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BrowseEdit.SuperTip = SuperToolTip3
        Me.BrowseEdit.TabIndex = 3
        '
        'SummaryLabel
        '
        Me.SummaryLabel.Location = New System.Drawing.Point(14, 71)
        Me.SummaryLabel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SummaryLabel.Name = "XtraUsernameForDbPath"
        Me.SummaryLabel.Size = New System.Drawing.Size(154, 13)
        Me.SummaryLabel.TabIndex = 2
        Me.SummaryLabel.Text = "PIM Suite Update Utility path"
        '
        'FolderBrowser
        '
        Me.FolderBrowser.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'ValidationProvider
        '
        Me.ValidationProvider.ContainerControl = Me.CompletionWizardPage1
        '
        'RegistrationWizard
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttonPanel)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "RegistrationWizard"
        Me.Size = New System.Drawing.Size(924, 692)
        Me.buttonPanel.ResumeLayout(False)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.WelcomeWizardPage1.ResumeLayout(False)
        Me.WelcomeWizardPage1.PerformLayout()
        Me.CompletionWizardPage1.ResumeLayout(False)
        CType(Me.grdWebcontactHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdWebcontactHistory.ResumeLayout(False)
        Me.grdWebcontactHistory.PerformLayout()
        CType(Me.txtWebcontactHistoryTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebcontactHistoryPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLegalReference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdLegalReference.ResumeLayout(False)
        Me.grdLegalReference.PerformLayout()
        CType(Me.txtCountryJurisdictionCodes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLegalReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsRegulated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FinishWizardPage1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.pnlRules, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRules.ResumeLayout(False)
        CType(Me.OptionsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdContacts.ResumeLayout(False)
        Me.grdContacts.PerformLayout()
        CType(Me.clrContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clrCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDefault1stNameToCompanyContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMCAlogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOrganizationCountryCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDefaultCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoPromptForMaintenance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowRoleDelegation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinMaintenancePeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage4.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsGroup.ResumeLayout(False)
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentGroup.ResumeLayout(False)
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionsGroup.ResumeLayout(False)
        Me.WizardPageConclusion1.ResumeLayout(False)
        CType(Me.DataGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataGroup.ResumeLayout(False)
        Me.DataGroup.PerformLayout()
        CType(Me.PersonalGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PersonalGroup.ResumeLayout(False)
        Me.PersonalGroup.PerformLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhotoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Page_Settings.ResumeLayout(False)
        CType(Me.SecurityGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecurityGroup.ResumeLayout(False)
        Me.SecurityGroup.PerformLayout()
        CType(Me.IconPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkinGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SkinGroup.ResumeLayout(False)
        Me.SkinGroup.PerformLayout()
        CType(Me.BannerPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IntroPage.ResumeLayout(False)
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryGroup.ResumeLayout(False)
        Me.SummaryGroup.PerformLayout()
        CType(Me.NavigationGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationGroup.ResumeLayout(False)
        Me.NavigationGroup.PerformLayout()
        CType(Me.ProfileCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AcceptCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrowseEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
