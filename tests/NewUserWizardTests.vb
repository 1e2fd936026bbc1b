Imports DataDictionary
Imports UserInterface
Imports Xunit

''' <summary>
''' Each test starts the program as a fresh install, so the wizard is the screen shown. Start(True)
''' deletes the machine settings file and the user store folder, drops the cached SecurityInfo
''' instance and runs the startup handler.
''' </summary>
Public Class NewUserWizardTests

    ''' <summary>
    ''' Fills every wizard field and checks the result in four places: the security settings, the
    ''' decrypted PIM store, the registration service and the login screen. The e-mail is a GUID in
    ''' "N" format, so repeated runs don't find an earlier client with the same user name.
    ''' </summary>
    <Fact>
    Public Sub FirstStart_CreatesTheAccount_RegistersItOnline_AndLogsIn()
        Program.Start(True)
        Dim main As frmMain = Program.ShowMainWindow()
        ' Panel uses Single, so the content panel must hold exactly one wizard.
        Dim wizard As NewUserWizard = Program.Panel(Of NewUserWizard)(main)
        Dim email As String = Guid.NewGuid.ToString("N") & "@example.com"
        wizard.txtFirstName.EditValue = "Ann"
        wizard.txtLastName.EditValue = "Smith"
        wizard.txtEmailAddress.Text = email
        wizard.txtEmailConfirm.Text = email
        wizard.cboCountry.EditValue = "New Zealand"
        wizard.txtPassword.EditValue = "Secret#2026"
        wizard.txtPasswordTwo.EditValue = "Secret#2026"
        wizard.chkAgree.Checked = True
        ' WithDialogs closes each modal dialog as it appears and returns their titles. The success
        ' message must be the only one; any error box would change the list.
        Dim messages As List(Of String) = Program.WithDialogs(Sub() wizard.butAccountFinish.PerformClick())
        Assert.Equal({UserInterface.My.Resources.Licensing_RegSuc}, messages)

        ' The account: the security row (saved), the account holder (name and password) in the PIM store, member 1.
        Program.Start()
        ' Start without a fresh install drops the cached SecurityInfo again, so these values are
        ' read back from what the wizard saved, not from memory.
        Assert.Equal("Secret#2026", Program.Security.Password)
        ' First and last names are stored joined by "|".
        Assert.Equal("Ann|Smith", Program.Security.UserName)
        Assert.Equal(email, Program.Security.Email)
        Assert.Equal(Today, Program.Security.RegisteredFromDate)
        Dim store As New XMLData
        ' The PIM store file is encrypted XML. It is decrypted in memory and fed to the typed data
        ' set through its OuterXml.
        Dim doc As Xml.XmlDocument = UserInterface.UserStorage.Storage.GetXMLDocument(UserInterface.UserStorage.Storage.StorageName.PIMData)
        Framework.ELNEDORServices.XMLEncryptDecrypt(doc, Framework.ELNEDORServices.CryptoAction.Decrypt)
        store.ReadXml(New Xml.XmlTextReader(New IO.StringReader(doc.OuterXml)))
        ' Single: exactly one item of definition 1 may exist after the wizard.
        Dim holder As DataRow = store.InformationItem.Select("InformationItemDefinitionID = 1").Single
        ' Attribute rows are sorted by definition ID and each is formatted as "ID value". The
        ' array must therefore be exactly these two pairs, in this order.
        Assert.Equal({"101 Smith", "102 Secret#2026"}, store.ItemAttribute.Select("InformationItemID = " & holder("ID").ToString, "ItemAttributeDefinitionID").Select(Function(r) r("ItemAttributeDefinitionID").ToString & " " & r("AttributeValue").ToString).ToArray)
        Assert.Equal("Ann Smith", store.MyFamilyMember.FindByFamilyMemberID(1).DisplayName)

        ' The registration service holds the new client.
        Dim client As DataTable = WebserviceWrapper.Instance.GetData(New List(Of String) From {"First_Name", "Last_Name", "Country"}, "Username = '" & email & "'").Tables(0)
        ' ItemArray follows the order of the requested column list.
        Assert.Equal({"Ann", "Smith", "New Zealand"}, client.Rows(0).ItemArray)

        ' The login screen refuses a wrong password and takes the new one into the main window.
        Dim login As LoginScreen = Program.Panel(Of LoginScreen)(main)
        login.txtPassword.Text = "pass"
        login.btnLogin.PerformClick()
        ' A wrong password shows the invalid label and stays on the login screen.
        Assert.True(login.lblInvalid.Visible)
        login.txtPassword.Text = "Secret#2026"
        Program.WithDialogs(Sub() login.btnLogin.PerformClick())
        Assert.Equal(LoginState.FirstLogin, main.LoggedIn)
        Assert.True(main.tlstNavigation.Visible)
        ' The node is looked up by the enum's integer value as its key ID.
        Assert.NotNull(main.tlstNavigation.FindNodeByKeyID(CInt(InfoItemDef.My_Information)))

        ' In that first session a member added in Manage family shows at once; the same name again is refused.
        Dim family As New Wizards.frmManageFamily(main.XMLData, "Ann Smith")
        ' The form works on the main window's own XMLData, so the count checked below sees its
        ' adds directly.
        family.Show()
        family.txtName.Text = "Tom Smith"
        family.butAdd.PerformClick()
        ' The second click uses the same name; the list must still hold only two entries.
        family.butAdd.PerformClick()
        Assert.Equal({"Ann Smith", "Tom Smith"}, family.lstMembers.Items.Cast(Of String).ToArray)
        Assert.Equal(2, main.XMLData.MyFamilyMember.Count)
        family.Close()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub Steps_StopOnABlankEmailMismatchedPasswordsOrUnacceptedTerms()
        ' One wizard is stopped at each step in turn: blank e-mail, mismatched passwords,
        ' unchecked terms, then a store that can't be written.
        Program.Start(True)
        Dim main As frmMain = Program.ShowMainWindow()
        Dim wizard As NewUserWizard = Program.Panel(Of NewUserWizard)(main)

        ' A blank e-mail address asks for a confirmation (its text wrapped in the label's width); Escape keeps the step.
        Dim label As DevExpress.XtraEditors.LabelControl = Nothing
        ' The answer handler keeps the popup's label and presses its cancel button. A count of 1
        ' means that popup was the only dialog.
        Assert.Equal(1, Program.WithDialogs(Sub() wizard.butAboutYouNext.PerformClick(),
                                            Sub(f)
                                                label = CType(f, frmPopupEmailConfirm).LabelControl1
                                                f.CancelButton.PerformClick()
                                            End Sub).Count)
        Assert.Equal(360, label.Width)
        ' The height lies between two lines of the label's font and 60, so the text wraps instead
        ' of running on one line.
        Assert.InRange(label.Height, 2 * label.Font.Height, 60)
        Assert.True(wizard.wizardError.HasErrors)
        Assert.NotEqual(268, wizard.grpAboutAccount.Height)

        wizard.txtPassword.EditValue = "Secret#2026"
        Assert.Equal("Strong", wizard.lblPasswordStrength.Text)
        wizard.txtPasswordTwo.EditValue = "Other#2026"
        wizard.chkAgree.Checked = True
        ' Mismatched passwords raise exactly one dialog, and the wizard stays in the content
        ' panel.
        Assert.Equal({UserInterface.My.Resources.Password_Mismatch_Heading}, Program.WithDialogs(Sub() wizard.butAccountFinish.PerformClick()))
        Assert.IsType(Of NewUserWizard)(main.SplitContainerControl1.Panel2.Controls(0))

        wizard.txtPasswordTwo.EditValue = "Secret#2026"
        wizard.chkAgree.Checked = False
        ' Enabled is forced on so the click does reach the wizard, which must then refuse it on
        ' the unchecked box.
        wizard.butAccountFinish.Enabled = True
        wizard.butAccountFinish.PerformClick()
        Assert.True(wizard.wizardError.HasErrors)
        ' The password still holds its pre-wizard value, so nothing was saved.
        Assert.Equal("pass", Program.Security.Password)

        ' A store that can't be written is reported.
        wizard.chkAgree.Checked = True
        ' WithUnwritableStore puts a folder at the store's path and restores the file afterwards.
        ' One of the dialogs must carry the main window's caption as its title.
        Assert.Contains(main.Text, Program.WithUnwritableStore(Sub() wizard.butAccountFinish.PerformClick()))
        main.Dispose()
    End Sub

End Class
