Option Explicit On
Option Strict On
Imports Framework

''' <summary>
''' Two-stage screen: the validation panel asks for the current password, and only a match reveals
''' the settings panel for changing the password and sidebar restrictions.
''' </summary>
Public Class SecuritySettings
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

#Region "Members / Properties"
    ''' <summary>
    ''' Shared security settings row, read when authenticating and validating, and edited in place
    ''' by SaveSettings.
    ''' </summary>
    Private _settingsRow As DataDictionary.SecurityData.SecuritySettingsRow
    ''' <summary>
    ''' Stays Nothing unless LoadRestrictedItems runs, so SaveSettings saves restrictions only when
    ''' XML data was supplied and the user authenticated.
    ''' </summary>
    Private _sidebarRestricted As SideBarRestrictedHandler
    Private _xmlData As DataDictionary.XMLData
#End Region
#Region "Contructors"
    Sub New()
        InitializeComponent()
        SetLookAndFeel()
        Visible = False
        Dock = DockStyle.Fill
        ' The row comes from the SecurityInfo singleton, so edits here go to the same row that
        ' SecurityInfo.Instance.Save persists.
        _settingsRow = PimCommon.SecurityInfo.Instance.SettingsRow
    End Sub

    ''' <summary>
    ''' Me.New runs first, so styling, docking and the settings row are in place before the XML data
    ''' is stored.
    ''' </summary>
    Sub New(ByVal dsxml As DataDictionary.XMLData)
        Me.New()
        _xmlData = dsxml
    End Sub
#End Region
#Region "Methods"
    Private Sub SetLookAndFeel()
        lblUsername.StyleController = My.Application.GetStyleController()
        txtPassword.StyleController = My.Application.GetStyleController()
        txtUsername.StyleController = My.Application.GetStyleController()
        lblPassword.StyleController = My.Application.GetStyleController()
        lblVerifyPassword.StyleController = My.Application.GetStyleController()
        txtVerifyPassword.StyleController = My.Application.GetStyleController()
        lblCurrentPassword.StyleController = My.Application.GetStyleController()
        txtCurrentPassword.StyleController = My.Application.GetStyleController()
    End Sub
#End Region
    ''' <summary>
    ''' Each time the control loads it shows the validation panel again, so the settings panel stays
    ''' hidden until btnLoginOK_Click succeeds.
    ''' </summary>
    Private Sub SecuritySettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        pnlValidate.Dock = DockStyle.Fill
        pnlValidate.Visible = True
        pnlSettings.Visible = False
        txtCurrentPassword.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' AndAlso stops before SaveSettings when validation fails, which leaves the control
            ' open with the error shown; the services panel reloads only after both succeed.
            If ValidateData() AndAlso SaveSettings() Then
                My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "Settings", False)
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "Settings", False)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub

    Private Sub btnLoginOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginOK.Click
        Try
            lblInvalid.Visible = False
            If AuthenticateUser() Then
                ' The username is only displayed; SaveSettings never writes it back.
                txtUsername.Text = _settingsRow.UserName
                pnlSettings.Dock = DockStyle.Fill
                pnlSettings.Visible = True
                ' Without XML data the restriction list stays empty and no handler is created.
                If _xmlData IsNot Nothing Then
                    LoadRestrictedItems()
                End If
                pnlValidate.Visible = False
                txtPassword.Focus()
            Else
                lblInvalid.Visible = True
                Exit Sub
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The trimmed entry matches either the stored password or, only when IsRunFromELNEDORCommand
    ''' is true, the default password; any other entry, or an exception, returns the Function's
    ''' default value False.
    ''' </summary>
    Private Function AuthenticateUser() As Boolean
        Try
            If My.Application.IsRunFromELNEDORCommand AndAlso txtCurrentPassword.Text.Trim = _settingsRow.DefaultPassword Then
                Return True
            ElseIf txtCurrentPassword.Text.Trim = _settingsRow.Password Then
                Return True
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' A blank new password leaves the stored one unchanged. The result is False only when an
    ''' exception is logged, and any failure stops the steps that follow it.
    ''' </summary>
    Private Function SaveSettings() As Boolean
        Dim returnval As Boolean = True
        Try
            With _settingsRow
                .BeginEdit()
                If Not String.IsNullOrEmpty(Trim(txtPassword.Text)) Then .Password = Trim(txtPassword.Text)
                .EndEdit()
            End With
            PimCommon.SecurityInfo.Instance.Save()
            If _sidebarRestricted IsNot Nothing Then
                _sidebarRestricted.SaveRestrictions(clbRestrictedAccess.Items)
            End If
            My.Application.GetMainForm().ReloadServicesMenu()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
            returnval = False
        Finally
        End Try
        Return returnval
    End Function

    ''' <summary>
    ''' The verify box is checked only when a non-blank new password differs from the current one:
    ''' new "abc", verify "abd", current "xyz" gives an error, while new "xyz" passes whatever is
    ''' typed in verify.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim returnval As Boolean = True
        Try
            errDetails.ClearErrors()
            If Not String.IsNullOrEmpty(Trim(txtPassword.Text)) Then
                If Not Trim(txtPassword.Text) = _settingsRow.Password Then
                    If Not Trim(txtPassword.Text) = Trim(txtVerifyPassword.Text) Then
                        errDetails.SetError(txtVerifyPassword, "invalid password")
                        returnval = False
                    End If
                End If
            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
            returnval = False
        Finally
        End Try
        Return returnval
    End Function

    ''' <summary>
    ''' Enter runs the same path as the OK button; passing Nothing works because btnLoginOK_Click
    ''' never reads its arguments.
    ''' </summary>
    Private Sub txtCurrentPassword_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCurrentPassword.KeyUp
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnLoginOK_Click(Me, Nothing)
        End If
    End Sub

    Private Sub btnLoginCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoginCancel.Click
        My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "Settings", False)
    End Sub

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview

    End Sub

    ''' <summary>
    ''' SaveData skips ValidateData and ignores SaveSettings' result, so a mismatched verify entry
    ''' is not checked on this path.
    ''' </summary>
    Public Sub SaveData() Implements PimView.IView.SaveData
        SaveSettings()
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember

    End Sub

    ''' <summary>
    ''' Each item is shown checked when its Restricted flag is set, and SaveSettings later hands
    ''' this list's Items back to SaveRestrictions.
    ''' </summary>
    Private Sub LoadRestrictedItems()
        _sidebarRestricted = New SideBarRestrictedHandler(_xmlData.SideBarRestricted)
        Dim item As SideBarItem
        For Each item In _sidebarRestricted
            clbRestrictedAccess.Items.Add(item, item.Restricted)
        Next
    End Sub
End Class
