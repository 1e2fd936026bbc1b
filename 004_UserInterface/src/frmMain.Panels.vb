' Handles the main window's login transitions, content area, navigation side bar, services menu
' and saving of the user's data. LoadPimData decrypts the stored PIM data into XMLData, and
' LoadSideBars and BuildServicesMenu then build the navigation tree and services popup from those
' tables, so they depend on that load having run first. LoadPanel empties the content panel and
' creates one view, keeping it in _pimView. SaveData asks that view to save, merges any edited
' table into XMLData, then encrypts and writes the whole document back to storage. The main menu
' bar's clicks are routed through OnMenuItemClick to these methods.
Imports System.Xml
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns
Imports DataAccess
Imports Framework
Imports UserInterface.PimView
Imports DataDictionary
Imports UserInterface.PimCommon

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Perform Login"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Perform the Login
    ''' </summary>
    ''' <param name="state"></param>
    ''' -----------------------------------------------------------------------------
    Private Sub UpdateLoginState(ByVal state As LoginState)
        Try
            ' The LoggingOut and ReturningLogin cases work as a pair: logging out lays a
            ' LoginScreen over the whole form, and returning removes and disposes that same
            ' screen. FirstLogin changes nothing here.
            Select Case state
                ' LOGGING OUT
                Case LoginState.LoggingOut
                    ' The log-off button is disabled first, so a second log-off cannot run while
                    ' the overlay is being built.
                    SetLogOffEnabled(False)
                    ' This login screen goes straight into the form's Controls rather than the
                    ' content panel, and the split container is hidden. The current panel
                    ' therefore stays loaded underneath and reappears after a returning login.
                    _loginScreen = New LoginScreen(LoginState.LoggingOut)
                    Me.SplitContainerControl1.Visible = False
                    Me.Controls.Add(_loginScreen)
                    _loginScreen.Show()
                    Me.BarButtonItem_Logout.Enabled = False
                    Me.Icon = My.Resources.closedIcon
                    Me.DockPanel_Reminders.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                    SetPrintEnabled(False)
                    SetMainMenuBarEnabled(False)
                    SetServicesEnabled(False)
                    ShowTutorialMenu(False)
                    ShowMainMenuBar(False)

                    ' NOT LOGGED-IN
                Case LoginState.NotLoggedIn
                    Me.Icon = My.Resources.closedIcon
                    DockPanel_Reminders.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                    Me.BarButtonItem_Logout.Enabled = False
                    ' Only the half that holds the content panel stays visible, so the login
                    ' screen loaded below fills the window and the navigation half is collapsed.
                    If Me.ContentSplitPanel Is Me.SplitContainerControl1.Panel1 Then
                        Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                    Else
                        Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
                    End If
                    SetMainMenuBarEnabled(False)
                    ' Unlike logging out, the login screen goes into the content panel through
                    ' LoadPanel, which replaces whatever view was there.
                    LoadPanel(PanelDisplayName.Login_Screen)

                    ' RE-LOGIN
                Case LoginState.ReturningLogin
                    SetLogOffEnabled(True)

                    ' This uses the _loginScreen created by the LoggingOut case. If that case has
                    ' not run, the resulting exception is logged and the later steps of this case
                    ' are skipped.
                    Me.Controls.Remove(_loginScreen)
                    _loginScreen.Visible = False
                    SplitContainerControl1.Visible = True
                    _loginScreen.Dispose()
                    ' The auto-logout is set up again only after a successful returning login,
                    ' because no session is active while the overlay is shown.
                    SetupAutoLogout()
                    Me.Icon = My.Resources.openIcon
                    DockPanel_Reminders.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
                    SetPrintEnabled(True)
                    SetServicesEnabled(True)
                    SetMainMenuBarEnabled(True)
                    ShowMainMenuBar(True)

                    ' LOGIN
                Case LoginState.FirstLogin
            End Select
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub
#End Region

#Region "Copy PIMData to memory for menu image generation"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Copy PIMData to Memory 
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub LoadPimData()
        Try
            ' The stored document is encrypted. It is decrypted first, and the resulting plain XML
            ' is what fills XMLData.
            Dim PIMDataXML As XmlDocument = UserStorage.Storage.GetXMLDocument(UserInterface.UserStorage.Storage.StorageName.PIMData)
            Dim PIMDataDecryptedXML As XmlDocument = ELNEDORServices.XMLEncryptDecrypt(PIMDataXML, ELNEDORServices.CryptoAction.Decrypt)
            Dim reader As XmlTextReader

            ' The reader parses the decrypted document's OuterXml string as a whole document, so
            ' XMLData is filled from text rather than from the XmlDocument object.
            reader = New XmlTextReader(PIMDataDecryptedXML.OuterXml, XmlNodeType.Document, Nothing)
            ' With no resolver, the reader does not fetch external DTDs or entities referenced by
            ' the document.
            reader.XmlResolver = Nothing
            ' ReadXml merges the rows into the existing typed tables of XMLData. If this fails,
            ' the error is logged and XMLData keeps whatever it held before.
            Me.XMLData.ReadXml(reader)

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub
#End Region

#Region "Create NavBar"
    ''' <summary>
    ''' Load the side bar from database. 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSideBars()
        Try
            Dim side As DataAccess.vwSideBars
            Try
                side = New vwSideBars
                ' The side-bar rows are built from XMLData into PIMDataSet1's vwSideBar table,
                ' which the tree is then bound to.
                side.Load(Me.XMLData, Me.PIMDataSet1, False)
                ' The old nodes are cleared before rebinding, so a reload through ReloadSideBars
                ' does not leave stale entries in the tree.
                Me.tlstNavigation.ClearNodes()
                Me.tlstNavigation.DataSource = Me.PIMDataSet1.vwSideBar
                ' The column is looked up by the enum's name, so DisplayOrder must match the data
                ' source's column name exactly.
                Me.tlstNavigation.Columns.Item(SideBarEnum.DisplayOrder.ToString).SortOrder = SortOrder.Ascending
                ' All nodes are expanded so every screen is reachable at once. A failure anywhere
                ' in the load is logged and the tree keeps its current state.
                Me.tlstNavigation.ExpandAll()
            Catch ex As Exception
                ELNEDORServices.WriteEvent(ex, "")
            End Try
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Public access to the Create Nav Bar function so we can call it from screens like system settings
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ReloadSideBars()
        ' Simply reruns LoadSideBars, so the tree is rebuilt from the current contents of XMLData.
        LoadSideBars()
    End Sub

#End Region

#Region " Create PIM Service Menu"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Creates a Menu for Services
    ''' </summary>
    ''' <remarks>
    ''' Groups all the Restricted & Hidden Screens to create an Popup Services menu
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub BuildServicesMenu()
        Try
            ' The menu items come from the restricted and hidden side-bar tables, so screens
            ' removed from the navigation tree are still reachable here.
            Dim ServicesMenu As New ServicesMenuHandler(Me.XMLData.SideBarRestricted, Me.XMLData.SideBarHidden)
            Dim ctrContainer As New DevExpress.XtraBars.PopupControlContainer

            ctrContainer.ShowSizeGrip = True
            ' The same lstServices is reused on every rebuild. It is cleared first so items are not
            ' added twice.
            lstServices.Items.Clear()
            lstServices.Items.AddRange(ServicesMenu.Items)
            lstServices.Width = 200
            ctrContainer.Height = 300
            lstServices.Dock = DockStyle.Fill
            ' Adding the lstServices to the new container takes it out of the previous one, because a
            ' control has only one parent.
            ctrContainer.Controls.Add(lstServices)
            ' The old container is disposed only after lstServices has moved to the new container.
            ' Disposing it therefore does not dispose the shared list along with it.
            If BarButtonItem_Services.DropDownControl IsNot Nothing Then BarButtonItem_Services.DropDownControl.Dispose()
            BarButtonItem_Services.DropDownControl = ctrContainer
            BarButtonItem_Services.DropDownEnabled = True
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub

    Friend Sub ReloadServicesMenu()
        ' Rebuilds the services popup from the current restricted and hidden tables, for callers
        ' outside this form.
        BuildServicesMenu()
    End Sub
