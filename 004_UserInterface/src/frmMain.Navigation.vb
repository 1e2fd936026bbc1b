' Drives the main window's navigation: a tree list bound to side-bar rows picks which panel to
' load, and each switch saves the current panel's data before loading the next one with its view
' type and restricted-access flag. The form also runs an inactivity timer that logs the user out.
' It restores and stores window size, window state and dock layout through user settings, and it
' can swap the menu and content sides of a split container. A family-member drop-down keeps the
' selected name in the CurrentPersonItem caption, which SelectedName reads back, and passes member
' IDs to the active view. The load handler runs first: it hides the tree, disables the menus and
' sets the not-logged-in state that later logins change.
Imports UserInterface.PimView
Imports DataDictionary
Imports UserInterface.PimCommon
Imports DevExpress.Utils
Imports DataAccess
Imports Framework

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Public ReadOnly Property CurrentPanel() As PanelDisplayName
        Get
            Return _currentPanel
        End Get
    End Property

    Public Property AllowChangeMember() As Boolean
        Get
            Return _allowMemberChange
        End Get
        Set(ByVal Value As Boolean)
            ' The setter also enables or disables the person menu item, so the flag and the item's
            ' Enabled state never differ.
            _allowMemberChange = Value
            Me.CurrentPersonItem.Enabled = Value
        End Set
    End Property

    ''' <summary>
    ''' The node that IsFocusedNodeChanged compares with the focused node; ChangeMenuItem(True)
    ''' clears it so the next call counts as a change.
    ''' </summary>
    Private mCurrentTreeNode As DevExpress.XtraTreeList.Nodes.TreeListNode

