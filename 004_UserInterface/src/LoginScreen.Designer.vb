<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginScreen))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblThankYouRegistering = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpiryNotice = New DevExpress.XtraEditors.LabelControl()
        Me.txtPinButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblPin = New DevExpress.XtraEditors.LabelControl()
        Me.txtPassword = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblInvalid = New DevExpress.XtraEditors.LabelControl()
        Me.lblPleaseLogin = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.TopHeaderPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LinksDockControl = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManagerLinks = New DevExpress.XtraBars.BarManager(Me.components)
        Me.LinksStatusBar = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem_FirstTimeUser = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_myInfosafeURL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Support = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Purchase = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_Register = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem_MemberArea = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.tmrFlash = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtPinButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopHeaderPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.BarManagerLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlMain.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(641, 559)
        Me.pnlMain.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.19466!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.80534!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.picImage, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TopHeaderPicture, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.91603!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 69.08397!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(637, 555)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblThankYouRegistering)
        Me.PanelControl1.Controls.Add(Me.lblExpiryNotice)
        Me.PanelControl1.Controls.Add(Me.txtPinButtonEdit)
        Me.PanelControl1.Controls.Add(Me.lblPin)
        Me.PanelControl1.Controls.Add(Me.txtPassword)
        Me.PanelControl1.Controls.Add(Me.lblInvalid)
        Me.PanelControl1.Controls.Add(Me.lblPleaseLogin)
        Me.PanelControl1.Controls.Add(Me.txtUsername)
        Me.PanelControl1.Controls.Add(Me.btnExit)
        Me.PanelControl1.Controls.Add(Me.lblUsername)
        Me.PanelControl1.Controls.Add(Me.btnLogin)
        Me.PanelControl1.Controls.Add(Me.lblPassword)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(309, 165)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(325, 356)
        Me.PanelControl1.TabIndex = 1
        '
        'lblThankYouRegistering
        '
        Me.lblThankYouRegistering.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblThankYouRegistering.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblThankYouRegistering.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblThankYouRegistering.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblThankYouRegistering.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblThankYouRegistering.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblThankYouRegistering.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblThankYouRegistering.Location = New System.Drawing.Point(2, 28)
        Me.lblThankYouRegistering.Name = "lblThankYouRegistering"
        Me.lblThankYouRegistering.Size = New System.Drawing.Size(321, 40)
        Me.lblThankYouRegistering.TabIndex = 11
        Me.lblThankYouRegistering.Text = "Thank you for registering with myINFOSAFE."
        Me.lblThankYouRegistering.Visible = False
        '
        'lblExpiryNotice
        '
        Me.lblExpiryNotice.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblExpiryNotice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiryNotice.Appearance.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblExpiryNotice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblExpiryNotice.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblExpiryNotice.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblExpiryNotice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblExpiryNotice.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblExpiryNotice.Location = New System.Drawing.Point(2, 2)
        Me.lblExpiryNotice.Name = "lblExpiryNotice"
        Me.lblExpiryNotice.Size = New System.Drawing.Size(321, 26)
        Me.lblExpiryNotice.TabIndex = 10
        Me.lblExpiryNotice.Text = "Your registration subscription is about to expire: (Number of Days) days left. Please contact Industrial Poin" & _
    "t Limited (ELNEDOR) on (09) 555 0100 or your Vendor for your renewal."
        '
        'txtPinButtonEdit
        '
        Me.txtPinButtonEdit.Location = New System.Drawing.Point(30, 221)
        Me.txtPinButtonEdit.Name = "txtPinButtonEdit"
        ToolTipTitleItem1.Text = "PASSWORD HOTLINE"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "CONTACT VENDOR FOR YOUR UNIQUE PIN"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtPinButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("txtPinButtonEdit.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.txtPinButtonEdit.Size = New System.Drawing.Size(251, 22)
        Me.txtPinButtonEdit.TabIndex = 9
        Me.txtPinButtonEdit.TabStop = False
        Me.txtPinButtonEdit.Visible = False
        '
        'lblPin
        '
        Me.lblPin.Location = New System.Drawing.Point(30, 202)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.Size = New System.Drawing.Size(153, 13)
        Me.lblPin.TabIndex = 8
        Me.lblPin.Text = "Click if you have forgotten your PIN"
        Me.lblPin.Visible = False
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(30, 162)
        Me.txtPassword.Name = "txtPassword"
        ToolTipTitleItem2.Text = "ENTER YOUR PIN"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "USING YOUR COMPUTER, PLEASE TYPE IN YOUR DESKTOP COMPUTER PIN CODE"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.txtPassword.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("txtPassword.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, True)})
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(251, 22)
        Me.txtPassword.TabIndex = 5
        '
        'lblInvalid
        '
        Me.lblInvalid.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblInvalid.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInvalid.Location = New System.Drawing.Point(30, 263)
        Me.lblInvalid.Name = "lblInvalid"
        Me.lblInvalid.Size = New System.Drawing.Size(249, 16)
        Me.lblInvalid.TabIndex = 1
        Me.lblInvalid.Text = "Sorry invalid password"
        Me.lblInvalid.Visible = False
        '
        'lblPleaseLogin
        '
        Me.lblPleaseLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPleaseLogin.Location = New System.Drawing.Point(71, 52)
        Me.lblPleaseLogin.Name = "lblPleaseLogin"
        Me.lblPleaseLogin.Size = New System.Drawing.Size(183, 16)
        Me.lblPleaseLogin.TabIndex = 0
        Me.lblPleaseLogin.Text = "myINFOSAFE PIN Number"
        '
        'txtUsername
        '
        Me.txtUsername.EditValue = ""
        Me.txtUsername.Location = New System.Drawing.Point(30, 111)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Properties.ReadOnly = True
        Me.txtUsername.Size = New System.Drawing.Size(251, 20)
        Me.txtUsername.TabIndex = 3
        Me.txtUsername.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(189, 319)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "Exit"
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(31, 92)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(71, 13)
        Me.lblUsername.TabIndex = 2
        Me.lblUsername.Text = "Please Login:"
        '
        'btnLogin
        '
        Me.btnLogin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLogin.Location = New System.Drawing.Point(53, 319)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(75, 23)
        Me.btnLogin.TabIndex = 6
        Me.btnLogin.Text = "Login"
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(31, 143)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(50, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "Password:"
        '
        'picImage
        '
        Me.picImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImage.Location = New System.Drawing.Point(3, 165)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.NullText = "Please click on your company logo (Make sure you change this image) to personalis" & _
    "e this application for your company"
        Me.picImage.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.picImage.Properties.ShowMenu = False
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImage.Size = New System.Drawing.Size(300, 356)
        Me.picImage.TabIndex = 0
        Me.picImage.ToolTip = "Please click on your company logo (Make sure you change this image) to personalis" & _
    "e this application for your company"
        '
        'TopHeaderPicture
        '
        Me.TopHeaderPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.TopHeaderPicture, 2)
        Me.TopHeaderPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopHeaderPicture.EditValue = resources.GetObject("TopHeaderPicture.EditValue")
        Me.TopHeaderPicture.Location = New System.Drawing.Point(3, 3)
        Me.TopHeaderPicture.Name = "TopHeaderPicture"
        Me.TopHeaderPicture.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TopHeaderPicture.Properties.Appearance.Options.UseBackColor = True
        Me.TopHeaderPicture.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TopHeaderPicture.Properties.ReadOnly = True
        Me.TopHeaderPicture.Size = New System.Drawing.Size(631, 156)
        Me.TopHeaderPicture.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelControl2, 2)
        Me.PanelControl2.Controls.Add(Me.LinksDockControl)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(3, 527)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(631, 25)
        Me.PanelControl2.TabIndex = 3
        '
        'LinksDockControl
        '
        Me.LinksDockControl.CausesValidation = False
        Me.LinksDockControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinksDockControl.Location = New System.Drawing.Point(0, 0)
        Me.LinksDockControl.Name = "LinksDockControl"
        Me.LinksDockControl.Size = New System.Drawing.Size(631, 25)
        Me.LinksDockControl.Text = "StandaloneBarDockControl1"
        '
        'BarManagerLinks
        '
        Me.BarManagerLinks.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.LinksStatusBar})
        Me.BarManagerLinks.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerLinks.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerLinks.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerLinks.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerLinks.DockControls.Add(Me.LinksDockControl)
        Me.BarManagerLinks.Form = Me
        Me.BarManagerLinks.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem_FirstTimeUser, Me.BarButtonItem_myInfosafeURL, Me.BarButtonItem_Support, Me.BarButtonItem_Purchase, Me.BarButtonItem_MemberArea, Me.BarButtonItem_Register})
        Me.BarManagerLinks.MainMenu = Me.LinksStatusBar
        Me.BarManagerLinks.MaxItemId = 9
        '
        'LinksStatusBar
        '
        Me.LinksStatusBar.BarName = "links"
        Me.LinksStatusBar.DockCol = 0
        Me.LinksStatusBar.DockRow = 0
        Me.LinksStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.LinksStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_FirstTimeUser), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_myInfosafeURL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Support), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Purchase), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_Register), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_MemberArea)})
        Me.LinksStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.LinksStatusBar.OptionsBar.DisableClose = True
        Me.LinksStatusBar.OptionsBar.DisableCustomization = True
        Me.LinksStatusBar.OptionsBar.DrawDragBorder = False
        Me.LinksStatusBar.OptionsBar.MultiLine = True
        Me.LinksStatusBar.OptionsBar.UseWholeRow = True
        Me.LinksStatusBar.StandaloneBarDockControl = Me.LinksDockControl
        Me.LinksStatusBar.Text = "Links"
        '
        'BarButtonItem_FirstTimeUser
        '
        Me.BarButtonItem_FirstTimeUser.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarButtonItem_FirstTimeUser.Caption = "First Time User"
        Me.BarButtonItem_FirstTimeUser.Id = 0
        Me.BarButtonItem_FirstTimeUser.Name = "BarButtonItem_FirstTimeUser"
        Me.BarButtonItem_FirstTimeUser.Tag = "First time user"
        '
        'BarButtonItem_myInfosafeURL
        '
        Me.BarButtonItem_myInfosafeURL.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarButtonItem_myInfosafeURL.Caption = "Home"
        Me.BarButtonItem_myInfosafeURL.Id = 1
        Me.BarButtonItem_myInfosafeURL.Name = "BarButtonItem_myInfosafeURL"
        Me.BarButtonItem_myInfosafeURL.Tag = "myinfosafe"
        '
        'BarButtonItem_Support
        '
        Me.BarButtonItem_Support.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarButtonItem_Support.Caption = "Support"
        Me.BarButtonItem_Support.Id = 2
        Me.BarButtonItem_Support.Name = "BarButtonItem_Support"
        Me.BarButtonItem_Support.Tag = "Support"
        '
        'BarButtonItem_Purchase
        '
        Me.BarButtonItem_Purchase.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarButtonItem_Purchase.Caption = "Purchase"
        Me.BarButtonItem_Purchase.Id = 3
        Me.BarButtonItem_Purchase.Name = "BarButtonItem_Purchase"
        Me.BarButtonItem_Purchase.Tag = "Purchase"
        '
        'BarButtonItem_Register
        '
        Me.BarButtonItem_Register.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarButtonItem_Register.Caption = "Register"
        Me.BarButtonItem_Register.Id = 8
        Me.BarButtonItem_Register.Name = "BarButtonItem_Register"
        Me.BarButtonItem_Register.Tag = "Register"
        '
        'BarButtonItem_MemberArea
        '
        Me.BarButtonItem_MemberArea.Border = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.BarButtonItem_MemberArea.Caption = "Member Area"
        Me.BarButtonItem_MemberArea.Id = 7
        Me.BarButtonItem_MemberArea.Name = "BarButtonItem_MemberArea"
        Me.BarButtonItem_MemberArea.Tag = "Member Area"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(641, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 559)
        Me.barDockControlBottom.Size = New System.Drawing.Size(641, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 559)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(641, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 559)
        '
        'tmrFlash
        '
        Me.tmrFlash.Interval = 400
        '
        'LoginScreen
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Name = "LoginScreen"
        Me.Size = New System.Drawing.Size(641, 559)
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtPinButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopHeaderPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.BarManagerLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPleaseLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInvalid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassword As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtPinButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblPin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TopHeaderPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BarManagerLinks As DevExpress.XtraBars.BarManager
    Friend WithEvents LinksStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem_FirstTimeUser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_myInfosafeURL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Support As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem_Purchase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem_MemberArea As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LinksDockControl As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblExpiryNotice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrFlash As System.Windows.Forms.Timer
    Friend WithEvents BarButtonItem_Register As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblThankYouRegistering As DevExpress.XtraEditors.LabelControl

End Class
