' Shows a services panel whose buttons send the user elsewhere: most load another panel into the
' main form through LoadPanel, two open web links, and one opens a license activation dialog. On
' load, the demo and grace-period flags from My.Application decide which buttons are enabled and
' what their labels say, and a first run jumps straight to System Settings. Each click handler
' except CancelButton_Click catches its exceptions and passes them to ELNEDORServices.WriteEvent.
' Both links share one OpenLink handler that appends the registration key to the URL before it
' opens.
Imports DevExpress.XtraEditors
Imports Framework

Public Class PIMServices
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements UserInterface.PimView.IView
    Public Sub New()
        InitializeComponent()
        ' The control starts hidden, so it does not appear until something sets Visible. Dock Fill
        ' makes it take up the whole client area of its container.
        Me.Visible = False
        Me.Dock = DockStyle.Fill
    End Sub
    Private Sub AccountInfoButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccountInfoButton.Click
        Try
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.ContactInfo_Screen, InfoItemDef.Unknown, "Contact Info", False)
        Catch ex As Exception
            ' The error is logged with an empty extra message and then swallowed, so a failed
            ' navigation never raises out of the click event.
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Private Sub SystemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SystemButton.Click
        Try
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.System_Settings, InfoItemDef.Unknown, "Load System Settings", False)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try
    End Sub

    Private Sub SecurityButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecurityButton.Click
        Try
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.Security_Settings, InfoItemDef.Unknown, "Security Options", False)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try
    End Sub
    Private Sub TellButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TellButton.Click
        Try
            TellFriendsLink.ShowBrowser()
        Catch ex As Exception
            ' This message appears for any exception from ShowBrowser, not only for a missing .htm
            ' association, and it is shown before the error is logged.
            XtraMessageBox.Show("This computer does not have a program associated with the .htm extension.  It is unassociated from Internet Explorer." & vbCrLf & "To associate your computer with Internet Explorer, set Internet Explorer as the default browser.", "Information Not Found", MessageBoxButtons.OK)

            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try
    End Sub
    Private Sub ContactButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactButton.Click
        Try
            ' The contact URL is read from application settings on every click. Link_OpenLink then
            ' appends the registration key to it before the browser opens.
            ContactLink.EditValue = My.Settings.WebURL_ContactUS
            ContactLink.ShowBrowser()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Runs for both links just before they open and rewrites the value that will be opened. The
    ''' registration key is always appended as an extra "&amp;RegistrationKey=" parameter to
    ''' whatever value the link already holds.
    ''' </summary>
    Private Sub Link_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles ContactLink.OpenLink, TellFriendsLink.OpenLink
        Try
            Dim regKey As String
            Try
                If My.Application.IsDemo Then
                    regKey = "N/A, Demo"
                Else
                    ' Outside demo mode, the key comes from the shared security settings row.
                    regKey = UserInterface.PimCommon.SecurityInfo.Instance.SettingsRow.RegistrationKey.ToString
                End If
                ' For example, in demo mode a value of "X?a=1" becomes "X?a=1&RegistrationKey=N/A,
                ' Demo".
                e.EditValue = e.EditValue.ToString & "&RegistrationKey=" & regKey
            Catch ex As Exception
                ' If reading the key fails, this assignment is skipped and the link keeps its
                ' unmodified value.
                ELNEDORServices.WriteEvent(ex, "")
            End Try
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Trial mode disables both the account and upgrade buttons. The grace period then chooses
    ''' between the buy-a-key wording and the activate-now wording for their labels.
    ''' </summary>
    Private Sub PIMServices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Disable account button if we are in Trial Demo Mode.
        If My.Application.IsDemo Then
            AccountInfoButton.Enabled = False
            UpgradeButton.Enabled = False
            If My.Application.InGracePeriod Then
                AccountLabel.Text = "Buy Instant Activation Key - Buy a license key to activate your software."
                UpgradeLabel.Text = "Buy Instant Activation Key - Buy a license key to activate your software."
            Else
                AccountLabel.Text = "Activate Now - Activate this software now."
                UpgradeLabel.Text = "Activate this software now."
            End If
        Else
            AccountInfoButton.Enabled = True
            AccountLabel.Text = "Account Information  - View or purchase your account information."
            UpgradeButton.Enabled = True
            UpgradeLabel.Text = "Upgrade Wizard - Upgrade your Subscription here."

        End If

        ' On a first run, System Settings is loaded immediately after the labels are set, so the
        ' user lands there instead of on this panel.
        If My.Application.GetUserData().FirstTimeRun Then
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.System_Settings, InfoItemDef.Unknown, "Load System Settings", False)
        End If
    End Sub

    ''' <summary>
    ''' PrintPreview, SaveData and ChangeFamilyMember only satisfy IView and have no effect for this
    ''' panel.
    ''' </summary>
    Public Sub PrintPreview() Implements UserInterface.PimView.IView.PrintPreview

    End Sub

    Public Sub SaveData() Implements UserInterface.PimView.IView.SaveData
    End Sub

    Private Sub ActivationButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivationButton.Click

        Try
            Dim dateDisplay As String
            Dim expriring As Boolean
            Dim expired As Boolean
            expired = False
            expriring = False

            Dim row As DataDictionary.SecurityData.SecuritySettingsRow = PimCommon.SecurityInfo.Instance.SettingsRow
            Dim UserType As DordeLix.UserRegistrationType = row.RegistrationTypeID
            ' The registration type selects the text and the two flags passed to the activation
            ' dialog.
            Select Case UserType
                Case DordeLix.UserRegistrationType.Option_AnnualSubscription
                    ' An annual subscription counts as current through its expiry day, because a
                    ' RegisteredToDate equal to Today passes this check.
                    If row.RegisteredToDate >= Today Then
                        dateDisplay = "Your subscription is current. Please renew before it expires to keep access to your data.  Expiration Date: " & _
                            row.RegisteredToDate.ToShortDateString
                        expriring = False
                        expired = False
                    Else
                        dateDisplay = "You are using a expired subscription."
                        expriring = False
                        expired = True
                    End If
                Case DordeLix.UserRegistrationType.Option_FamilySubscription, DordeLix.UserRegistrationType.Option_LifeSubscription
                    ' Family and life subscriptions use a strict comparison, so on the expiry day
                    ' itself they fall to the expired branch. For example, RegisteredToDate =
                    ' Today gives expired = True here, while the annual branch gives current.
                    If row.RegisteredToDate > Today Then
                        dateDisplay = "Your Subscription Expires on " & row.RegisteredToDate.ToShortDateString & ", renew early for $75.00 more when the coupon is included to receive an additional year of services at no additionally cost."
                        expriring = True
                        expired = False
                    Else
                        dateDisplay = "You are using a expired subscription."
                        ' Family and life types always pass expriring = True, whether or not the
                        ' date has passed.
                        expriring = True
                        expired = True
                    End If
                Case Else
                    ' An unknown registration type is caught below and logged, and no dialog is
                    ' shown.
                    Throw New Exception("probelm with license type")
            End Select
            Dim fls As frmLicenseActivation
            fls = New frmLicenseActivation(dateDisplay, expriring, expired)
            ' The heading and default name are refreshed only when the dialog returns OK.
            If fls.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                My.Application.GetMainForm().SetHeading()
                ' The user name is read again from SecurityInfo.Instance rather than from the
                ' local row captured before the dialog.
                MyFamilyData.Instance.SetDefaultName(PimCommon.SecurityInfo.Instance.SettingsRow.UserName)
            End If
            ' The dialog is closed whatever its result was.
            fls.Close()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub
    Private Sub UpgradeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpgradeButton.Click
        Try
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.Upgrade_Wizard, InfoItemDef.Unknown, "Upgrade Wizard", False)
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try
    End Sub
    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements UserInterface.PimView.IView.ChangeFamilyMember

    End Sub
    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Cancel passes True to the main form's ChangeMenuItem and does nothing else.
        My.Application.GetMainForm().ChangeMenuItem(True)
    End Sub

End Class