#Region "Form Event Handlers"
    ''' <summary>
    ''' On close while logged in, pending data is saved through SaveCurrentPanel when a measurement
    ''' table is loaded, otherwise through SaveData(Nothing). The size is stored only in the Normal
    ''' state so that a maximized size does not replace the restore size. The timer is stopped last
    ''' so that no auto-logout tick runs during shutdown.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.LoggedIn <> LoginState.NotLoggedIn Then
            If Me.PIMDataSet1.Tables.Contains(TableNames.MeasurementData) Then
                Me.SaveCurrentPanel()
            Else
                Me.SaveData(Nothing)
            End If
        End If
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.UserScreenSize = Me.Size
        End If
        My.Settings.UserWindowState = Me.WindowState
        Me.ActivityTimer.Enabled = False
    End Sub
    ''' <summary>
    ''' Turning Enabled off and on again restarts the timer's countdown, so each key press gives the
    ''' user a full new interval.
    ''' </summary>
    Private Sub ResetAutoLogoutOnKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me._autoLogoutActive Then
            Me.ActivityTimer.Enabled = False
            Me.ActivityTimer.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The timer acts once per interval and is disabled at once. With _currentInfoItem Unknown
    ''' nothing is saved or logged out, and the timer stays off until something enables it again.
    ''' </summary>
    Private Sub HandleLogout(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivityTimer.Tick
        Me.ActivityTimer.Enabled = False
        If Me._autoLogoutActive Then
            If (_currentInfoItem <> InfoItemDef.Unknown) Then
                Me._pimView.SaveData()
                Me.UpdateLoginState(LoginState.LoggingOut)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the splash dialog is shown modally and disposed first, auto-logout stays off
    ''' until login, and the menus are disabled before UpdateLoginState so the form opens with no
    ''' navigation.
    ''' </summary>
    Private Sub InitializeOnLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oDlg As New frmSplashScreen
            oDlg.ShowDialog(Me)
            oDlg.Dispose()
            _autoLogoutActive = False
            Me.SetHeading()
            Me.Size = My.Settings.UserScreenSize
            If My.Settings.UserWindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Maximized
            End If
            ' Only the top-left corner is checked against the primary screen's working area. A
            ' window whose corner lies off that area is moved to (0, 0).
            If Not (My.Computer.Screen.WorkingArea.Contains(Me.Location.X, Me.Location.Y)) Then
                Me.Location = New System.Drawing.Point(0, 0)
            End If
            MenuOnRight = My.Application.GetUserData().MenuOnRHS
            ' Called directly with Nothing arguments so the split panels are arranged once before
            ' the form is shown; the method takes the side from itmMove.Checked.
            RearrangeMainPanels(Nothing, Nothing)
            Me.tlstNavigation.Visible = False
            SetLogOffEnabled(False)
            SetPrintEnabled(False)
            SetMainMenuBarEnabled(False)
            SetServicesEnabled(False)
            ShowTutorialMenu(False)
            ShowMainMenuBar(False)
            Me.UpdateLoginState(LoginState.NotLoggedIn)
            Dim stream As System.IO.MemoryStream = My.Application.GetUserData().GetLayout(PimCommon.FORMLAYOUT)
            ' An empty stream means no layout was saved, so the designer docking is kept. The
            ' stream is closed only in this case.
            If stream.Length > 0 Then
                Me.DockManager.RestoreLayoutFromStream(stream)
                stream.Close()
            End If
            ' Set after the layout restore, so the reminders panel starts hidden whatever the
            ' saved layout says.
            DockPanel_Reminders.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
            _familyData.SetData(Me.XMLData)

            If My.Application._isFirstRun Then
                Me.LoadPanel(PanelDisplayName.Registration_Wizard, InfoItemDef.Unknown, Constants.viewGrid, False)
            End If

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' MenuSplitPanel and ContentSplitPanel are set on every call, even when no controls move;
    ''' ShowRegistrationWizard relies on ContentSplitPanel.
    ''' </summary>
    Private Sub RearrangeMainPanels(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmMove.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.SuspendLayout()
            MenuOnRight = Me.itmMove.Checked
            Dim ctrl As Control
            If Me.itmMove.Checked Then
                Me.MenuSplitPanel = Me.SplitContainerControl1.Panel2
                Me.ContentSplitPanel = Me.SplitContainerControl1.Panel1
            Else
                Me.MenuSplitPanel = Me.SplitContainerControl1.Panel1
                Me.ContentSplitPanel = Me.SplitContainerControl1.Panel2
            End If

            ' Controls are swapped only when tlstNavigation is not already in the panel chosen for the
            ' menu.
            If Not Me.MenuSplitPanel.Controls.Contains(Me.tlstNavigation) Then
                For Each ctrl In Me.MenuSplitPanel.Controls
                    Me.ContentSplitPanel.Controls.Add(ctrl)
                Next
                For Each ctrl In Me.ContentSplitPanel.Controls
                    If Me.MenuSplitPanel.Controls.Contains(ctrl) Then
                        Me.MenuSplitPanel.Controls.Remove(ctrl)
                    Else
                        Me.MenuSplitPanel.Controls.Add(ctrl)
                        Me.ContentSplitPanel.Controls.Remove(ctrl)
                    End If
                Next
                ' The position is 250 when the menu is on Panel1 and the width minus 250
                ' otherwise; a container 1000 wide gets 750.
                If Me.MenuSplitPanel Is Me.SplitContainerControl1.Panel1 Then
                    Me.SplitContainerControl1.SplitterPosition = 250
                Else
                    Me.SplitContainerControl1.SplitterPosition = Me.SplitContainerControl1.Width - 250
                End If
            End If
            ' The tree is fully expanded after every rearrangement, including the first one at
            ' load.
            Me.tlstNavigation.ExpandAll()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
            ' Cursor and layout are restored in Finally, so a failed move does not leave layout
            ' suspended.
            Me.Cursor = Cursors.Default
            Me.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Minimizing stops the inactivity timer, so a minimized window is never logged out by it. Any
    ''' other resize while the form is visible calls SetupAutoLogout again.
    ''' </summary>
    Private Sub HandleResizeAutoLogout(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Me.WindowState = FormWindowState.Minimized Then
                Me.ActivityTimer.Enabled = False
            ElseIf Me.Visible Then
                SetupAutoLogout()
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the tree acts like a click. Both go to ChangeMenuItem, which opens a panel only
    ''' when the focused node differs from the remembered one.
    ''' </summary>
    Private Sub HandleEnterKeyMenu(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tlstNavigation.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                ChangeMenuItem()
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub
    Private Sub HandleMenuRefreshClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlstNavigation.Click
        Try
            ChangeMenuItem()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' CanSelect is False while the tree is hidden or disabled, as after load or after
    ''' ToggleMenuEnabled(False); the call then does nothing at all.
    ''' </summary>
    Public Sub SelectMenuNodeItem(ByVal NodeID As InfoItemDef)
        If Me.tlstNavigation.CanSelect Then
            ' The tree is keyed by side-bar ID (PanelDisplayName): My_Finances selects node 4, and the
            ' ElseIf keeps My_Goals to one step, to node 46 (My_GoalsF), so neither ends up at the other.
            If NodeID = InfoItemDef.My_Finances Then
                NodeID = InfoItemDef.My_Goals
            ElseIf NodeID = InfoItemDef.My_Goals Then
                NodeID = InfoItemDef.My_GoalsF
            End If
            Dim trlNode As DevExpress.XtraTreeList.Nodes.TreeListNode
            ' FindNodeByKeyID matches the tree's key field. When no node matches, focus stays
            ' where it was, and ChangeMenuItem still runs on that node.
            trlNode = Me.tlstNavigation.FindNodeByKeyID(CInt(NodeID))
            If Not trlNode Is Nothing Then
                Me.tlstNavigation.FocusedNode = trlNode
                trlNode.Selected = True
            End If
            ChangeMenuItem()
        End If
    End Sub
    ''' <summary>
    ''' Bypasses the tree and looks the row up in vwSideBar by InformationItemDefinitionID; family
    ''' history opens the health row. Indexing (0) takes the first match and throws when no row
    ''' matches.
    ''' </summary>
    Public Sub OpenPanelByItemDef(ByVal NodeID As InfoItemDef)
        If Me.tlstNavigation.CanSelect Then
            Me.Focus()
            Me.tlstNavigation.Focus()
            If NodeID = InfoItemDef.My_Family_History Then NodeID = InfoItemDef.My_Health
            OpenPanelUsingSideBar(CType(PIMDataSet1.vwSideBar.Select(String.Format("InformationItemDefinitionID = {0}", CInt(NodeID)))(0), PIMDataSet.vwSideBarRow))
        End If
    End Sub
    ''' <summary>
    ''' The active view saves its own data first. On the health panel all data is then saved; on
    ''' other panels only the measurement table is saved, when loaded. Errors are logged and not
    ''' rethrown, so navigation continues after a failed save.
    ''' </summary>
    Private Sub SaveCurrentPanel()
        Try
            Me.Cursor = Cursors.WaitCursor
            If _pimView Is Nothing = False Then
                _pimView.SaveData()
            End If
            If Me._currentInfoItem = InfoItemDef.My_Health Then
                SaveData(Nothing)
            Else
                If PIMDataSet1.Tables.Contains(TableNames.MeasurementData) Then SaveData(PIMDataSet1.Tables(TableNames.MeasurementData))
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent("frmMainMenu.MainMenu_ItemClick: " + ex.Message, EventLogEntryType.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' SaveCurrentPanel runs before _currentInfoItem changes, so its My_Health check still sees the
    ''' outgoing panel. A null ID, or one not defined in InfoItemDef, becomes Unknown, and the
    ''' auto-logout tick skips Unknown. An empty default view type falls back to the tab view.
    ''' </summary>
    Private Sub OpenPanelUsingSideBar(ByVal row As PIMDataSet.vwSideBarRow)
        Dim sideBarPanel As PanelDisplayName = PanelDisplayName.Unknown
        Dim viewType As String = cHEALTHVIEW
        Dim validationAccess As New DARestrictedAccess
        SaveCurrentPanel()
        If row.IsInformationItemDefinitionIDNull OrElse Not [Enum].IsDefined(GetType(InfoItemDef), row.InformationItemDefinitionID) Then
            _currentInfoItem = InfoItemDef.Unknown
        Else
            _currentInfoItem = CType(row.InformationItemDefinitionID, InfoItemDef)
        End If
        sideBarPanel = CType(row.SideBarID, PanelDisplayName)
        viewType = row.DefaultViewType
        If String.IsNullOrEmpty(viewType) Then viewType = cTABVIEW
        Dim blnRestricted As Boolean
        ' Only the restricted flag looked up by SideBarID differs between the two LoadPanel calls.
        blnRestricted = validationAccess.GetRestrictedAccess(XMLData.SideBarRestricted, row.SideBarID)
        If blnRestricted Then
            LoadPanel(sideBarPanel, _currentInfoItem, viewType, True)
        Else
            LoadPanel(sideBarPanel, _currentInfoItem, viewType, False)
        End If
    End Sub
#End Region 'Form Event Handlers

#Region "Menu Treeview Interface"
    ''' <summary>
    ''' Every call restarts the logout timer, even when no panel opens. The focused node's data
    ''' record is a DataRowView over a vwSideBar row, which is the source of the panel to open.
    ''' </summary>
    Public Sub ChangeMenuItem(Optional ByVal Reset As Boolean = False)
        If Reset Then mCurrentTreeNode = Nothing
        ResetAutoLogoutTimer()
        If (IsFocusedNodeChanged() And Me.tlstNavigation.FocusedNode Is Nothing = False) Then
            Dim row As PIMDataSet.vwSideBarRow
            row = DirectCast(CType(Me.tlstNavigation.GetDataRecordByNode(Me.tlstNavigation.FocusedNode), System.Data.DataRowView).Row, PIMDataSet.vwSideBarRow)
            OpenPanelUsingSideBar(row)
        End If
    End Sub
    ''' <summary>
    ''' True when no node is remembered or the node Ids differ. It compares tree-list node Ids, not
    ''' side-bar keys.
    ''' </summary>
    Private Function IsFocusedNodeChanged() As Boolean
        Dim isChanged As Boolean = False
        Dim curNode As DevExpress.XtraTreeList.Nodes.TreeListNode
        curNode = GetFocusedNode()
        If Not (mCurrentTreeNode Is Nothing) Then
            If mCurrentTreeNode.Id <> curNode.Id Then
                isChanged = True
            End If
        Else
            isChanged = True
        End If
        Return isChanged
    End Function
    Private Function GetFocusedNode() As DevExpress.XtraTreeList.Nodes.TreeListNode
        Return Me.tlstNavigation.FocusedNode
    End Function
#End Region 'Menu Treeview Interface

#Region "Family Member Selection"

    ''' <summary>
    ''' Runs each time the person menu opens. The list is rebuilt from _familyData without the
    ''' selected name, so only other members are offered. When logged out, the caption returns to
    ''' the default member and changing member is disabled.
    ''' </summary>
    Private Sub RefreshMemberList(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentPersonItem.Popup
        If Me.LoggedIn <> LoginState.NotLoggedIn Then
            Me.FamilyMemberListItem.Strings.Clear()
            Me.FamilyMemberListItem.Strings.AddRange(_familyData.MemberList)
            Me.FamilyMemberListItem.Strings.Remove(SelectedName)
            If Not (Me.ManageFamilyItem.Enabled) Then
                Me.ManageFamilyItem.Enabled = True
            End If
        Else
            Me.CurrentPersonItem.Caption = cDEFAULTMEMBER
            Me.AllowChangeMember = False
            Me.ManageFamilyItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The imported data is copied through an in-memory XML round trip. Constraints are off while
    ''' reading and on again afterward, which throws if the data break them. AcceptChanges then
    ''' marks every row unchanged. Errors are rethrown with only the message kept, and the stream is
    ''' closed in Finally.
    ''' </summary>
    Public Sub ResetAfterImport(ByVal ImportedXMLData As XMLData)
        Dim stream As IO.MemoryStream = New IO.MemoryStream
        Try
            Me.XMLData.Clear()
            ImportedXMLData.WriteXml(stream)
            stream.Position = 0
            Me.XMLData.EnforceConstraints = False
            Me.XMLData.ReadXml(stream)
            Me.XMLData.EnforceConstraints = True
            Me.XMLData.AcceptChanges()

            _familyData.SetData(Me.XMLData)
            _familyData.SetDefaultName(PimCommon.SecurityInfo.Instance.SettingsRow.UserName)
            Me.FamilyMemberListItem.Strings.Clear()
            Me.FamilyMemberListItem.Strings.AddRange(_familyData.MemberList)
            SelectedName = PimCommon.SecurityInfo.Instance.SettingsRow.UserName
        Catch ex As Exception
            Throw New Exception("ResetAfterImport:" + ex.Message)
        Finally
            If Not stream Is Nothing Then stream.Close()
        End Try
    End Sub
    ''' <summary>
    ''' e.Index refers to the list as RefreshMemberList built it, without the current name. The view
    ''' receives the member ID, not the name.
    ''' </summary>
    Private Sub HandleMemberSelected(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ListItemClickEventArgs) Handles FamilyMemberListItem.ListItemClick
        SelectedName = Me.FamilyMemberListItem.Strings(e.Index)
        Me._pimView.ChangeFamilyMember(_familyData.FindFamilyIDByName(SelectedName))
    End Sub

    ''' <summary>
    ''' The member ID is read before the dialog because the dialog can rename or remove the member;
    ''' afterward the new display name is looked up by that ID.
    ''' </summary>
    Private Sub HandleManageFamilyClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ManageFamilyItem.ItemClick
        Try
            Dim MemberID As Int32 = _familyData.FindFamilyIDByName(SelectedName)
            Dim dlgFamilyMember As New Wizards.frmManageFamily(XMLData, SelectedName)
            dlgFamilyMember.ShowDialog(Me)
            dlgFamilyMember.Dispose()

            Try
                SelectedName = _familyData.Table.FindByFamilyMemberID(MemberID).DisplayName
            Catch pKey_ex As Exception
                SelectedName = _familyData.GetDefaultName
                Me._pimView.ChangeFamilyMember(1)
            End Try
        Catch ex As Exception

        End Try
    End Sub
#End Region 'Family Member Selection

#Region "Form Properly Helper Routines"
    ''' <summary>
    ''' gets/sets SelectName.
    ''' </summary>
    Public Property SelectedName() As String
        Get
            ' When logged in and the name is unset or the default placeholder, the family default
            ' name is adopted and shown. The value returned is read back from the caption; Nothing
            ' is returned only while the field has never been set.
            If Me.LoggedIn <> LoginState.NotLoggedIn Then
                If Me._currentUserName Is Nothing OrElse Me._currentUserName.Equals(cDEFAULTMEMBER) Then
                    Me._currentUserName = Me._familyData.GetDefaultName
                    Me.CurrentPersonItem.Caption = Me._currentUserName
                End If
            End If
            If Me._currentUserName Is Nothing Then
                Return Nothing
            Else
                Me._currentUserName = Me.CurrentPersonItem.Caption
                Return Me._currentUserName
            End If
        End Get
        Set(ByVal value As String)
            Me._currentUserName = value
            Me.CurrentPersonItem.Caption = Me._currentUserName
        End Set
    End Property

    ''' <summary>
    ''' Panels that don't support several users always get ID 1, whoever is selected; other panels
    ''' look up the ID of SelectedName.
    ''' </summary>
    Public Function GetSelectedUserIDByPanel(ByVal panel As PanelDisplayName) As Integer
        Dim blnSingleUserPanel As Boolean
        blnSingleUserPanel = Not _familyData.DoesSupportMultipleUserByPanel(panel)
        If blnSingleUserPanel = True Then
            Return 1
        End If
        Return _familyData.FindFamilyIDByName(SelectedName)
    End Function
#End Region 'Form Properly Helper Routines

#Region "Child Form Functions"
    ''' <summary>
    ''' Only the panel holding the content stays visible while the wizard loads. The first-run flag
    ''' that InitializeOnLoad checks is then cleared.
    ''' </summary>
    Public Sub ShowRegistrationWizard()
        If Me.ContentSplitPanel Is Me.SplitContainerControl1.Panel1 Then
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
        End If
        LoadPanel(PanelDisplayName.Registration_Wizard, InfoItemDef.Unknown, Constants.viewGrid, False)
        My.Application._isFirstRun = False
    End Sub
    ''' <summary>
    ''' Saved after each dock resize under the same FORMLAYOUT key that InitializeOnLoad restores.
    ''' </summary>
    Private Sub SaveLayoutOnSizing(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Docking.EndSizingEventArgs) Handles DockManager.EndSizing
        Dim stream As New IO.MemoryStream
        Me.DockManager.SaveLayoutToStream(stream)
        My.Application.GetUserData().SaveLayout(PimCommon.FORMLAYOUT, stream)
        stream.Close()
    End Sub

#End Region 'Child Form Functions

#Region "Object Show/Hide functions"

    ''' <summary>
    ''' The drop-down closes first, then the tree navigates to the service's panel. The preview runs
    ''' on whichever view is current afterward; when the tree can't take selection, that is the view
    ''' already shown.
    ''' </summary>
    Private Sub HandleServiceSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstServices.Click
        Me.BarButtonItem_Services.DropDownControl.HidePopup()
        Dim serviceItem As ServiceMenuItem = DirectCast(Me.lstServices.SelectedItem, ServiceMenuItem)
        Me.SelectMenuNodeItem(serviceItem.Panel)
        If Not Me._pimView Is Nothing And Me.BarButtonItem_Services.Enabled Then
            Me._pimView.PrintPreview()
        End If
    End Sub
#End Region 'Object Show/Hide functions

#Region "Main Menu Bar Functional Interface"
    ''' <summary>
    ''' Services, the main menu bar and the tree all follow the flag. When disabling, BarEditItem8
    ''' alone is enabled again after the bar is disabled.
    ''' </summary>
    Public Sub ToggleMenuEnabled(ByVal toggleStatus As Boolean)
        SetServicesEnabled(toggleStatus)
        SetMainMenuBarEnabled(toggleStatus)
        If toggleStatus = False Then
            Me.BarEditItem8.Enabled = True
        End If
        Me.tlstNavigation.Enabled = toggleStatus
    End Sub
    ''' <summary>
    ''' Changes only the videos button's Enabled state, not its visibility.
    ''' </summary>
    Public Sub ShowTutorialMenu(ByVal state As Boolean)
        Me.BarButtonItem_Videos.Enabled = state
    End Sub
    Public Sub ShowMainMenuBar(ByVal state As Boolean)
        Me.MainMenuBar.Visible = state
    End Sub
#End Region 'Main Menu Bar Functional Interface

End Class