#End Region

#Region "Set the value in the Navigation Tree 'ScreenType' column (currently column [6] is 'ScreenType')."
    Private Sub SetValueInScreenTypeColumn(ByVal node As TreeListNode, ByVal ScreenType As String)
        Try
            ' Writes by fixed index. If there is no focused node or no such column, the error is
            ' logged and nothing changes.
            node.Item(6) = ScreenType
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub
#End Region

#Region "Load Panel"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Loads the relevant panel into the tab
    ''' </summary>
    ''' <param name="DisplayPanel">e.g Banking2 Screen</param>
    ''' <param name="infoItemDef">e.g. My Budgets Details</param>
    ''' <param name="viewType">Grid, Card or Asset</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub LoadPanel(ByVal DisplayPanel As PanelDisplayName, Optional ByVal infoItemDef As InfoItemDef = InfoItemDef.Unknown, Optional ByVal viewType As String = "Grid", Optional ByVal RestrictedAccess As Boolean = False)

        Dim p As Control
        Dim dialog As frmConfirmPassword = Nothing
        Try

            ' Set the current screen
            _currentPanel = DisplayPanel

            ' _currentPanel is already set even for Unknown. The Finally block still runs on this
            ' exit, so the panel is shown and the cursor reset.
            If DisplayPanel = PanelDisplayName.Unknown Then
                Exit Sub
            End If

            ' Decides whether the member selector may be changed on this screen, based on whether
            ' the panel supports more than one user.
            AllowChangeMember = (_familyData.DoesSupportMultipleUserByPanel(DisplayPanel))

            Me.Cursor = Cursors.WaitCursor

            ' The panel is hidden and layout suspended while the old view is removed and the new
            ' one is built. The Finally block always reverses both.
            ContentSplitPanel.Visible = False
            Me.SuspendLayout()

            ' Remove ALL controls
            ClearContentPanel()

            ' Clean-up of ST setting
            ' (caused exceptions if btnSavemain (which had a reference to an old object) was used)
            If PIMDataSet1.Tables.Contains(DataDictionary.Constants.PIM_SCHEDULED_TASK_TABLE) = True Then
                ' Removing the scheduled-task table before each load means a new screen never sees
                ' one left over from the previous screen.
                PIMDataSet1.Tables.Remove(DataDictionary.Constants.PIM_SCHEDULED_TASK_TABLE)
            End If

            ' Financial_Information has no screen of its own. It opens the bank-accounts grid,
            ' because the default viewer below then gets My_Bank_Accounts as its item.
            If DisplayPanel = PanelDisplayName.Financial_Information Then
                DisplayPanel = PanelDisplayName.My_Bank_Accounts
                infoItemDef = InfoItemDef.My_Bank_Accounts
            End If

            ' If restricted access is requested (-e.g. viewing ACTUAL or BUDGET information)
            If RestrictedAccess = True Then
                ' Hide all menu items - they are not relevent in this location
                SetPrintEnabled(False)
                SetServicesEnabled(False)

                    ' Assign a password based upon the selected member
                    Dim password As String
                    ' The dialog is given the password from the security settings row. The dialog
                    ' is created here but shown only in the condition below.
                    password = SecurityInfo.Instance.SettingsRow.Password

                    ' Display and access the confirmation screen
                    dialog = New frmConfirmPassword(password)

                End If

            ' Show the usual screen OR access the confirmation screen
            If RestrictedAccess = False OrElse dialog.ShowDialog(Me) = DialogResult.OK Then

                ' Hide or display menu items as appropriate for the screen
                Select Case DisplayPanel

                    ' Hide All
                    Case PanelDisplayName.Login_Screen, _
                            PanelDisplayName.System_Settings, _
                            PanelDisplayName.Security_Settings, PanelDisplayName.PIM_Services, _
                            PanelDisplayName.ContactInfo_Screen, PanelDisplayName.Registration_Wizard

                        ' Setup screens get neither print nor services buttons. Every other panel,
                        ' including data screens, gets both.
                        SetPrintEnabled(False)
                        SetServicesEnabled(False)

                        ' Display All toolbar buttons
                    Case Else

                        SetPrintEnabled(True)
                        SetServicesEnabled(True)

                End Select

                ' Display Tutorial Videos and Tips Actions
                ShowTutorialMenu(True)

                ' Load the relevent screen and set its position and dimensions
                Select Case DisplayPanel

                    ' Each dedicated screen returns right after it is added. The Finally block
                    ' still runs, so the panel is made visible, the layout resumed and the cursor
                    ' reset.
                    Case PanelDisplayName.Upgrade_Wizard
                        _pimView = New UserInterface.DataUpgradeWizard
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                        ' Access Registration code
                    Case PanelDisplayName.Registration_Wizard
                        _pimView = New UserInterface.NewUserWizard
                        ' The wizard hides the tutorial menu that was just shown for all screens.
                        ShowTutorialMenu(False)
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.Video_Tutorials

                        _pimView = New UserInterface.TutorialVideos
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.ContactInfo_Screen
                        _pimView = New UserInterface.UpdateContactInfo
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.Login_Screen
                        ' The login screen is built in the NotLoggedIn state, matching the case in
                        ' UpdateLoginState that loads it.
                        _pimView = New UserInterface.LoginScreen(UserInterface.LoginState.NotLoggedIn)
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        ' Hide Tutorials Video number (there are no videos to view at the Login screen)
                        ShowTutorialMenu(False)
                        Exit Sub

                    Case PanelDisplayName.PIM_Services
                        _pimView = New UserInterface.PIMServices
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.Income_and_Expenditure_Budget
                        ' The member-specific screens are given the user selected for this panel,
                        ' so the same screen can show different members' data.
                        _pimView = New Finances(PIMDataSet1, XMLData, infoItemDef, GetSelectedUserIDByPanel(DisplayPanel))
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.Nett_Worth
                        _pimView = New NettWorth(XMLData, PIMDataSet1)
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.My_Finances
                        ' My_Finances reuses the budget screen, fixed to the budget item whatever
                        ' infoItemDef was passed.
                        _pimView = New Finances(PIMDataSet1, XMLData, InfoItemDef.Income_and_Expenditure_Budget, GetSelectedUserIDByPanel(DisplayPanel))
                        ' Its lines are saved under the budget's item too, as the node has no item of its own.
                        _currentInfoItem = InfoItemDef.Income_and_Expenditure_Budget
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.My_Goals
                        _pimView = New FinancialGoals(XMLData, PIMDataSet1, infoItemDef)
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.System_Settings
                        _pimView = New RegistrationWizard(XMLData)
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.Security_Settings
                        _pimView = New SecuritySettings(XMLData)
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.My_Property
                        ' My_Property passes its own panel and item rather than the arguments, so
                        ' the screen is the same however it is reached.
                        _pimView = New MyProperty(PanelDisplayName.My_Property, InfoItemDef.My_Property, PIMDataSet1, XMLData, GetSelectedUserIDByPanel(DisplayPanel))
                        p = _pimView
                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                    Case PanelDisplayName.My_Diary
                        _pimView = New MyDiary(XMLData, PIMDataSet1, GetSelectedUserIDByPanel(DisplayPanel))
                        p = _pimView
                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub


                    Case PanelDisplayName.My_Health
                        _pimView = New UserInterface.MyHealth(DisplayPanel, infoItemDef, PIMDataSet1, XMLData, GetSelectedUserIDByPanel(DisplayPanel))
                        p = _pimView

                        ContentSplitPanel.Controls.Add(p)
                        p.Visible = True
                        Exit Sub

                End Select

                ' Display the standard default viewer
                Select Case viewType

                    ' Panels without a dedicated screen fall through to a generic grid or card
                    ' view. Any other viewType adds nothing, but it is still recorded on the node
                    ' below.
                    Case Constants.viewGrid
                        ' A grid needs a concrete item. For example, Financial_Information was
                        ' already remapped to My_Bank_Accounts, so it passes here, while Unknown
                        ' adds no view at all.
                        If ((Not infoItemDef = InfoItemDef.Unknown)) And (Not infoItemDef = InfoItemDef.Financial_Information) Then
                            _pimView = New GridViewScreen(DisplayPanel, infoItemDef, PIMDataSet1, XMLData, GetSelectedUserIDByPanel(DisplayPanel))
                            p = _pimView
                            ContentSplitPanel.Controls.Add(p)
                            p.Visible = True
                        End If
                    ' The card view only rejects Unknown; it does not also exclude
                    ' Financial_Information.
                    Case Constants.viewCard
                        If Not infoItemDef = InfoItemDef.Unknown Then
                            _pimView = New CardViewScreen(DisplayPanel, infoItemDef, PIMDataSet1, XMLData, GetSelectedUserIDByPanel(DisplayPanel))
                            p = _pimView
                            ContentSplitPanel.Controls.Add(p)
                            p.Visible = True
                        End If
                End Select
                ' The chosen view type is stored on the focused navigation node, whether or not a
                ' view was actually created.
                SetValueInScreenTypeColumn(Me.tlstNavigation.FocusedNode, viewType)

            End If

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

            ' The password dialog is disposed whatever the outcome. When the access was not
            ' restricted, it is Nothing and this does nothing.
            DisposeControl(dialog)

            ' Allow updates
            Me.ContentSplitPanel.Visible = True
            ' This runs on every path, including the early exits in the Select above, so the
            ' layout suspended earlier is always resumed.
            Me.ResumeLayout()

            ' Reset the cursor
            Me.Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region "dispose of my screen"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' The Buck Stops Here....
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub DisposeControl(ByVal e As Control)

        If Not e Is Nothing Then
            ' A control that is already disposed or being disposed is skipped, so calling this
            ' twice on the same control is harmless.
            If e.IsDisposed = False And e.Disposing = False Then
                ' Forms are closed before disposal so their closing events run. Other controls are
                ' just hidden and disposed.
                If (TypeOf e Is Form) Then
                    CType(e, Form).Close()
                End If
                e.Visible = False
                e.Dispose()
            End If
        End If

    End Sub

    Private Sub ClearContentPanel()

        Dim p As Control

        Try

            ' Each child is detached from the panel before disposal, so the panel keeps no
            ' reference to a disposed view.
            If ContentSplitPanel IsNot Nothing Then

                    For Each p In ContentSplitPanel.Controls

                        ContentSplitPanel.Controls.Remove(p)
                        DisposeControl(p)

                    Next

                End If

            Catch ex As Exception
                ELNEDORServices.WriteEvent(ex, "")
            Finally

            End Try

    End Sub

