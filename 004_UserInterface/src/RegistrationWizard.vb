' A user control that runs a registration wizard: on load it fills its editors from the user data,
' the skin list and the security settings row, and on finish it registers a user, stores a
' password and writes every setting back. The finish handler checks the registration and password
' pages against one error provider, then calls SaveSettingsFromControls, which rethrows any
' failure so the handler's Catch can report it and cancel the finish. Both paths share
' _securitySettingsRow, taken once from the SecurityInfo singleton in the constructor. Cancelling
' reapplies the stored skin when the combo differs and returns the main form to My_Information.
' The IView print, save and change-family-member members have empty bodies.
Partial Public Class RegistrationWizard
  Inherits DevExpress.XtraEditors.XtraUserControl
  Implements PimView.IView


  ''' <summary>
  ''' Starts False and is set only after RegisterUser succeeds in the finish handler.
  ''' </summary>
  Private _userRegistered As Boolean = False

  ''' <summary>
  ''' Only when True does SaveSettingsFromControls call CommitPendingChanges first.
  ''' </summary>
  Private _isValidated As Boolean = False

  Public Sub New()
    InitializeComponent()
    Me.Dock = System.Windows.Forms.DockStyle.Fill
    ' The finish handler and SaveSettingsFromControls both edit this row;
    ' SecurityInfo.Instance().Save() later persists it.
    _securitySettingsRow = PimCommon.SecurityInfo.Instance().SettingsRow
    _browserLink = New DevExpress.XtraEditors.HyperLinkEdit()
  End Sub

  Public Sub New(ByVal dsXML As DataDictionary.XMLData)
    ' Chaining to the parameterless constructor runs InitializeComponent and captures the security
    ' row before _xmlData is stored.
    Me.New()
    _xmlData = dsXML
  End Sub

  Private Sub OnFormLoad(ByVal e As Object, ByVal o As System.EventArgs) Handles MyBase.Load
    LoadSettingsIntoControls()
  End Sub

  Public Sub PrintPreview() Implements PimView.IView.PrintPreview
  End Sub

  Public Sub SaveData() Implements PimView.IView.SaveData
  End Sub

  Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
  End Sub

  Private Sub OnWizardCancelClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wzRegistration.CancelClick
    Try
      Dim oHost As My.MyApplication = My.Application

      ' The stored skin is reapplied only when it differs from the combo text. e.Cancel is never
      ' set, so the cancel always goes ahead, even if this throws.
      If oHost.GetUserData().SkinName <> cboSkin.Text Then
        oHost.ApplySkin(oHost.GetUserData().SkinName)
      End If

      oHost.GetMainForm().SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both

      oHost.GetMainForm().SelectMenuNodeItem(InfoItemDef.My_Information)

      oHost = Nothing
    Catch ex As Exception
      Framework.ELNEDORServices.WriteEvent(ex, "")
    End Try
  End Sub


  ''' <summary>
  '''  For the USERNAME & PWD from wizard form save the USERNAME & PWD
  ''' 
  ''' 
  ''' </summary>
  ''' <param name="sender">The sender.</param>
  ''' <param name="e">The <see cref="System.ComponentModel.CancelEventArgs"/> instance containing the event data.</param>
  ''' <remarks></remarks>
  Private Sub OnWizardFinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wzRegistration.FinishClick

    Dim lsUserName As String


    Try

      errPassword.ClearErrors()
      ' Registration runs only while _userRegistered is False and at least one of name, surname or
      ' alternate PC username has text. Leaving all three blank skips this block entirely.
      If Not _userRegistered And (txtFirstName.Text.Trim <> String.Empty Or txtSurname.Text.Trim <> String.Empty Or txtAlternatePC.Text.Trim <> String.Empty) Then
        ' Each blank field gets its own error, so all missing fields are marked at once. With name
        ' "Ann" and the other two blank, two errors are set, RegisterUser is not called and the
        ' wizard goes back to the registration page.
        If txtFirstName.Text.Trim = String.Empty Then
          errPassword.SetError(txtFirstName, "Name must be entered.")
        End If
        If txtSurname.Text.Trim = String.Empty Then
          errPassword.SetError(txtSurname, "Surname must be entered.")
        End If
        If txtAlternatePC.Text.Trim = String.Empty Then
          errPassword.SetError(txtAlternatePC, "Alternate PC Username must be entered.")
        End If
        If Not errPassword.HasErrors Then
          Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
          If RegisterUser(txtFirstName.Text.Trim, txtSurname.Text.Trim, txtAlternatePC.Text.Trim, ckMainUser.Checked) Then
            ' The display name is the first name and surname joined by one space, e.g. "Ann" and
            ' "Lee" give "Ann Lee".
            lsUserName = txtFirstName.Text.Trim & " " & txtSurname.Text.Trim
            _securitySettingsRow.BeginEdit()
            _securitySettingsRow.UserName = lsUserName
            _securitySettingsRow.AcceptChanges()

            MyFamilyData.Instance.SetDefaultName(lsUserName)

            My.Application.GetMainForm().SelectedName = lsUserName
            ' Setting _userRegistered here stops this registration block from running again on a later
            ' validation of the page.
            _userRegistered = True
            Framework.ELNEDORServices.MessageBox("User Added Successfully.  Please check EMAIL for MAIN USERNAME & PASSWORD.", "User Added Successfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
          Else
            ' The outer Catch logs and shows this and cancels the finish, so the password and save
            ' steps below are skipped.
            Throw New Exception("Failed to add new user")
          End If
          ''reset cursor 
          Me.Cursor = Me.DefaultCursor
        Else
          wzRegistration.SelectedPage = pageRegistration
        End If
      End If
      ' This runs whether or not the registration block ran, as long as either password box holds
      ' non-blank text.
      If txtPasswordOne.Text.Trim <> String.Empty Or txtPasswordTwo.Text.Trim <> String.Empty Then
        ' The comparison uses the untrimmed text, so "abc " and "abc" do not match. A matching
        ' password is also stored untrimmed.
        If txtPasswordOne.Text = txtPasswordTwo.Text Then

          _securitySettingsRow.BeginEdit()
          _securitySettingsRow.Password = txtPasswordOne.Text
          _securitySettingsRow.AcceptChanges()

        Else
          errPassword.SetError(txtPasswordTwo, "Password & Confirm Password do not match", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
          wzRegistration.SelectedPage = pageRegistration
        End If
      End If

      ' Errors from either the registration or the password checks arrive here. If any exist,
      ' nothing is saved and the finish is cancelled.
      If Not errPassword.HasErrors Then
        SaveSettingsFromControls()
        With My.Application
          .GetMainForm().SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
          .GetMainForm().SelectMenuNodeItem(InfoItemDef.My_Information)
        End With

      Else
        Framework.ELNEDORServices.MessageBox("Please correct ERRORS.", "Problems/Errors Exists", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Cancelling keeps the wizard open on the page selected above so the user can correct the
        ' errors.
        e.Cancel = True
      End If
    Catch ex As Exception
      Framework.ELNEDORServices.WriteEvent(ex, "")
      Me.Cursor = Me.DefaultCursor
      Framework.ELNEDORServices.MessageBox(ex.Message, "Problems/Errors Exists", MessageBoxButtons.OK, MessageBoxIcon.Error)
      e.Cancel = True
    End Try
  End Sub

  Private Sub OnWizardCommandButtonClick(sender As System.Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs)
    Dim pageName As String = CType(sender, DevExpress.XtraWizard.WizardControl).SelectedPage.Name

    ''have we finished
    If pageName = "Finish" Then
    End If

  End Sub

  ''' <summary>
  ''' Returns True for any arguments, so the finish handler always takes its success branch.
  ''' </summary>
  Private Function RegisterUser(ByVal firstName As String, ByVal surname As String, ByVal alternatePCUserName As String, ByVal isMainUser As Boolean) As Boolean
    Return True
  End Function

  Private Sub LoadSettingsIntoControls()
    Try

      ' The combo is filled with every skin in the default SkinManager before EditValue is set
      ' from the stored skin name.
      For Each skin As DevExpress.Skins.SkinContainer In DevExpress.Skins.SkinManager.Default.Skins
        cboSkin.Properties.Items.Add(skin.SkinName)
      Next

      With My.Application.GetUserData()

        cboSkin.EditValue = .SkinName
        EnableAutoLogoffCheckEdit.EditValue = .LogoutActive
        AutoLogoutTimeSpinEdit.EditValue = .LogOutDelay
        chkMenuPosition.EditValue = .MenuOnRHS

        ' The font-size choices are in points. EditValue comes from the stored FontSize and is
        ' read back with CSng on save.
        cboFontSize.Properties.Items.AddRange(New Object() {8.25, 9.0, 9.75, 11.25, 12.0, 14.25, 15.75})
        cboFontSize.EditValue = .FontSize

        beBackupDataFilePath.EditValue = .BackupDataPath
        beLiveDataFilePath.EditValue = .LiveDataPath
        chkAutoBackup.EditValue = .AutoBackupOnExit
        StartupAutomaticallyCheckEdit.Checked = .AutoStart
        ReminderDueTodaycolorEdit.Color = .ReminderDueColour
        ReminderOverdueColorEdit.Color = .ReminderOverDueColour

      End With

      RefreshDriveList()
      LoadRestrictedItems()

      With _securitySettingsRow
        ' An image is loaded only when ImageFile is non-null and non-empty. The decrypted item is
        ' kept in Tag so SaveSettingsFromControls can read its File back.
        If Not .IsImageFileNull() AndAlso .ImageFile.Length <> 0 Then
          Try
            Dim eiUserImage As SecureData.SecureItem.EncryptedItem = UserStorage.Storage.GetFileSystemDecryptedItem(.ImageFile)
            Me.imgLogonPicture.Tag = eiUserImage
            Me.imgLogonPicture.Image = eiUserImage.GetImage

          Catch ex1 As System.IO.FileNotFoundException
            DevExpress.XtraEditors.XtraMessageBox.Show("Could not retrieve image for user '" + _securitySettingsRow.ImageFile, "Error Loading Image", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Framework.ELNEDORServices.WriteEvent(ex1, "")
          Catch ex2 As Exception
            Framework.ELNEDORServices.WriteEvent(ex2, "")
          Finally

          End Try
        End If
      End With

      ' This runs only if every step above succeeded. An earlier exception jumps to the Catch and
      ' leaves FirstTimeRun unchanged.
      My.Application.GetUserData().FirstTimeRun = False
    Catch ex As Exception
      ' Load failures are logged and swallowed, so the control still shows, possibly with some
      ' editors unfilled.
      Framework.ELNEDORServices.WriteEvent(ex, "")
    End Try
  End Sub


  Private Sub SaveSettingsFromControls()
    Try
      If _isValidated Then
        CommitPendingChanges()
      End If
      ' The security row is saved where the data now lives.
      My.Application.GetUserData().LiveDataPath = beLiveDataFilePath.Text

      With _securitySettingsRow
        .BeginEdit()
        ' With no picture, ImageFile is cleared. Otherwise the path comes from the EncryptedItem
        ' that the load step placed in Tag beside the image.
        If imgLogonPicture.Image Is Nothing Then
          .SetImageFileNull()
        Else
          Dim eiImageToSave As SecureData.SecureItem.EncryptedItem = CType(Me.imgLogonPicture.Tag, SecureData.SecureItem.EncryptedItem)
          .ImageFile = eiImageToSave.File
        End If
        .EndEdit()

        ' The security row is saved before the user data. An exception in either step skips
        ' everything after it, is logged and cancels the finish.
        PimCommon.SecurityInfo.Instance().Save()
      End With

      With My.Application.GetUserData()
        ' If the skin combo has no EditValue, ToString throws, which skips everything after it and
        ' cancels the finish.
        .SkinName = cboSkin.EditValue.ToString
        .LogoutActive = EnableAutoLogoffCheckEdit.Checked
        ' CInt rounds the spin value to the nearest whole number, with halves going to the even
        ' number, so 2.5 becomes 2.
        .LogOutDelay = CInt(AutoLogoutTimeSpinEdit.Value)
        .MenuOnRHS = chkMenuPosition.Checked
        .FontSize = CSng(cboFontSize.EditValue)
        .AutoBackupOnExit = chkAutoBackup.Checked
        .BackupDataPath = beBackupDataFilePath.Text
        .LiveDataPath = beLiveDataFilePath.Text
        .AutoStart = StartupAutomaticallyCheckEdit.Checked
        .ReminderDueColour = ReminderDueTodaycolorEdit.Color
        .ReminderOverDueColour = ReminderOverdueColorEdit.Color
        .Save()
      End With


      ' The skin, auto-logout, menu side and services panel are applied only after both stores are
      ' saved.
      My.Application.ApplySkin(cboSkin.EditValue.ToString)

      My.Application.GetMainForm().SetupAutoLogout()

      My.Application.GetMainForm().MenuOnRight = chkMenuPosition.Checked
      My.Application.GetMainForm().LoadPanel(PanelDisplayName.PIM_Services, InfoItemDef.Unknown, "", False)
      ' SetStartupShortcut receives the same flag just saved as AutoStart.
      SetStartupShortcut(StartupAutomaticallyCheckEdit.Checked)

      ' The restrictions are saved before the services menu is reloaded, so the reloaded menu uses
      ' them.
      _sideBarRestrictedHandler.SaveRestrictions(clbRestrictedAccess.Items)
      My.Application.GetMainForm().ReloadServicesMenu()
    Catch ex As Exception
      Framework.ELNEDORServices.WriteEvent(ex, "")
      ' Rethrowing lets the finish handler's Catch show the message and cancel the finish.
      Throw
    End Try
  End Sub

End Class
