<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewUserWizard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewUserWizard))
        Me.pnlWizardBounds = New DevExpress.XtraEditors.PanelControl()
        Me.WizardTableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlPictureBounds = New DevExpress.XtraEditors.PanelControl()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.WizardPageFlow = New System.Windows.Forms.FlowLayoutPanel()
        Me.grpIntroduction = New DevExpress.XtraEditors.GroupControl()
        Me.picIntroVideo = New System.Windows.Forms.PictureBox()
        Me.butIntroVideo = New DevExpress.XtraEditors.SimpleButton()
        Me.butIntroNext = New DevExpress.XtraEditors.SimpleButton()
        Me.butIntroBack = New DevExpress.XtraEditors.SimpleButton()
        Me.grpPersonalize = New DevExpress.XtraEditors.GroupControl()
        Me.picLoginPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.LinksBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barLinks = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem_FirstTimeUser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_myINFOSAFEWebsite = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Support = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Purchase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Register = New DevExpress.XtraBars.BarButtonItem()
        Me.LinksBarDockControl = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.chkAutoStart = New DevExpress.XtraEditors.CheckEdit()
        Me.lblLogonPicture = New DevExpress.XtraEditors.LabelControl()
        Me.butPersonalizeNext = New DevExpress.XtraEditors.SimpleButton()
        Me.butPersonalizeBack = New DevExpress.XtraEditors.SimpleButton()
        Me.grpAboutYou = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailConfirm = New DevExpress.XtraEditors.TextEdit()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.cboCountry = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblEmailRequest = New DevExpress.XtraEditors.LabelControl()
        Me.butAboutYouBack = New DevExpress.XtraEditors.SimpleButton()
        Me.butAboutYouNext = New DevExpress.XtraEditors.SimpleButton()
        Me.txtEmailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblLastName = New DevExpress.XtraEditors.LabelControl()
        Me.lblFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.lblAboutYouHeading = New DevExpress.XtraEditors.LabelControl()
        Me.grpAboutAccount = New DevExpress.XtraEditors.GroupControl()
        Me.lblSetPassword = New DevExpress.XtraEditors.LabelControl()
        Me.lblLinkRegister = New System.Windows.Forms.LinkLabel()
        Me.butAccountFinish = New DevExpress.XtraEditors.SimpleButton()
        Me.butAccountBack = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLinkTandC = New System.Windows.Forms.LinkLabel()
        Me.chkAgree = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRegisterProduct = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlPasswordStrength = New DevExpress.XtraEditors.PanelControl()
        Me.lblPasswordStrength = New DevExpress.XtraEditors.LabelControl()
        Me.txtPasswordTwo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lblPasswordTwo = New DevExpress.XtraEditors.LabelControl()
        Me.lblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.pnlExpire = New DevExpress.XtraEditors.PanelControl()
        Me.lblDaysRemain = New DevExpress.XtraEditors.LabelControl()
        Me.pnlLinksBoundry = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSlogan = New DevExpress.XtraEditors.LabelControl()
        Me.wizardError = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.pnlWizardBounds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizardBounds.SuspendLayout()
        Me.WizardTableLayout.SuspendLayout()
        CType(Me.pnlPictureBounds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPictureBounds.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPageFlow.SuspendLayout()
        CType(Me.grpIntroduction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIntroduction.SuspendLayout()
        CType(Me.picIntroVideo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonalize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPersonalize.SuspendLayout()
        CType(Me.picLoginPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinksBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAboutYou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAboutYou.SuspendLayout()
        CType(Me.txtEmailConfirm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAboutAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAboutAccount.SuspendLayout()
        CType(Me.chkAgree.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRegisterProduct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPasswordStrength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPasswordStrength.SuspendLayout()
        CType(Me.txtPasswordTwo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlExpire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExpire.SuspendLayout()
        CType(Me.pnlLinksBoundry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLinksBoundry.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.wizardError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWizardBounds
        '
        Me.pnlWizardBounds.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlWizardBounds.Controls.Add(Me.WizardTableLayout)
        Me.pnlWizardBounds.Location = New System.Drawing.Point(34, 127)
        Me.pnlWizardBounds.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlWizardBounds.Name = "pnlWizardBounds"
        Me.pnlWizardBounds.Size = New System.Drawing.Size(1001, 603)
        Me.pnlWizardBounds.TabIndex = 0
        '
        'WizardTableLayout
        '
        Me.WizardTableLayout.ColumnCount = 2
        Me.WizardTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.3185!))
        Me.WizardTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.6815!))
        Me.WizardTableLayout.Controls.Add(Me.pnlPictureBounds, 0, 0)
        Me.WizardTableLayout.Controls.Add(Me.WizardPageFlow, 1, 1)
        Me.WizardTableLayout.Controls.Add(Me.pnlLinksBoundry, 0, 2)
        Me.WizardTableLayout.Controls.Add(Me.PanelControl1, 0, 1)
        Me.WizardTableLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardTableLayout.Location = New System.Drawing.Point(2, 2)
        Me.WizardTableLayout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WizardTableLayout.Name = "WizardTableLayout"
        Me.WizardTableLayout.RowCount = 3
        Me.WizardTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.23146!))
        Me.WizardTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.76853!))
        Me.WizardTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.WizardTableLayout.Size = New System.Drawing.Size(997, 599)
        Me.WizardTableLayout.TabIndex = 3
        '
        'pnlPictureBounds
        '
        Me.pnlPictureBounds.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.WizardTableLayout.SetColumnSpan(Me.pnlPictureBounds, 2)
        Me.pnlPictureBounds.Controls.Add(Me.picLogo)
        Me.pnlPictureBounds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPictureBounds.Location = New System.Drawing.Point(3, 4)
        Me.pnlPictureBounds.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlPictureBounds.Name = "pnlPictureBounds"
        Me.pnlPictureBounds.Size = New System.Drawing.Size(991, 129)
        Me.pnlPictureBounds.TabIndex = 3
        '
        'picLogo
        '
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(0, -17)
        Me.picLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(817, 201)
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'WizardPageFlow
        '
        Me.WizardPageFlow.Controls.Add(Me.grpIntroduction)
        Me.WizardPageFlow.Controls.Add(Me.grpPersonalize)
        Me.WizardPageFlow.Controls.Add(Me.grpAboutYou)
        Me.WizardPageFlow.Controls.Add(Me.grpAboutAccount)
        Me.WizardPageFlow.Controls.Add(Me.pnlExpire)
        Me.WizardPageFlow.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.WizardPageFlow.Location = New System.Drawing.Point(325, 141)
        Me.WizardPageFlow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WizardPageFlow.Name = "WizardPageFlow"
        Me.WizardPageFlow.Size = New System.Drawing.Size(669, 423)
        Me.WizardPageFlow.TabIndex = 4
        '
        'grpIntroduction
        '
        Me.grpIntroduction.Controls.Add(Me.picIntroVideo)
        Me.grpIntroduction.Controls.Add(Me.butIntroVideo)
        Me.grpIntroduction.Controls.Add(Me.butIntroNext)
        Me.grpIntroduction.Controls.Add(Me.butIntroBack)
        Me.grpIntroduction.Location = New System.Drawing.Point(3, 3)
        Me.grpIntroduction.Name = "grpIntroduction"
        Me.grpIntroduction.Size = New System.Drawing.Size(657, 268)
        Me.grpIntroduction.TabIndex = 1
        Me.grpIntroduction.Text = "About you"
        '
        'picIntroVideo
        '
        Me.picIntroVideo.Image = CType(resources.GetObject("picIntroVideo.Image"), System.Drawing.Image)
        Me.picIntroVideo.Location = New System.Drawing.Point(77, 30)
        Me.picIntroVideo.Name = "picIntroVideo"
        Me.picIntroVideo.Size = New System.Drawing.Size(276, 161)
        Me.picIntroVideo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIntroVideo.TabIndex = 14
        Me.picIntroVideo.TabStop = False
        '
        'butIntroVideo
        '
        Me.butIntroVideo.Location = New System.Drawing.Point(77, 192)
        Me.butIntroVideo.Name = "butIntroVideo"
        Me.butIntroVideo.Size = New System.Drawing.Size(276, 23)
        Me.butIntroVideo.TabIndex = 13
        Me.butIntroVideo.Text = "What is SysaRo ?"
        '
        'butIntroNext
        '
        Me.butIntroNext.Location = New System.Drawing.Point(213, 230)
        Me.butIntroNext.Name = "butIntroNext"
        Me.butIntroNext.Size = New System.Drawing.Size(75, 23)
        Me.butIntroNext.TabIndex = 12
        Me.butIntroNext.Text = "Next"
        '
        'butIntroBack
        '
        Me.butIntroBack.Enabled = False
        Me.butIntroBack.Location = New System.Drawing.Point(128, 230)
        Me.butIntroBack.Name = "butIntroBack"
        Me.butIntroBack.Size = New System.Drawing.Size(75, 23)
        Me.butIntroBack.TabIndex = 11
        Me.butIntroBack.Text = "Back"
        '
        'grpPersonalize
        '
        Me.grpPersonalize.Controls.Add(Me.picLoginPicture)
        Me.grpPersonalize.Controls.Add(Me.chkAutoStart)
        Me.grpPersonalize.Controls.Add(Me.lblLogonPicture)
        Me.grpPersonalize.Controls.Add(Me.butPersonalizeNext)
        Me.grpPersonalize.Controls.Add(Me.butPersonalizeBack)
        Me.grpPersonalize.Location = New System.Drawing.Point(3, 277)
        Me.grpPersonalize.Name = "grpPersonalize"
        Me.grpPersonalize.Size = New System.Drawing.Size(657, 27)
        Me.grpPersonalize.TabIndex = 4
        Me.grpPersonalize.Text = "Personalize your experience"
        '
        'picLoginPicture
        '
        Me.picLoginPicture.Location = New System.Drawing.Point(77, 51)
        Me.picLoginPicture.MenuManager = Me.LinksBarManager
        Me.picLoginPicture.Name = "picLoginPicture"
        Me.picLoginPicture.Properties.NullText = Nothing
        Me.picLoginPicture.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.picLoginPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picLoginPicture.Size = New System.Drawing.Size(276, 149)
        Me.picLoginPicture.TabIndex = 17
        '
        'LinksBarManager
        '
        Me.LinksBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barLinks})
        Me.LinksBarManager.DockControls.Add(Me.barDockControlTop)
        Me.LinksBarManager.DockControls.Add(Me.barDockControlBottom)
        Me.LinksBarManager.DockControls.Add(Me.barDockControlLeft)
        Me.LinksBarManager.DockControls.Add(Me.barDockControlRight)
        Me.LinksBarManager.DockControls.Add(Me.LinksBarDockControl)
        Me.LinksBarManager.Form = Me
        Me.LinksBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem_FirstTimeUser, Me.BarButtonItem_myINFOSAFEWebsite, Me.BarButtonItem_Support, Me.BarButtonItem_Purchase, Me.BarButtonItem_Register})
        Me.LinksBarManager.MaxItemId = 5
        '
        'barLinks
        '
        Me.barLinks.BarName = "Links"
        Me.barLinks.DockCol = 0
        Me.barLinks.DockRow = 0
        Me.barLinks.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.barLinks.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_FirstTimeUser), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_myINFOSAFEWebsite), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Support), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Purchase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Register)})
        Me.barLinks.OptionsBar.AllowQuickCustomization = False
        Me.barLinks.OptionsBar.DisableClose = True
        Me.barLinks.OptionsBar.DisableCustomization = True
        Me.barLinks.OptionsBar.DrawDragBorder = False
        Me.barLinks.OptionsBar.MultiLine = True
        Me.barLinks.OptionsBar.UseWholeRow = True
        Me.barLinks.StandaloneBarDockControl = Me.LinksBarDockControl
        Me.barLinks.Text = "Links"
        '
        'BarButtonItem_FirstTimeUser
        '
        Me.BarButtonItem_FirstTimeUser.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.BarButtonItem_FirstTimeUser.Caption = "First time user"
        Me.BarButtonItem_FirstTimeUser.Id = 0
        Me.BarButtonItem_FirstTimeUser.Name = "BarButtonItem_FirstTimeUser"
        Me.BarButtonItem_FirstTimeUser.Tag = "intro_firsttimeuser"
        '
        'BarButtonItem_myINFOSAFEWebsite
        '
        Me.BarButtonItem_myINFOSAFEWebsite.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.BarButtonItem_myINFOSAFEWebsite.Caption = "myINFOSAFE Website"
        Me.BarButtonItem_myINFOSAFEWebsite.Id = 1
        Me.BarButtonItem_myINFOSAFEWebsite.Name = "BarButtonItem_myINFOSAFEWebsite"
        Me.BarButtonItem_myINFOSAFEWebsite.Tag = "intro_myinfosafewebsite"
        '
        'BarButtonItem_Support
        '
        Me.BarButtonItem_Support.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.BarButtonItem_Support.Caption = "Support"
        Me.BarButtonItem_Support.Id = 2
        Me.BarButtonItem_Support.Name = "BarButtonItem_Support"
        Me.BarButtonItem_Support.Tag = "intro_support"
        '
        'BarButtonItem_Purchase
        '
        Me.BarButtonItem_Purchase.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.BarButtonItem_Purchase.Caption = "Purchase"
        Me.BarButtonItem_Purchase.Id = 3
        Me.BarButtonItem_Purchase.Name = "BarButtonItem_Purchase"
        Me.BarButtonItem_Purchase.Tag = "intro_purchase"
        '
        'BarButtonItem_Register
        '
        Me.BarButtonItem_Register.Border = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.BarButtonItem_Register.Caption = "Register"
        Me.BarButtonItem_Register.Id = 4
        Me.BarButtonItem_Register.Name = "BarButtonItem_Register"
        Me.BarButtonItem_Register.Tag = "intro_register"
        '
        'LinksBarDockControl
        '
        Me.LinksBarDockControl.CausesValidation = False
        Me.LinksBarDockControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinksBarDockControl.Location = New System.Drawing.Point(0, 0)
        Me.LinksBarDockControl.Name = "LinksBarDockControl"
        Me.LinksBarDockControl.Size = New System.Drawing.Size(991, 25)
        Me.LinksBarDockControl.Text = "Links"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1078, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 852)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1078, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 852)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1078, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 852)
        '
        'chkAutoStart
        '
        Me.chkAutoStart.Location = New System.Drawing.Point(75, 206)
        Me.chkAutoStart.Name = "chkAutoStart"
        Me.chkAutoStart.Properties.Caption = "Start automatically"
        Me.chkAutoStart.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkAutoStart.Size = New System.Drawing.Size(375, 19)
        Me.chkAutoStart.TabIndex = 15
        Me.chkAutoStart.ToolTip = "Choose to start myInfoSafe automatically"
        '
        'lblLogonPicture
        '
        Me.lblLogonPicture.Location = New System.Drawing.Point(77, 28)
        Me.lblLogonPicture.Name = "lblLogonPicture"
        Me.lblLogonPicture.Size = New System.Drawing.Size(130, 13)
        Me.lblLogonPicture.TabIndex = 16
        Me.lblLogonPicture.Text = "From your perspective"
        '
        'butPersonalizeNext
        '
        Me.butPersonalizeNext.Location = New System.Drawing.Point(213, 234)
        Me.butPersonalizeNext.Name = "butPersonalizeNext"
        Me.butPersonalizeNext.Size = New System.Drawing.Size(75, 23)
        Me.butPersonalizeNext.TabIndex = 14
        Me.butPersonalizeNext.Text = "Next"
        '
        'butPersonalizeBack
        '
        Me.butPersonalizeBack.Location = New System.Drawing.Point(128, 234)
        Me.butPersonalizeBack.Name = "butPersonalizeBack"
        Me.butPersonalizeBack.Size = New System.Drawing.Size(75, 23)
        Me.butPersonalizeBack.TabIndex = 13
        Me.butPersonalizeBack.Text = "Back"
        '
        'grpAboutYou
        '
        Me.grpAboutYou.Controls.Add(Me.LabelControl2)
        Me.grpAboutYou.Controls.Add(Me.txtEmailConfirm)
        Me.grpAboutYou.Controls.Add(Me.lblCountry)
        Me.grpAboutYou.Controls.Add(Me.cboCountry)
        Me.grpAboutYou.Controls.Add(Me.lblEmailRequest)
        Me.grpAboutYou.Controls.Add(Me.butAboutYouBack)
        Me.grpAboutYou.Controls.Add(Me.butAboutYouNext)
        Me.grpAboutYou.Controls.Add(Me.txtEmailAddress)
        Me.grpAboutYou.Controls.Add(Me.txtLastName)
        Me.grpAboutYou.Controls.Add(Me.txtFirstName)
        Me.grpAboutYou.Controls.Add(Me.lblEmail)
        Me.grpAboutYou.Controls.Add(Me.lblLastName)
        Me.grpAboutYou.Controls.Add(Me.lblFirstName)
        Me.grpAboutYou.Controls.Add(Me.lblAboutYouHeading)
        Me.grpAboutYou.Location = New System.Drawing.Point(3, 310)
        Me.grpAboutYou.Name = "grpAboutYou"
        Me.grpAboutYou.Size = New System.Drawing.Size(657, 27)
        Me.grpAboutYou.TabIndex = 0
        Me.grpAboutYou.Text = "Please enter your details"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 204)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl2.TabIndex = 12
        Me.LabelControl2.Text = "Country*"
        '
        'txtEmailConfirm
        '
        Me.txtEmailConfirm.Location = New System.Drawing.Point(128, 201)
        Me.txtEmailConfirm.MenuManager = Me.LinksBarManager
        Me.txtEmailConfirm.Name = "txtEmailConfirm"
        Me.txtEmailConfirm.Size = New System.Drawing.Size(160, 20)
        Me.txtEmailConfirm.TabIndex = 8
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(19, 108)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 13)
        Me.lblCountry.TabIndex = 11
        Me.lblCountry.Text = "Country"
        '
        'cboCountry
        '
        Me.cboCountry.Location = New System.Drawing.Point(128, 105)
        Me.cboCountry.MenuManager = Me.LinksBarManager
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCountry.Size = New System.Drawing.Size(160, 20)
        Me.cboCountry.TabIndex = 6
        '
        'lblEmailRequest
        '
        Me.lblEmailRequest.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblEmailRequest.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEmailRequest.Location = New System.Drawing.Point(18, 122)
        Me.lblEmailRequest.Name = "lblEmailRequest"
        Me.lblEmailRequest.Size = New System.Drawing.Size(634, 49)
        Me.lblEmailRequest.TabIndex = 9
        Me.lblEmailRequest.Text = "Please provide your name and email address. SysaRo respects your privacy and all" & _
            " information provided will be stored in a secure location and never shared with " & _
            "third party contacts."
        '
        'butAboutYouBack
        '
        Me.butAboutYouBack.Location = New System.Drawing.Point(128, 230)
        Me.butAboutYouBack.Name = "butAboutYouBack"
        Me.butAboutYouBack.Size = New System.Drawing.Size(75, 23)
        Me.butAboutYouBack.TabIndex = 9
        Me.butAboutYouBack.Text = "Back"
        '
        'butAboutYouNext
        '
        Me.butAboutYouNext.Location = New System.Drawing.Point(213, 230)
        Me.butAboutYouNext.Name = "butAboutYouNext"
        Me.butAboutYouNext.Size = New System.Drawing.Size(75, 23)
        Me.butAboutYouNext.TabIndex = 10
        Me.butAboutYouNext.Text = "Next"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(128, 175)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(160, 20)
        Me.txtEmailAddress.TabIndex = 7
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(128, 79)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(160, 20)
        Me.txtLastName.TabIndex = 5
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(128, 54)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(160, 20)
        Me.txtFirstName.TabIndex = 4
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(19, 176)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(28, 13)
        Me.lblEmail.TabIndex = 3
        Me.lblEmail.Text = "Email"
        '
        'lblLastName
        '
        Me.lblLastName.Location = New System.Drawing.Point(19, 82)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(54, 13)
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "Last Name"
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(19, 57)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(55, 13)
        Me.lblFirstName.TabIndex = 1
        Me.lblFirstName.Text = "First Name"
        '
        'lblAboutYouHeading
        '
        Me.lblAboutYouHeading.Location = New System.Drawing.Point(19, 29)
        Me.lblAboutYouHeading.Name = "lblAboutYouHeading"
        Me.lblAboutYouHeading.Size = New System.Drawing.Size(365, 13)
        Me.lblAboutYouHeading.TabIndex = 0
        Me.lblAboutYouHeading.Text = "A little about you"
        '
        'grpAboutAccount
        '
        Me.grpAboutAccount.Controls.Add(Me.lblSetPassword)
        Me.grpAboutAccount.Controls.Add(Me.lblLinkRegister)
        Me.grpAboutAccount.Controls.Add(Me.butAccountFinish)
        Me.grpAboutAccount.Controls.Add(Me.butAccountBack)
        Me.grpAboutAccount.Controls.Add(Me.lblLinkTandC)
        Me.grpAboutAccount.Controls.Add(Me.chkAgree)
        Me.grpAboutAccount.Controls.Add(Me.chkRegisterProduct)
        Me.grpAboutAccount.Controls.Add(Me.pnlPasswordStrength)
        Me.grpAboutAccount.Controls.Add(Me.txtPasswordTwo)
        Me.grpAboutAccount.Controls.Add(Me.txtPassword)
        Me.grpAboutAccount.Controls.Add(Me.lblPasswordTwo)
        Me.grpAboutAccount.Controls.Add(Me.lblPassword)
        Me.grpAboutAccount.Location = New System.Drawing.Point(3, 343)
        Me.grpAboutAccount.Name = "grpAboutAccount"
        Me.grpAboutAccount.Size = New System.Drawing.Size(657, 27)
        Me.grpAboutAccount.TabIndex = 2
        Me.grpAboutAccount.Text = "About your Account"
        '
        'lblSetPassword
        '
        Me.lblSetPassword.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblSetPassword.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSetPassword.Location = New System.Drawing.Point(128, 35)
        Me.lblSetPassword.Name = "lblSetPassword"
        Me.lblSetPassword.Size = New System.Drawing.Size(396, 31)
        Me.lblSetPassword.TabIndex = 15
        Me.lblSetPassword.Text = " I wish to receive additional information and offers from SysaRo by email. I unde" & _
            "rstand that I may unsubscribe at any time. View the privacy policy."
        '
        'lblLinkRegister
        '
        Me.lblLinkRegister.AutoSize = True
        Me.lblLinkRegister.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblLinkRegister.Location = New System.Drawing.Point(449, 157)
        Me.lblLinkRegister.Name = "lblLinkRegister"
        Me.lblLinkRegister.Size = New System.Drawing.Size(115, 13)
        Me.lblLinkRegister.TabIndex = 14
        Me.lblLinkRegister.TabStop = True
        Me.lblLinkRegister.Text = "Why does SysaRo need this"
        Me.lblLinkRegister.Visible = False
        '
        'butAccountFinish
        '
        Me.butAccountFinish.Enabled = False
        Me.butAccountFinish.Location = New System.Drawing.Point(213, 197)
        Me.butAccountFinish.Name = "butAccountFinish"
        Me.butAccountFinish.Size = New System.Drawing.Size(75, 23)
        Me.butAccountFinish.TabIndex = 13
        Me.butAccountFinish.Text = "Continue"
        '
        'butAccountBack
        '
        Me.butAccountBack.Location = New System.Drawing.Point(128, 197)
        Me.butAccountBack.Name = "butAccountBack"
        Me.butAccountBack.Size = New System.Drawing.Size(75, 23)
        Me.butAccountBack.TabIndex = 12
        Me.butAccountBack.Text = "Back"
        '
        'lblLinkTandC
        '
        Me.lblLinkTandC.AutoSize = True
        Me.lblLinkTandC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblLinkTandC.LinkArea = New System.Windows.Forms.LinkArea(15, 19)
        Me.lblLinkTandC.Location = New System.Drawing.Point(160, 169)
        Me.lblLinkTandC.Name = "lblLinkTandC"
        Me.lblLinkTandC.Size = New System.Drawing.Size(176, 18)
        Me.lblLinkTandC.TabIndex = 9
        Me.lblLinkTandC.TabStop = True
        Me.lblLinkTandC.Text = "I have read and agree to the terms and conditions."
        Me.lblLinkTandC.UseCompatibleTextRendering = True
        '
        'chkAgree
        '
        Me.chkAgree.Location = New System.Drawing.Point(126, 166)
        Me.chkAgree.Name = "chkAgree"
        Me.chkAgree.Properties.Caption = ""
        Me.chkAgree.Size = New System.Drawing.Size(103, 19)
        Me.chkAgree.TabIndex = 7
        '
        'chkRegisterProduct
        '
        Me.chkRegisterProduct.EditValue = True
        Me.chkRegisterProduct.Location = New System.Drawing.Point(418, 133)
        Me.chkRegisterProduct.Name = "chkRegisterProduct"
        Me.chkRegisterProduct.Properties.Caption = "Register product for9 more days )"
        Me.chkRegisterProduct.Size = New System.Drawing.Size(171, 19)
        Me.chkRegisterProduct.TabIndex = 6
        Me.chkRegisterProduct.Visible = False
        '
        'pnlPasswordStrength
        '
        Me.pnlPasswordStrength.Controls.Add(Me.lblPasswordStrength)
        Me.pnlPasswordStrength.Location = New System.Drawing.Point(128, 132)
        Me.pnlPasswordStrength.Name = "pnlPasswordStrength"
        Me.pnlPasswordStrength.Size = New System.Drawing.Size(269, 22)
        Me.pnlPasswordStrength.TabIndex = 5
        '
        'lblPasswordStrength
        '
        Me.lblPasswordStrength.Location = New System.Drawing.Point(7, 4)
        Me.lblPasswordStrength.Name = "lblPasswordStrength"
        Me.lblPasswordStrength.Size = New System.Drawing.Size(91, 13)
        Me.lblPasswordStrength.TabIndex = 4
        Me.lblPasswordStrength.Text = "Password Strength"
        '
        'txtPasswordTwo
        '
        Me.txtPasswordTwo.Location = New System.Drawing.Point(128, 103)
        Me.txtPasswordTwo.Name = "txtPasswordTwo"
        Me.txtPasswordTwo.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordTwo.Size = New System.Drawing.Size(269, 20)
        Me.txtPasswordTwo.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(128, 74)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(269, 20)
        Me.txtPassword.TabIndex = 2
        '
        'lblPasswordTwo
        '
        Me.lblPasswordTwo.Location = New System.Drawing.Point(26, 106)
        Me.lblPasswordTwo.Name = "lblPasswordTwo"
        Me.lblPasswordTwo.Size = New System.Drawing.Size(47, 13)
        Me.lblPasswordTwo.TabIndex = 1
        Me.lblPasswordTwo.Text = "Password"
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(26, 74)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(50, 13)
        Me.lblPassword.TabIndex = 0
        Me.lblPassword.Text = "Password"
        '
        'pnlExpire
        '
        Me.pnlExpire.Controls.Add(Me.lblDaysRemain)
        Me.pnlExpire.Location = New System.Drawing.Point(3, 376)
        Me.pnlExpire.Name = "pnlExpire"
        Me.pnlExpire.Size = New System.Drawing.Size(657, 43)
        Me.pnlExpire.TabIndex = 3
        '
        'lblDaysRemain
        '
        Me.lblDaysRemain.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDaysRemain.Appearance.ForeColor = System.Drawing.Color.Green
        Me.lblDaysRemain.Location = New System.Drawing.Point(107, 15)
        Me.lblDaysRemain.Name = "lblDaysRemain"
        Me.lblDaysRemain.Size = New System.Drawing.Size(454, 13)
        Me.lblDaysRemain.TabIndex = 0
        Me.lblDaysRemain.Text = "1 days remaining"
        Me.lblDaysRemain.Visible = False
        '
        'pnlLinksBoundry
        '
        Me.pnlLinksBoundry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.WizardTableLayout.SetColumnSpan(Me.pnlLinksBoundry, 2)
        Me.pnlLinksBoundry.Controls.Add(Me.LinksBarDockControl)
        Me.pnlLinksBoundry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlLinksBoundry.Location = New System.Drawing.Point(3, 571)
        Me.pnlLinksBoundry.Name = "pnlLinksBoundry"
        Me.pnlLinksBoundry.Size = New System.Drawing.Size(991, 25)
        Me.pnlLinksBoundry.TabIndex = 5
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.lblSlogan)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(3, 140)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(316, 425)
        Me.PanelControl1.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(30, 310)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(259, 42)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "myINFOSAFE is secured by Swiss base data centres and the highest security standar" & _
            "ds."
        '
        'lblSlogan
        '
        Me.lblSlogan.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlogan.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSlogan.Location = New System.Drawing.Point(24, 88)
        Me.lblSlogan.Name = "lblSlogan"
        Me.lblSlogan.Size = New System.Drawing.Size(273, 57)
        Me.lblSlogan.TabIndex = 0
        Me.lblSlogan.Text = "myINFOSAFE is secure online personal information management." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All you have to remember for it is y" & _
            "our Alias."
        '
        'wizardError
        '
        Me.wizardError.ContainerControl = Me
        '
        'NewUserWizard
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlWizardBounds)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "NewUserWizard"
        Me.Size = New System.Drawing.Size(1078, 852)
        CType(Me.pnlWizardBounds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizardBounds.ResumeLayout(False)
        Me.WizardTableLayout.ResumeLayout(False)
        CType(Me.pnlPictureBounds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPictureBounds.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPageFlow.ResumeLayout(False)
        CType(Me.grpIntroduction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIntroduction.ResumeLayout(False)
        CType(Me.picIntroVideo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonalize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPersonalize.ResumeLayout(False)
        Me.grpPersonalize.PerformLayout()
        CType(Me.picLoginPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinksBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAboutYou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAboutYou.ResumeLayout(False)
        Me.grpAboutYou.PerformLayout()
        CType(Me.txtEmailConfirm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAboutAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAboutAccount.ResumeLayout(False)
        Me.grpAboutAccount.PerformLayout()
        CType(Me.chkAgree.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRegisterProduct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPasswordStrength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPasswordStrength.ResumeLayout(False)
        Me.pnlPasswordStrength.PerformLayout()
        CType(Me.txtPasswordTwo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlExpire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExpire.ResumeLayout(False)
        Me.pnlExpire.PerformLayout()
        CType(Me.pnlLinksBoundry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLinksBoundry.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.wizardError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWizardBounds As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents WizardTableLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlPictureBounds As DevExpress.XtraEditors.PanelControl
    Friend WithEvents WizardPageFlow As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpAboutYou As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butAboutYouBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butAboutYouNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtEmailAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLastName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFirstName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAboutYouHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpIntroduction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpAboutAccount As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butIntroNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butIntroBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlPasswordStrength As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPasswordStrength As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPasswordTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPasswordTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butAccountFinish As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butAccountBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLinkTandC As System.Windows.Forms.LinkLabel
    Friend WithEvents chkAgree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRegisterProduct As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlExpire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDaysRemain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinksBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents pnlLinksBoundry As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LinksBarDockControl As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents barLinks As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem_FirstTimeUser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_myINFOSAFEWebsite As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Support As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Purchase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Register As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents wizardError As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents lblLinkRegister As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSlogan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmailRequest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpPersonalize As DevExpress.XtraEditors.GroupControl
    Friend WithEvents butPersonalizeNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butPersonalizeBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butIntroVideo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picLoginPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents chkAutoStart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblLogonPicture As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSetPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picIntroVideo As System.Windows.Forms.PictureBox
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCountry As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtEmailConfirm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
