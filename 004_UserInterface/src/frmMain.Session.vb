' The form's session behaviour lives here: building the form with the user's font, composing the
' title from registration state, reacting to login-state changes, showing reminder status and
' running the inactivity logout timer. Assigning LoggedIn drives a session. A first login loads
' the data, builds the navigation and menus, and adds a reminders control. A returning login hands
' off to UpdateLoginState. Reminder data comes from XMLData.MyReminder. SetupAutoLogout sets
' _autoLogoutActive, so ResetAutoLogoutTimer does nothing until SetupAutoLogout has run with
' logout active.
Imports DevExpress.XtraBars.Docking
Imports UserInterface.UserStorage
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DordeLix
Imports Framework

Imports DevExpress.XtraWizard
Imports DevExpress
Imports UserInterface.PimCommon

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents HyperLinkEditor As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ThirdButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SubMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ListMenuItem As DevExpress.XtraBars.BarListItem
    Friend WithEvents FourthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FirstEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents FirstTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SecondEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents FirstComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ThirdEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SecondTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents FourthEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ThirdTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents FifthEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents FourthTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SixthEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SecondComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents TreeListColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents lstServices As DevExpress.XtraEditors.ListBoxControl = New DevExpress.XtraEditors.ListBoxControl()

#Region "Variables"

    ''' <summary>
    ''' Shared family data instance; on a first login it is pointed at this form's XMLData in the
    ''' LoggedIn setter.
    ''' </summary>
    Dim _familyData As MyFamilyData = MyFamilyData.Instance

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the split container and panels exist before
    ''' InitDevExpress sets fonts on them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitDevExpress()

        My.Application.PostFonts(Me)

    End Sub

    ''' <summary>
    ''' UseFont must be set alongside each Appearance.Font, otherwise the assigned font is not
    ''' applied to the form or the menu panel.
    ''' </summary>
    Private Sub InitDevExpress()
        Dim objFont As Font
        objFont = My.Application.GetUserData().Font
        Me.Appearance.Font = objFont
        Me.Appearance.Options.UseFont = True
        Me.SplitContainerControl1.Panel1.Appearance.Font = objFont
        Me.SplitContainerControl1.Panel1.Appearance.Options.UseFont = True

    End Sub

    ''' <summary>
    ''' For example, a non-evaluation copy with a current registration shows "Name - user Registered
    ''' to &lt;date&gt;", and a lapsed one shows "was Registered to". An evaluation copy shows only
    ''' "Name - user". The server-problem suffix is appended in every case.
    ''' </summary>
    Public Sub SetHeading()
        Dim strTitle As String = My.Settings.ApplicationName + " - " + PimCommon.SecurityInfo.Instance().SettingsRow.UserName
        If Not My.Application.GetIsEvaluation() Then
            If My.Application.IsRegistrationCurrent() Then
                Me.Text = strTitle + " Registered to " + CStr(PimCommon.SecurityInfo.Instance().SettingsRow.RegisteredToDate)
            Else
                Me.Text = strTitle + " was Registered to " + CStr(PimCommon.SecurityInfo.Instance().SettingsRow.RegisteredToDate)
            End If
        Else
            Me.Text = strTitle
        End If
        If My.Application.HasRegistrationServerProblem() Then
            Me.Text += " - Registration Server Problem "
        End If

    End Sub
#Region "Menu handling"

    ''' <summary>
    ''' The value is kept in _menuOnRight. Setting it also updates the menu item's check mark and
    ''' caption.
    ''' </summary>
    Public Property MenuOnRight() As Boolean
        Get
            Return _menuOnRight
        End Get
        Set(ByVal Value As Boolean)
            _menuOnRight = Value
            UpdateMenuOnRightCaption()
        End Set
    End Property

    ''' <summary>
    ''' A checked item means the menu is currently on the right, so the caption offers moving it
    ''' back to the left.
    ''' </summary>
    Private Sub UpdateMenuOnRightCaption()
        With itmMove
            .Checked = _menuOnRight
            If (.Checked = True) Then
                .Text = "&Navigation menu on the left"
            Else
                .Text = "&Navigation menu on the right"
            End If
        End With
    End Sub
#End Region


#Region "Split Panels"
    Private Property MenuSplitPanel As DevExpress.XtraEditors.SplitGroupPanel
    Private Property ContentSplitPanel As DevExpress.XtraEditors.SplitGroupPanel

#End Region

