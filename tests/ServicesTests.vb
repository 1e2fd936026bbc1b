Imports DataDictionary
Imports UserInterface
Imports UserInterface.PimCommon
Imports Xunit

''' <summary>The services page and the screens it opens, on the running main window.</summary>
Public Class ServicesTests

    ''' <summary>Starts the program, shows its main window and logs in, as the login screen does.</summary>
    Private Shared Function LogIn() As frmMain
        Program.Start()
        Program.Application.GetUserData().FirstTimeRun = False
        Dim main As frmMain = Program.ShowMainWindow()
        main.LoggedIn = LoginState.FirstLogin
        Return main
    End Function

    ''' <summary>The control of type T the window shows, or Nothing.</summary>
    Private Shared Function Shown(Of T As System.Windows.Forms.Control)(ByVal parent As System.Windows.Forms.Control) As T
        For Each c As System.Windows.Forms.Control In parent.Controls
            Dim found As T = If(TryCast(c, T), Shown(Of T)(c))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Runs an action with the modal dialog of type T once it shows; then closes it.</summary>
    Private Shared Sub OnDialog(Of T As System.Windows.Forms.Form)(ByVal action As Action(Of T), ByVal run As Action)
        Program.WithDialogs(run, Sub(f)
                                     If TypeOf f Is T Then action(CType(f, T))
                                     f.Close()
                                 End Sub)
    End Sub

    <Fact>
    Public Sub SecurityOptions_ChangeThePassword_AndRestrictAnItem()
        Program.Start(True)
        Dim main As frmMain = LogIn()
        main.LoadPanel(PanelDisplayName.PIM_Services)
        Shown(Of PIMServices)(main).SecurityButton.PerformClick()
        Dim page As SecuritySettings = Shown(Of SecuritySettings)(main)

        ' The current password is asked for first.
        page.txtCurrentPassword.Text = "wrong"
        page.btnLoginOK.PerformClick()
        Assert.True(page.lblInvalid.Visible)
        Assert.False(page.pnlSettings.Visible)
        Dim oldPassword As String = Security.Password
        page.txtCurrentPassword.Text = oldPassword
        page.btnLoginOK.PerformClick()
        Assert.True(page.pnlSettings.Visible)

        ' A new password must be typed twice alike.
        page.txtPassword.Text = "n3w-Secret"
        page.txtVerifyPassword.Text = "other"
        page.btnSave.PerformClick()
        Assert.Equal(oldPassword, Security.Password)
        page.txtVerifyPassword.Text = "n3w-Secret"
        For i As Integer = 0 To page.clbRestrictedAccess.Items.Count - 1
            If CType(page.clbRestrictedAccess.Items(i).Value, SideBarItem).Panel = InfoItemDef.My_Addresses Then page.clbRestrictedAccess.SetItemChecked(i, True)
        Next
        page.btnSave.PerformClick()
        Assert.NotNull(Shown(Of PIMServices)(main))
        main.Close()

        ' Both are kept for the next run: the item asks for the (new) password before it opens.
        main = LogIn()
        Assert.Equal("n3w-Secret", Security.Password)
        Dim typed As String = oldPassword
        OnDialog(Of frmConfirmPassword)(Sub(f) f.txtPassword.Text = typed, Sub() main.SelectMenuNodeItem(InfoItemDef.My_Addresses))
        Assert.Null(Shown(Of GridViewScreen)(main))
        typed = "n3w-Secret"
        OnDialog(Of frmConfirmPassword)(Sub(f) f.txtPassword.Text = typed, Sub() main.SelectMenuNodeItem(InfoItemDef.My_Addresses))
        Assert.NotNull(Shown(Of GridViewScreen)(main))

        ' The page made without the store (no restricted list) saves the password and returns too.
        page = New SecuritySettings
        main.SplitContainerControl1.Panel2.Controls.Clear()
        main.SplitContainerControl1.Panel2.Controls.Add(page)
        page.Visible = True
        page.txtCurrentPassword.Text = "n3w-Secret"
        page.btnLoginOK.PerformClick()
        page.txtPassword.Text = "n3w-Secret2"
        page.txtVerifyPassword.Text = "n3w-Secret2"
        page.btnSave.PerformClick()
        Assert.Equal("n3w-Secret2", Security.Password)
        Assert.NotNull(Shown(Of PIMServices)(main))
        main.Close()
        Program.Start(True)
    End Sub

    <Fact>
    Public Sub Activation_ShowsTheSubscriptionDate_AndActivatesNothing()
        Dim main As frmMain = LogIn()
        Security.RegistrationTypeID = DordeLix.UserRegistrationType.Option_AnnualSubscription
        Security.RegisteredToDate = Today.AddDays(100)
        main.LoadPanel(PanelDisplayName.PIM_Services)
        Dim dialog As frmLicenseActivation = Nothing
        OnDialog(Of frmLicenseActivation)(Sub(f) dialog = f, Sub() Shown(Of PIMServices)(main).ActivationButton.PerformClick())
        Assert.Contains(Today.AddDays(100).ToShortDateString, dialog.lblMessage.Text)
        Assert.DoesNotContain("expired", dialog.lblMessage.Text)
        ' There is no licence server: the dialog only closes, with Cancel.
        Assert.Equal(System.Windows.Forms.DialogResult.Cancel, dialog.DialogResult)
        main.Close()
    End Sub

    <Fact>
    Public Sub ContactUs_OpensTheAddressWithTheRegistrationKey()
        Dim main As frmMain = LogIn()
        main.LoadPanel(PanelDisplayName.PIM_Services)
        Dim page As PIMServices = Shown(Of PIMServices)(main)
        Dim opened As String = Nothing
        AddHandler page.ContactLink.OpenLink, Sub(s, e)
                                                  opened = CStr(e.EditValue)
                                                  e.Handled = True
                                              End Sub
        page.ContactButton.PerformClick()
        Assert.Equal(UserInterface.My.MySettings.Default.WebURL_ContactUS & "&RegistrationKey=N/A, Demo", opened)
        main.Close()
    End Sub

    <Fact>
    Public Sub AccountInformation_ShowsAndUpdatesTheRegisteredClient()
        Dim main As frmMain = LogIn()
        ' Registered as the new-user wizard does: the e-mail address is the client's user name.
        Dim email As String = Guid.NewGuid.ToString("N") & "@example.com"
        Security.Email = email
        Dim clients As New dsWebserviceData
        WebserviceWrapper.Instance.Schema = clients.Clients
        Dim client As dsWebserviceData.ClientsRow = clients.Clients.NewClientsRow
        client.Username = email
        client.First_Name = "Ann"
        client.Last_Name = "Smith"
        WebserviceWrapper.Instance.InsertData(client)

        ' Off in trial mode.
        main.LoadPanel(PanelDisplayName.PIM_Services)
        Assert.False(Shown(Of PIMServices)(main).AccountInfoButton.Enabled)
        Program.Application.IsDemo = False
        main.LoadPanel(PanelDisplayName.PIM_Services)
        Shown(Of PIMServices)(main).AccountInfoButton.PerformClick()
        Dim page As UpdateContactInfo = Shown(Of UpdateContactInfo)(main)
        Assert.Equal("Ann", page.txtFirstName.Text)
        page.txtLastName.Text = "Jones"
        ' Text that would parse as a date is sent as it is.
        page.txtPostalAddress.Text = "3/10"
        page.butSave.PerformClick()

        Dim stored As DataRow = WebserviceWrapper.Instance.GetData("Username = '" & email & "'").Tables(0).Rows(0)
        Assert.Equal("Jones", stored("Last_Name"))
        Assert.Equal("Ann", stored("First_Name"))
        Assert.Equal("3/10", stored("Postal_Address"))
        Assert.NotNull(Shown(Of PIMServices)(main))
        main.Close()
    End Sub

End Class
