' Runs a four-panel first-run wizard (introduction, personalize, about you, account) that collects
' a new user's details and creates the local account. The constructor reads the encrypted PIMData
' store into xmlData. SaveNewAccount later adds an account-holder item to that dataset and writes
' it back encrypted. Each Next button calls ValidateStep for its step and then ShowGroup, which
' collapses all four group panels and expands one. Finishing saves the security settings and local
' user settings, can register the client through the web service wrapper, and then switches the
' main form to the login screen.
Partial Public Class NewUserWizard
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    ''' <summary>
    ''' Shared settings row taken from the SecurityInfo singleton. SaveNewAccount fills in the user
    ''' name, password, image, email and registration date here, then saves through that singleton.
    ''' </summary>
    Private securitySettings As DataDictionary.SecurityData.SecuritySettingsRow
    ''' <summary>
    ''' One hyperlink editor reused by every link handler: each sets a URL on it and calls
    ''' ShowBrowser.
    ''' </summary>
    Private browserLink As DevExpress.XtraEditors.HyperLinkEdit
    Private sideBarHandler As SideBarRestrictedHandler

    ''' <summary>
    ''' Holds the decrypted PIMData dataset. LoadCountryList fills it, and SaveNewAccount adds rows
    ''' to it and serializes it back to storage.
    ''' </summary>
    Private xmlData As DataDictionary.XMLData    'XML database
    Public _hasRegistered As Boolean = False
    ''' <summary>
    ''' Encrypted copy of the chosen login picture, kept in step with picLoginPicture by its
    ''' ImageChanged handler. Its File value becomes the security settings' ImageFile.
    ''' </summary>
    Private loginImage As SecureData.SecureItem.EncryptedItem = Nothing

    Private webserviceData As New DataDictionary.dsWebserviceData()
    ''' <summary>
    ''' Panel heights that ShowGroup assigns. The group click handlers compare Height with
    ''' CollapsedGroupHeight to tell whether a panel is collapsed.
    ''' </summary>
    Const CollapsedGroupHeight As Integer = 27
    Const ExpandedGroupHeight As Integer = 268
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        Me.Dock = DockStyle.Fill

        ' Must run before SaveNewAccount, which edits this row directly.
        securitySettings = PimCommon.SecurityInfo.Instance.SettingsRow

        browserLink = New DevExpress.XtraEditors.HyperLinkEdit
        xmlData = New DataDictionary.XMLData
        butIntroVideo.Tag = My.Settings.VideoURL_Intro

        ' Runs last, after xmlData has been created, because it reads the stored data into that
        ' instance.
        LoadCountryList()

    End Sub
    ''' <summary>
    ''' Decrypts the stored PIMData document, loads it into xmlData, and fills the country
    ''' drop-down. Any failure is only logged, so xmlData can be left without rows. SaveNewAccount
    ''' takes element 0 of its definition lookups and therefore depends on this load having filled
    ''' those tables.
    ''' </summary>
    Private Sub LoadCountryList()
        Try
            Dim decryptedDoc As System.Xml.XmlDocument
            Dim encryptedDoc As System.Xml.XmlDocument
            encryptedDoc = UserStorage.Storage.GetXMLDocument(UserStorage.Storage.StorageName.PIMData)
            decryptedDoc = Framework.ELNEDORServices.XMLEncryptDecrypt(encryptedDoc, Framework.ELNEDORServices.CryptoAction.Decrypt)

            ' The decrypted XML is reparsed from its text, with DTD processing prohibited, before
            ' the dataset reads it.
            Dim xtr As New System.Xml.XmlTextReader(decryptedDoc.OuterXml, System.Xml.XmlNodeType.Document, Nothing)
            xtr.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            xmlData.ReadXml(xtr)

            ' Gives the web service wrapper the Clients table of this control's webservice
            ' dataset. SaveNewAccount builds its registration row from that same table.
            WebserviceWrapper.Instance.Schema = webserviceData.Clients

            cboCountry.Properties.Items.AddRange(DataAccess.DACountries.FillCountryList(xmlData))
            ' Shows 12 countries at a time in the open list.
            cboCountry.Properties.DropDownRows = 12
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try

    End Sub