#End Region

#Region "Save Data"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Dispatches the Save to the appropriate data store
    ''' </summary>
    ''' <param name="dt">Datatable</param>
    ''' <remarks>
    ''' This function should delegate the save or data to the various Classes e.g Banking.
    ''' A more object oriented/polymorphic approach would be an overloaded function, with
    ''' PurchaseDate as a param.
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Public Sub SaveData(ByVal dt As DataTable)
        ' Saves under the item of the current screen. For My_Finances, this is the budget item set
        ' when the panel was loaded.
        Me.SaveData(dt, _currentInfoItem)
    End Sub

    Public Sub SaveData(ByVal dt As DataTable, ByVal itemDef As InfoItemDef)
        Dim xmlDoc As New Xml.XmlDocument
        Dim encDocument As Xml.XmlDocument
        Try

            ' The open view writes its own edits into the data first, except on the health screen.
            ' Both conditions are always evaluated here because this uses And rather than AndAlso.
            If Not _pimView Is Nothing And Not itemDef = InfoItemDef.My_Health Then
                'Need to call an interface function to do the underlying screen's data
                'saving.
                _pimView.SaveData()

            End If

            ' Committing these tables clears their pending row states, so the document serialised
            ' below holds the plain current rows.
            Me.XMLData.GoalDetails.AcceptChanges()
            Me.XMLData.GoalSMARTR.AcceptChanges()
            Me.XMLData.NettWorth.AcceptChanges()
            Me.XMLData.NettWorthValues.AcceptChanges()
            Me.XMLData.MyDiary.AcceptChanges()
            Me.XMLData.MyFamilyMember.AcceptChanges()
            Me.XMLData.MyReminder.AcceptChanges()
            Me.XMLData.SideBarRestricted.AcceptChanges()


            ' With no table passed, only the view's own save and the commit above reach the
            ' document.
            If Not dt Is Nothing Then
                'serialise back
                Dim infoItemTable As New DAtmpDataTable

                ' The edited table is written back into XMLData under the given item, so it is
                ' included in the serialisation below.
                infoItemTable.Save(dt, itemDef, Me.XMLData)

            End If

            ' The whole of XMLData is serialised into a fresh document on each save, not just the
            ' changed table.
            xmlDoc.LoadXml(Me.XMLData.GetXml)
            ' The document is encrypted before storage, the reverse of the decryption in
            ' LoadPimData.
            encDocument = ELNEDORServices.XMLEncryptDecrypt(xmlDoc, ELNEDORServices.CryptoAction.Encrypt)
            UserStorage.Storage.SaveXMLDocument(UserInterface.UserStorage.Storage.StorageName.PIMData, encDocument)
            ' The menu image is refreshed for the current screen's item, which can differ from the
            ' itemDef that was just saved.
            MenuImageHandler.UpdateMenuImage(Me.XMLData, PIMDataSet1, _currentInfoItem)

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
            ' Unlike most handlers in this form, a failed save is also shown to the user, with the
            ' exception text appended.
            ELNEDORServices.MessageBox(My.Resources.FileWriteError & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try

    End Sub

#End Region

#Region " Main Menu bar Events"

    ''' <summary>
    ''' Each menu bar button carries a string tag naming its action. A tag that matches no constant
    ''' does nothing.
    ''' </summary>
    Private Sub OnMenuItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager.ItemClick

        Try

            ' Get the selected Menu bar button
            Select Case CType(e.Item.Tag, String)

                ' Log-Off
                Case Constants.Menu_LogOff
                    ' Logging off only switches to the LoggingOut state; this handler does not
                    ' save the current screen.
                    UpdateLoginState(LoginState.LoggingOut)

                    ' Exit
                Case Constants.Menu_Exit
                    Close()

                    ' Print Screen
                Case Constants.Menu_PrintScreen
                    If Not _pimView Is Nothing Then
                        _pimView.PrintPreview()
                    End If

                    ' Services
                Case Constants.Menu_Calculator
                    ' The calculator button opens the services screen.
                    ShowPimServices()

                    ' PIM Help
                Case Constants.Menu_PIMHelp
                    OpenHelpSite()

                    ' Tips
                Case Constants.Menu_Tips
                    OpenTipsSite()

                    ' About
                Case Constants.Menu_About
                    ShowAboutDialog()

                    ' Web
                Case Constants.Menu_Web
                    OpenExternalUrl()

                    ' Tutorial Video
                Case Constants.Menu_Tutorial
                    ShowVideoTutorials()

            End Select

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub

#Region "Display What's This (Help) links"

    Private Sub OpenHelpSite()

        Try
            'connect to Help
            Dim link As DevExpress.XtraEditors.HyperLinkEdit = New DevExpress.XtraEditors.HyperLinkEdit
            'changed to hyperlink to allow browser choice to be in xp

            Dim url As String = My.Settings.PimWebSiteHelp

            ' The help page is chosen by the current panel's numeric enum value. For example, a
            ' panel whose value is 12 opens the help URL setting with "12" appended.
            url &= CType(_currentPanel, Integer)
            link.EditValue = url

            link.ShowBrowser()

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub

#End Region

#Region " Display Tips"
    Private Sub OpenTipsSite()
        Try
            'connect to Tips
            Dim link As DevExpress.XtraEditors.HyperLinkEdit = New DevExpress.XtraEditors.HyperLinkEdit

            Dim url As String = My.Settings.WebURL_Tips

            ' The tips page is fixed and does not depend on the current panel.
            link.EditValue = url

            link.ShowBrowser()

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub
#End Region

#Region " Display About"
    Private Sub ShowAboutDialog()
        Try

            Dim frm As New frmAbout
            frm.ShowDialog()

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub
#End Region

#Region " Display Web Site"
    Private Sub OpenExternalUrl()
        Try
            ' Opens the setting's URL through a throwaway HyperLinkEdit, in the same way as the
            ' help and tips links.
            Call New DevExpress.XtraEditors.HyperLinkEdit().ShowBrowser(My.Settings.WebUrl_myINFOSAFE)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub
#End Region

#Region " Display Tutorial Videos "
    Private Sub ShowVideoTutorials()
        Try
            ' Tutorials use the normal panel load, which replaces the current view in the content
            ' panel.
            LoadPanel(PanelDisplayName.Video_Tutorials, InfoItemDef.Unknown, Constants.viewGrid, False)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub
#End Region

#End Region

#Region "PIM Services screen "

    Private Sub ShowPimServices()
        ' Opening the services screen counts as activity, so the auto-logout countdown starts
        ' again.
        ResetAutoLogoutTimer()
        ' The current screen is saved before LoadPanel clears the content panel and disposes its
        ' view.
        SaveCurrentPanel()
        LoadPanel(PanelDisplayName.PIM_Services)
    End Sub

#End Region

End Class