#Region "Security"

    Private _loginState As LoginState = LoginState.NotLoggedIn
    ''' <summary>
    ''' The state is stored before any work, so it keeps the new value even if the setup below
    ''' throws partway.
    ''' </summary>
    Public Property LoggedIn As LoginState
        Set(ByVal Value As LoginState)
            _loginState = Value
            Try
                If _loginState = LoginState.FirstLogin Then
                    ' Order matters on a first login: data is loaded, then the family data is
                    ' redirected to XMLData, and only then are the side bars, services menu and
                    ' panel layout built, with the My Information node selected last.
                    LoadPimData()
                    ' The new-user wizard pointed the family data at its own copy of the store.
                    _familyData.SetData(Me.XMLData)
                    LoadSideBars()
                    BuildServicesMenu()
                    RearrangeMainPanels(Nothing, Nothing)

                    tlstNavigation.Visible = True
                    SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
                    SetLogOffEnabled(True)

                    SelectMenuNodeItem(InfoItemDef.My_Information)
                ElseIf _loginState = LoginState.ReturningLogin Then
                    UpdateLoginState(LoginState.ReturningLogin)
                End If
                ' Both login kinds set the open icon and auto-hide the reminders panel. The
                ' reminders control, bound to all reminders and to the open-reminders view, is
                ' added only on a first login, so a returning login keeps the panel's existing
                ' contents.
                If _loginState = LoginState.FirstLogin Or _loginState = LoginState.ReturningLogin Then
                    Me.Icon = My.Resources.openIcon
                    Me.DockPanel_Reminders.Visibility = DockVisibility.AutoHide
                    ' Make sure Reminders are set up properly
                    If _loginState = LoginState.FirstLogin Then
                        Dim ctlReminders As New MyReminders(TaskData(), AppointmentData())
                        With Me.DockPanel_Reminders.ControlContainer
                            .Controls.Add(ctlReminders)
                        End With
                        ctlReminders.Dock = DockStyle.Fill

                    End If
                End If

                ' These two calls sit outside the state checks, so the main menu bar is enabled
                ' and shown for whatever state is assigned.
                SetMainMenuBarEnabled(True)
                ShowMainMenuBar(True)

                If _loginState = LoginState.FirstLogin AndAlso My.Application.GetUserData().FirstTimeRun Then
                    ' On the first run the menus are disabled while the video tutorials are
                    ' shown; the panel enables them again when the user is done.
                    Me.ShowVideoTutorials()
                    My.Application.GetMainForm().ToggleMenuEnabled(False)
                End If

            Catch ex As Exception
                ' Failures are logged and swallowed, so the assignment never raises to the caller.
                ELNEDORServices.WriteEvent(ex, "")


            End Try

        End Set
        Get
            Return _loginState
        End Get
    End Property
    Private _remindersOverdue As Boolean = False
    Public Sub ShowReminderStatus(ByVal Overdue As Boolean)
        Try
            ' Acts only when the overdue state changes, so the sound plays once per switch to
            ' overdue and not on every call. _remindersOverdue starts False, so a first call with False
            ' leaves the image unchanged.
            If _remindersOverdue = Overdue Then Exit Sub
            _remindersOverdue = Overdue
            If Overdue Then
                ' The overdue state uses image 1, and the sound plays only if overdue.wav exists
                ' in the application start folder; a missing file is skipped without error.
                DockPanel_Reminders.ImageIndex = 1
                Dim clipFile As String = My.Computer.FileSystem.CombinePath(UserUtil.AppStartPath(), "overdue.wav")
                If My.Computer.FileSystem.FileExists(clipFile) Then
                    Using clipPlayer As New System.Media.SoundPlayer(clipFile)
                        clipPlayer.Play()
                    End Using
                End If

            Else
                ' Switching back from overdue uses image 2.
                DockPanel_Reminders.ImageIndex = 2
            End If


        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")


        End Try

    End Sub
#End Region

    Private Sub SetLogOffEnabled(ByVal Enable As Boolean)
        BarButtonItem_Logout.Enabled = Enable

    End Sub
    Private Sub SetPrintEnabled(e As Boolean)
        BarButtonItem_Print.Enabled = e
    End Sub
    ''' <summary>
    ''' The four items are always enabled or disabled together.
    ''' </summary>
    Private Sub SetMainMenuBarEnabled(e As Boolean)
        ThirdButtonItem.Enabled = e
        BarButtonItem_TipsHints.Enabled = e
        BarButtonItem_WebSite.Enabled = e
        BarStaticItem7.Enabled = e
    End Sub

    Private Sub SetServicesEnabled(e As Boolean)
        BarButtonItem_Services.Enabled = e
    End Sub
#Region "Reminders"
    ''' <summary>All the user's reminders.</summary>
    Private Function TaskData() As DataDictionary.XMLData.MyReminderDataTable
        ' Returns the live table, so the reminders control sees later row changes.
        Return Me.XMLData.MyReminder
    End Function

    ''' <summary>The reminders still open, by date.</summary>
    Private Function AppointmentData() As DataView
        ' Only current rows are included, so deleted reminders drop out; completed ones are
        ' filtered by the expression and the rest are sorted by RemindDate ascending.
        Return New DataView(Me.XMLData.MyReminder, "Completed = False", "RemindDate", DataViewRowState.CurrentRows)
    End Function
#End Region

#Region "AutoLogout"

    Public Sub SetupAutoLogout()
        Try
            ' The timer is stopped before the interval changes, so a new delay starts a fresh
            ' countdown instead of continuing the old one.
            ActivityTimer.Enabled = False
            ' LogOutDelay is in minutes; for example 15 gives 15 × 60000 = 900000 ms.
            ActivityTimer.Interval = My.Application.GetUserData().LogOutDelay * 60000
            If My.Application.GetUserData().LogoutActive Then
                ActivityTimer.Enabled = True
                ' When logout is inactive, the timer stays disabled and the flag stays False,
                ' which makes ResetAutoLogoutTimer a no-op.
                _autoLogoutActive = True
            Else
                _autoLogoutActive = False
            End If

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Disabling and re-enabling the timer restarts its countdown from the full interval, so each
    ''' reported activity pushes the logout back.
    ''' </summary>
    Private Sub ResetAutoLogoutTimer()
        If _autoLogoutActive Then
            With ActivityTimer
                .Enabled = False
                .Enabled = True
            End With

        End If

    End Sub

#End Region


End Class