#Region "IView"
    ''' <summary>
    ''' No-op: the wizard persists data only through SaveNewAccount.
    ''' </summary>
    Private Sub PrintPreview() Implements PimView.IView.PrintPreview
    End Sub
    Private Sub SaveData() Implements PimView.IView.SaveData
    End Sub
#End Region

    ''' <summary>
    ''' Builds the account-holder information item and its attributes in xmlData, then re-encrypts
    ''' the whole dataset and saves it to PIMData. After that it updates the security settings and
    ''' local user settings. If registration is ticked, it also sends a client row to the web
    ''' service. A storage write failure is logged and shown but does not stop the later steps.
    ''' </summary>
    Private Sub SaveNewAccount()
        Dim documentPimData As System.Xml.XmlDocument = New System.Xml.XmlDocument
        Dim accountID As String

        '===== Add Account Holder ===========================
        Dim iteminfoAttributeUserName As DataRow() = xmlData.ItemAttributeDefinition.Select("SourceColumnName = " & Chr(39) & My.Resources.User_Name & Chr(39))
        ' Finds the password attribute definition that belongs to the same information item as the
        ' user-name definition. Both this lookup and the next depend on the user-name lookup
        ' finding at least one row.
        Dim iteminfoAttributeUserPassword As DataRow() = xmlData.ItemAttributeDefinition.Select("SourceColumnName = " & Chr(39) & My.Resources.password & Chr(39) & " AND " & My.Resources.InformationItem & " = " & Chr(39) & CStr(iteminfoAttributeUserName(0)(My.Resources.InformationItem)) & Chr(39))
        Dim iteminfoDefinitionAccountHolder As DataRow() = xmlData.InformationItemDefinition.Select("Name = " & Chr(39) & CStr(iteminfoAttributeUserName(0)(My.Resources.InformationItem)) & Chr(39))

        '--- Set default names if no values are set
        If txtFirstName.Text = String.Empty And txtLastName.Text = String.Empty Then
            If chkRegisterProduct.Checked Then
                txtFirstName.Text = "first_name"
                txtLastName.Text = "last_name"
            Else
                txtFirstName.Text = "Name"
            End If
        End If


        '--- Add Iteminfo
        Dim iteminfoAccountHolder As DataDictionary.XMLData.InformationItemRow
        iteminfoAccountHolder = xmlData.InformationItem.NewInformationItemRow
        ' The new item belongs to the default family member.
        iteminfoAccountHolder.FamilyMemberID = MyFamilyData.DefaultMemberID
        iteminfoAccountHolder.InformationItemDefinitionID = CInt(iteminfoDefinitionAccountHolder(0)(My.Resources.InformationItemID))
        xmlData.InformationItem.AddInformationItemRow(iteminfoAccountHolder)

        ' Add Attributes
        If txtLastName.EditValue IsNot Nothing Then
            Dim iteminfoAttributeAccountName As DataDictionary.XMLData.ItemAttributeRow
            iteminfoAttributeAccountName = xmlData.ItemAttribute.NewItemAttributeRow
            iteminfoAttributeAccountName.InformationItemRow = iteminfoAccountHolder
            iteminfoAttributeAccountName.ItemAttributeDefinitionRow = CType(iteminfoAttributeUserName(0), DataDictionary.XMLData.ItemAttributeDefinitionRow)
            iteminfoAttributeAccountName.AttributeValue = txtLastName.EditValue.ToString
            xmlData.ItemAttribute.AddItemAttributeRow(iteminfoAttributeAccountName)
        End If

        If txtPassword.EditValue IsNot Nothing Then
            Dim iteminfoAttributeAccountPassword As DataDictionary.XMLData.ItemAttributeRow
            iteminfoAttributeAccountPassword = xmlData.ItemAttribute.NewItemAttributeRow
            iteminfoAttributeAccountPassword.InformationItemRow = iteminfoAccountHolder
            iteminfoAttributeAccountPassword.ItemAttributeDefinitionRow = CType(iteminfoAttributeUserPassword(0), DataDictionary.XMLData.ItemAttributeDefinitionRow)
            iteminfoAttributeAccountPassword.AttributeValue = txtPassword.EditValue.ToString
            xmlData.ItemAttribute.AddItemAttributeRow(iteminfoAttributeAccountPassword)
        End If
        '===========================================================================================

        accountID = txtFirstName.Text & "|" & txtLastName.Text
        MyFamilyData.Instance.SetData(xmlData)
        MyFamilyData.Instance.SetDefaultName(accountID)

        'Save the new data to Storage
        xmlData.InformationItem.AcceptChanges()
        xmlData.ItemAttribute.AcceptChanges()

        documentPimData.LoadXml(xmlData.GetXml)
        Dim encryptedDoc As System.Xml.XmlDocument
        ' Uses the same ELNEDORServices crypto call that LoadCountryList uses to decrypt, so the
        ' stored file round-trips.
        encryptedDoc = Framework.ELNEDORServices.XMLEncryptDecrypt(documentPimData, Framework.ELNEDORServices.CryptoAction.Encrypt)
        Try
            UserStorage.Storage.SaveXMLDocument(UserStorage.Storage.StorageName.PIMData, encryptedDoc)
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(My.Resources.FileWriteError & ex.Message, EventLogEntryType.Error)
            Framework.ELNEDORServices.MessageBox(My.Resources.FileWriteError & ex.Message, My.Application.GetMainForm().Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Dim UserLocalSettings As UserStorage.UserData
        ' These settings are written even if the PIMData save above failed.
        With securitySettings
            .Password = txtPassword.EditValue.ToString
            .UserName = accountID
            If loginImage IsNot Nothing Then
                .ImageFile = loginImage.File
            End If

            If chkRegisterProduct.Checked Then
                ' Registering users get their PIN set to the None resource value.
                .UserPin = My.Resources.None
            End If


            If Not String.IsNullOrEmpty(txtEmailAddress.Text) Then
                .Email = txtEmailAddress.Text.Trim
            End If
            .RegisteredFromDate = Today

            .AcceptChanges()
        End With
        ' Persists the settings row edited above through the SecurityInfo singleton.
        PimCommon.SecurityInfo.Instance.Save()

        ' Local user settings: AutoStart follows its checkbox, logout is turned on, and the logout
        ' delay is set to 5.
        UserLocalSettings = My.Application.GetUserData()
        UserLocalSettings.AutoStart = chkAutoStart.Checked
        UserLocalSettings.LogoutActive = True
        UserLocalSettings.LogOutDelay = 5
        UserLocalSettings.Save()
        UserLocalSettings = Nothing

        My.Application.GetMainForm().SetHeading()

        If chkRegisterProduct.Checked Then
            Try
                ' Row created from the Clients table and filled field by field, then passed to
                ' InsertData.
                Dim newClient As DataDictionary.dsWebserviceData.ClientsRow = webserviceData.Clients.NewClientsRow
                newClient.Username = txtEmailAddress.Text
                newClient.Password = String.Empty

                If txtEmailAddress.Text.Trim <> String.Empty Then
                    newClient.Email = txtEmailAddress.Text
                Else
                    newClient.Email = String.Empty
                End If

                ' If either name box has text, both values are copied as they stand, even if one
                ' of them is empty.
                If txtFirstName.Text <> "" Or txtLastName.Text <> "" Then
                    newClient.First_Name = txtFirstName.Text
                    newClient.Last_Name = txtLastName.Text
                Else
                    newClient.First_Name = "first_name"
                    newClient.Last_Name = "last_name"
                End If

                newClient.Country = cboCountry.Text
                newClient.Postal_Address = String.Empty
                newClient.Creation_Date = Date.Now()
                newClient.Last_Login = Date.Now()
                newClient.Last_Reviewed = Date.Now()
                newClient.Last_Updated = Date.Now()
                newClient.Affiliate_ID = My.Settings.AffiliateCode

                ' A return value of 0 counts as failure. The exception sends control to the catch
                ' block, which logs it, flags a registration server problem and shows the failure
                ' message. The local account stays saved.
                If WebserviceWrapper.Instance.InsertData(newClient) = 0 Then
                    Throw New Exception(My.Resources.RegFail_Account)
                End If

                Framework.ELNEDORServices.MessageBox(My.Resources.RegSuc_Account, My.Resources.Licensing_RegSuc, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' butAccountFinish is enabled again after a successful registration.
                Me.butAccountFinish.Enabled = True

            Catch ex As Exception
                Framework.ELNEDORServices.WriteEvent(ex, My.Resources.RegFail_Account)
                My.Application.SetRegistrationServerProblem(True)
                Framework.ELNEDORServices.MessageBox(My.Resources.RegFail_Account, My.Resources.Licensing_RegFail, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

#Region "PimView Interface"
    Private Sub ChangeFamilyMember(ByVal FamilyMember As System.Int32) Implements PimView.IView.ChangeFamilyMember
        'Not used in this view
    End Sub
#End Region

    ''' <summary>
    ''' Clears earlier errors, then checks the fields for the given step. Only AboutYou and Account
    ''' (or All) have checks; any other step passes. Failures are recorded on wizardError, and the
    ''' final HasErrors test decides the result.
    ''' </summary>
    Private Function ValidateStep(ByVal wizardStep As WizardStep) As Boolean
        wizardError.ClearErrors()
        If wizardStep = WizardStep.AboutYou Then
            ' An empty email opens a confirmation popup. If the user answers OK, the step passes
            ' at once and skips the HasErrors check.
            If String.IsNullOrEmpty(txtEmailAddress.Text) Then
                Dim frmPopupEmailConfirm As New frmPopupEmailConfirm
                frmPopupEmailConfirm.ShowDialog()
                Dim emailAnswer As DialogResult = frmPopupEmailConfirm.Answer
                If emailAnswer = DialogResult.OK Then
                    Return True
                Else
                    txtEmailAddress.Focus()
                    wizardError.SetError(txtEmailAddress, "Please provide email address")
                    Return False
                End If
            Else
                ' A mismatch adds no return of its own; it fails the step through HasErrors below.
                If Not txtEmailAddress.Text = txtEmailConfirm.Text Then
                    wizardError.SetError(txtEmailAddress, "Email address does not match")
                    wizardError.SetError(txtEmailConfirm, "Email address does not match")
                End If
            End If
        End If

        If wizardStep = WizardStep.Account Or wizardStep = WizardStep.All Then

            ' A missing or blank password is flagged. A mismatch with the confirmation box is
            ' flagged too, and also raises a message box.
            If txtPassword.EditValue Is Nothing OrElse txtPassword.EditValue.ToString.Trim = String.Empty Then
                wizardError.SetError(txtPassword, My.Resources.password_usermessage)
            End If
            Dim enteredPassword As String = String.Empty
            Dim repeatedPassword As String = String.Empty

            ' Null edit values count as empty strings, so two empty boxes compare equal.
            If txtPassword.EditValue IsNot Nothing Then
                enteredPassword = txtPassword.EditValue.ToString
            End If
            If txtPasswordTwo.EditValue IsNot Nothing Then
                repeatedPassword = txtPasswordTwo.EditValue.ToString
            End If
            If enteredPassword <> repeatedPassword Then
                wizardError.SetError(txtPassword, My.Resources.password_confirm_usermessage)
                wizardError.SetError(txtPasswordTwo, My.Resources.password_confirm_usermessage)
                Framework.ELNEDORServices.MessageBox(My.Resources.Password_Mismatch_Message, My.Resources.Password_Mismatch_Heading, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The terms-and-conditions box must be ticked, or the step fails.
            If Not chkAgree.Checked Then
                wizardError.SetError(chkAgree, My.Resources.Need_To_Accept_TandC)
            End If
        End If


        ' Should be always False/No Errors present
        If wizardError.HasErrors Then
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' Next buttons move forward only when ValidateStep passes. Back buttons below move without
    ''' validating.
    ''' </summary>
    Private Sub butAboutYouNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAboutYouNext.Click
        If ValidateStep(WizardStep.AboutYou) Then
            ShowGroup(grpAboutAccount)
        End If
    End Sub
    Private Sub butIntroNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butIntroNext.Click
        If ValidateStep(WizardStep.Introduction) Then
            ShowGroup(grpPersonalize)
        End If
    End Sub
    Private Sub butPersonalizeNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPersonalizeNext.Click
        If ValidateStep(WizardStep.Personalize) Then ShowGroup(grpAboutYou)
    End Sub
    Private Sub butPersonalizeBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPersonalizeBack.Click
        ShowGroup(grpIntroduction)
    End Sub
    Private Sub butAccountBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAccountBack.Click
        ShowGroup(grpAboutYou)
    End Sub
    Private Sub butAboutYouBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAboutYouBack.Click
        ShowGroup(grpPersonalize)
    End Sub
    ''' <summary>
    ''' Clicking a panel header expands it only when that panel is collapsed, so clicks inside an
    ''' open panel do nothing.
    ''' </summary>
    Private Sub grpAboutYou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpAboutYou.Click
        If grpAboutYou.Height = CollapsedGroupHeight Then
            ShowGroup(grpAboutYou)
        End If
    End Sub
    Private Sub grpIntroduction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpIntroduction.Click
        If grpIntroduction.Height = CollapsedGroupHeight Then
            ShowGroup(grpIntroduction)
        End If
    End Sub
    Private Sub grpAboutAccount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpAboutAccount.Click
        If grpAboutAccount.Height = CollapsedGroupHeight Then
            ShowGroup(grpAboutAccount)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other panel handlers, this one always calls ShowGroup, whether or not the panel
    ''' is collapsed.
    ''' </summary>
    Private Sub grpPersonalize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpPersonalize.Click
        ShowGroup(grpPersonalize)
    End Sub

    Private Sub LinksBarManager_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LinksBarManager.ItemClick
        Try
            Dim url As String = ""
            ' Tags are compared in lower case. An unknown tag leaves the URL empty but still opens
            ' the browser. A missing tag makes ToLower throw, and the catch block logs the error.
            Dim linkTag As String = CType(e.Item.Tag, String).ToLower

            If linkTag = "intro_firsttimeuser" Then
                url = My.Settings.WebURL_FirstTimeUser
            ElseIf linkTag = "intro_support" Then
                url = My.Settings.WebURL_Support
            ElseIf linkTag = "intro_myinfosafewebsite" Then
                url = My.Settings.WebUrl_myINFOSAFE
            ElseIf linkTag = "intro_purchase" Then
                url = My.Settings.WebURL_Purchase
            ElseIf linkTag = "store_visit" Then
                url = My.Settings.WebURL_MemberArea
            ElseIf linkTag = "intro_register" Then
                url = My.Settings.WebURL_Register
            End If
            browserLink.EditValue = url

            browserLink.ShowBrowser()

        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    Private Sub txtPassword_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.EditValueChanged
        Dim strength As New System.Text.StringBuilder()

        ' Turns the strength rating into label text. Acceptable shows as "Good". Any rating not
        ' listed leaves the label empty.
        Select Case Framework.ELNEDORServices.checkPasswordStrength(txtPassword.Text)
            Case Framework.ELNEDORServices.PasswordStrength.VeryWeak
                strength.Append("Very weak")
            Case Framework.ELNEDORServices.PasswordStrength.Weak
                strength.Append("Weak")
            Case Framework.ELNEDORServices.PasswordStrength.Acceptable
                strength.Append("Good")
            Case Framework.ELNEDORServices.PasswordStrength.Medium
                strength.Append("Medium")
            Case Framework.ELNEDORServices.PasswordStrength.Strong
                strength.Append("Strong")
            Case Framework.ELNEDORServices.PasswordStrength.StrongAndSecure
                strength.Append("Very strong")
        End Select
        lblPasswordStrength.Text = strength.ToString()
    End Sub
    Private Sub lblLinkTandC_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblLinkTandC.LinkClicked
        browserLink.EditValue = My.Settings.WebURL_TermsConditions
        Me.browserLink.ShowBrowser()
    End Sub
    ''' <summary>
    ''' Validates the account step, saves the account, then loads the login screen. The login screen
    ''' loads even if the save had failures it handled itself.
    ''' </summary>
    Private Sub butAccountFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAccountFinish.Click
        If ValidateStep(WizardStep.Account) Then
            SaveNewAccount()
            My.Application.GetMainForm().LoadPanel(PanelDisplayName.Login_Screen, InfoItemDef.Unknown, "Previous_Screen", False)
        End If
    End Sub
    Private Sub lblLinkRegister_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblLinkRegister.LinkClicked
        browserLink.EditValue = My.Settings.WebURL_RegistrationReason
        browserLink.ShowBrowser()
    End Sub
    ''' <summary>
    ''' Finish is enabled only while the terms box is ticked.
    ''' </summary>
    Private Sub chkAgree_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAgree.CheckedChanged
        If chkAgree.Checked Then
            butAccountFinish.Enabled = True
        Else
            butAccountFinish.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Collapses all four panels, then expands the requested one, so exactly one panel is open
    ''' afterwards. Passing Nothing leaves the layout unchanged.
    ''' </summary>
    Private Sub ShowGroup(ByVal group As DevExpress.XtraEditors.GroupControl)
        If Not group Is Nothing Then
            grpAboutAccount.Height = CollapsedGroupHeight
            grpAboutYou.Height = CollapsedGroupHeight
            grpIntroduction.Height = CollapsedGroupHeight
            grpPersonalize.Height = CollapsedGroupHeight
            group.Height = ExpandedGroupHeight
        End If
    End Sub
    ''' <summary>
    ''' Keeps loginImage in step with the picture box. A new image is encrypted to storage, and the
    ''' previous file name is passed along with it. A cleared image deletes the stored file and
    ''' drops the reference. Errors are only logged.
    ''' </summary>
    Private Sub picLoginPicture_ImageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLoginPicture.ImageChanged
        Try
            Dim previousFile As String = ""
            If loginImage IsNot Nothing Then
                previousFile = loginImage.File
            End If

            If picLoginPicture.Image IsNot Nothing Then ' New Image has been introduced
                loginImage = UserStorage.Storage.SaveFileSystemEncryptedImage(picLoginPicture.Image, previousFile)
            Else ' Image should be deleted
                If loginImage IsNot Nothing Then
                    loginImage.DeleteFile()
                    loginImage = Nothing
                End If
            End If

        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the intro video URL from settings on the shared hyperlink editor and opens the browser.
    ''' </summary>
    Private Sub butIntroVideo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butIntroVideo.Click
        browserLink.Text = My.Settings.VideoURL_Intro
        browserLink.ShowBrowser()
    End Sub
    ''' <summary>
    ''' The video thumbnail does the same thing as the video button.
    ''' </summary>
    Private Sub picIntroVideo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picIntroVideo.Click
        butIntroVideo_Click(Me, New EventArgs)
    End Sub

End Class
