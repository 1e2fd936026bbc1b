Imports DataDictionary
Imports Framework
Imports SecureData
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports System.IO
Imports System.Text.RegularExpressions
Imports UserInterface.PimView

Public Class LoginScreen
    Inherits XtraUserControl
    Implements IView
    ''' <summary>
    ''' Number of the attempt being made, not failures so far. Starting at 1, the first two failures
    ''' show the invalid label and move it to 2 and then 3. The third failure closes the
    ''' application. A successful PIN reset sets it back to 1.
    ''' </summary>
    Private BadPasswordCount As Integer = 1
    ''' <summary>
    ''' Cached settings row from the shared security singleton. Edits made here reach storage only
    ''' when SaveData saves that singleton.
    ''' </summary>
    Private _SecuritySettingsRow As SecurityData.SecuritySettingsRow
    ''' <summary>
    ''' State the screen was opened in. It decides whether a successful login is reported as a first
    ''' login or a returning one.
    ''' </summary>
    Private _LoginState As LoginState

#Region " Constructor/Initialization "

    Public Sub New(LogonState As LoginState)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must be set before any handler runs, because Load, login validation and the PIN reset
        ' all read this row.
        _SecuritySettingsRow = PimCommon.SecurityInfo.Instance.SettingsRow
        SetStyleController()

        _LoginState = LogonState

        'Add any initialization after the InitializeComponent() call
        Me.Dock = DockStyle.Fill

        ' Until a personal image is loaded, the empty picture box shows this help text, and the
        ' tooltip repeats it.
        picImage.Properties.NullText = My.Resources.ImageHelpText
        picImage.ToolTip = picImage.Properties.NullText
    End Sub

#End Region

#Region "SetStyleController"
    Private Sub SetStyleController()
        lblUsername.StyleController = My.Application.GetStyleController()
        txtPassword.StyleController = My.Application.GetStyleController()
        txtUsername.StyleController = My.Application.GetStyleController()
        lblPassword.StyleController = My.Application.GetStyleController()
        picImage.StyleController = My.Application.GetStyleController()
    End Sub
#End Region

#Region "LoadPersonalImage"
    ''' <summary>
    ''' Runs only when the row names an image file. The decrypted item's File is kept in Tag so a
    ''' later image change can pass it back to storage. A missing file warns the user and is logged.
    ''' Any other error is only logged, which leaves the help text showing.
    ''' </summary>
    Private Sub LoadPersonalImage()

        With _SecuritySettingsRow
            Dim encryptedItem As SecureItem.EncryptedItem
            If Not .IsImageFileNull AndAlso .ImageFile.Length <> 0 Then

                Try
                    encryptedItem = UserStorage.Storage.GetFileSystemDecryptedItem(.ImageFile)
                    picImage.Tag = encryptedItem.File
                    picImage.Image = encryptedItem.GetImage
                Catch ex As FileNotFoundException

                    XtraMessageBox.Show("Image file could not be found - " & _SecuritySettingsRow.ImageFile, "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ELNEDORServices.WriteEvent(ex, "")

                Catch ex As Exception
                    ELNEDORServices.WriteEvent(ex, "")
                Finally
                End Try

            End If

        End With
    End Sub
#End Region

#Region "btnExit_Click"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        My.Application.GetMainForm().Close()
    End Sub
#End Region

#Region "btnLogin_Click"
    ''' <summary>
    ''' A failed login shows the invalid label on attempts 1 and 2. On attempt 3 it warns and closes
    ''' the main form. Exceptions are logged, and the screen stays as it was.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            If ValidatePassword() Then

                My.Application.UserHasLoggedIn = True

                ' Hidden before the main form's state changes, so the main form takes over the
                ' display. Any opening state other than NotLoggedIn or LoggingOut leaves LoggedIn
                ' unchanged.
                Me.Visible = False
                If _LoginState = LoginState.NotLoggedIn Then
                    My.Application.GetMainForm().LoggedIn = LoginState.FirstLogin
                ElseIf _LoginState = LoginState.LoggingOut Then
                    My.Application.GetMainForm().LoggedIn = LoginState.ReturningLogin
                End If
                ' On a first-time run, the video tutorials panel opens straight after login.
                If My.Application.GetUserData().FirstTimeRun Then My.Application.GetMainForm().LoadPanel(PanelDisplayName.Video_Tutorials, InfoItemDef.Unknown, "Main", False)

            Else
                If BadPasswordCount < 3 Then
                    lblInvalid.Visible = True
                    BadPasswordCount += 1
                Else
                    ELNEDORServices.MessageBox("Sorry, the password does not match. Please contact FenvaVo Ltd (ELNEDOR) should you have more than 3 attempts so that we can assist you in recovering your login. " & My.Settings.ApplicationName & " will now close", My.Settings.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    My.Application.GetMainForm().Close()
                End If

            End If
            Exit Sub
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub
#End Region


#Region "ValidatePassword"
    ''' <summary>
    ''' Returns False when neither check matches or when an exception is logged. No Return statement
    ''' is reached in those cases, so the function's default value is used.
    ''' </summary>
    Private Function ValidatePassword() As Boolean
        Try
            Dim passwordText As String = txtPassword.Text
            If passwordText = _SecuritySettingsRow.Password Then Return True

            ' The default password is a second accepted value, but only when the demo flag and the
            ' ELNEDOR command flag are both set.
            If My.Application.IsDemo AndAlso My.Application.IsRunFromELNEDORCommand AndAlso passwordText = _SecuritySettingsRow.DefaultPassword Then Return True

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Function
#End Region


#Region "picImage_DoubleClick"
    ''' <summary>
    ''' Changing the image requires the current password to already be typed correctly, so the
    ''' password box acts as the authorisation.
    ''' </summary>
    Private Sub picImage_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picImage.DoubleClick
        Dim encryptedItem As SecureItem.EncryptedItem

        Try
            If Not ValidatePassword() Then Return

            Using ofd As New OpenFileDialog

                With ofd
                    .Multiselect = False
                    .ShowReadOnly = False
                    .Title = "Change Personal Image (jpg/bmp/gif)"
                    .Filter = "Bitmap (*.bmp),Gif (*.gif),Jpeg (*.jpg)|*.bmp;*.gif;*.jpg"
                    If .ShowDialog(Me) = DialogResult.OK Then

                        Dim encryptionKey As String = ""
                        Dim file As String = ofd.FileName

                        ' The picked image is copied into a new Bitmap inside Using, so the file
                        ' on disk is released once the copy exists. The old image is disposed only
                        ' after the replacement is in place.
                        Dim previous As Image = picImage.Image
                        Using picked As Image = Image.FromFile(file)
                            picImage.Image = New Bitmap(picked)
                        End Using
                        If previous IsNot Nothing Then previous.Dispose()

                        ' Tag holds the File from the last load or save and is passed as the
                        ' second argument. When no image has been loaded yet, an empty string is
                        ' passed instead.
                        If Not picImage.Tag Is Nothing Then encryptionKey = CType(picImage.Tag, String)
                        encryptedItem = UserStorage.Storage.SaveFileSystemEncryptedImage(picImage.Image, encryptionKey)

                        picImage.Tag = encryptedItem.File

                        ' The new file is recorded in the settings row, and SaveData then writes
                        ' it out, so LoadPersonalImage finds it next time.
                        With _SecuritySettingsRow
                            .BeginEdit()
                            .ImageFile = encryptedItem.File
                            .EndEdit()
                        End With

                        SaveData()
                    End If

                    .Dispose()
                End With
            End Using
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub
#End Region

#Region "txtUsername_KeyUp"
    Private Sub txtUsername_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsername.KeyUp
        If e.KeyCode = Keys.Enter Then txtPassword.Focus()
    End Sub
#End Region

#Region "txtPassword_ButtonClick"
    Private Sub txtPassword_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPassword.ButtonClick
        ' The PIN reminder is not offered in demo mode. Load also hides the password box's first
        ' button in that mode.
        If My.Application.IsDemo Then Return
        txtPinButtonEdit.Visible = True
        lblPin.Visible = True
        txtPinButtonEdit.Focus()
    End Sub
#End Region

#Region "txtPassword_KeyUp"
    Private Sub txtPassword_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyUp
        ' Enter in the password box acts like clicking Login, which gives the keyboard path of
        ' typing the username, pressing Enter, typing the password and pressing Enter.
        If e.KeyCode = Keys.Enter Then
            btnLogin.Focus()
            btnLogin.PerformClick()
        End If
    End Sub
#End Region

#Region "Form Load"
    Private Sub LoginScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The PIN entry stays hidden until the password box's button is clicked outside demo mode.
        txtPinButtonEdit.Visible = False
        lblPin.Visible = False
        LoadPersonalImage()

        txtUsername.EditValue = _SecuritySettingsRow.UserName
        txtPassword.Focus()

        lblThankYouRegistering.Visible = False
        lblExpiryNotice.Visible = True

        If My.Application.GetUserData().FirstTimeRun Then
            BarButtonItem_FirstTimeUser.Visibility = BarItemVisibility.Always
        Else
            BarButtonItem_FirstTimeUser.Visibility = BarItemVisibility.Never
        End If

        ' Demo mode shows the purchase and register links and the expiry notice. Full mode shows
        ' the member area link and hides the notice.
        If My.Application.IsDemo Then
            txtPassword.Properties.Buttons(0).Visible = False
            BarButtonItem_MemberArea.Visibility = BarItemVisibility.Never
            BarButtonItem_Purchase.Visibility = BarItemVisibility.Always
            BarButtonItem_Register.Visibility = BarItemVisibility.Always
            MemberLoginGUI(True)
            ' When both first-run flags are set, the thank-you label replaces the expiry notice.
            If My.Application.GetUserData().FirstTimeRun And My.Application._isFirstRun Then
                lblExpiryNotice.Visible = False
                lblThankYouRegistering.Visible = True
            End If
        Else
            BarButtonItem_MemberArea.Visibility = BarItemVisibility.Always
            BarButtonItem_Purchase.Visibility = BarItemVisibility.Never
            BarButtonItem_Register.Visibility = BarItemVisibility.Never
            MemberLoginGUI(False)
        End If


    End Sub
#End Region

#Region "MemberLoginGUI"
    ''' <summary>
    ''' Enabled is True only in demo mode. It fills in the days left until RegisteredToDate and
    ''' colours the notice. When it is False, the notice is just hidden.
    ''' </summary>
    Private Sub MemberLoginGUI(ByVal Enabled As Boolean)
        If Enabled Then
            Dim Days As Integer
            Dim Today As Date
            Dim Expires As Date
            Dim Ts As TimeSpan

            Today = Now
            Expires = _SecuritySettingsRow.RegisteredToDate
            Ts = Expires.Subtract(Today)
            ' TimeSpan.Days truncates toward zero. For example, 10.9 days left gives 10 and 0.5
            ' days overdue gives 0, so both land in the red case.
            Days = Ts.Days

            ' Replaces the placeholder in the label's designer text with the day count.
            lblExpiryNotice.Text = lblExpiryNotice.Text.Replace("(Number of Days)", Days.ToString)

            ' Cases are tried in order, so 10 falls in the first case, and the second case only
            ' covers 11 to 20. Only the red case starts the flashing timer.
            Select Case Days
                Case 0 To 10, Is < 0
                    lblExpiryNotice.ForeColor = Color.Red
                    tmrFlash.Enabled = True
                Case 10 To 20
                    lblExpiryNotice.ForeColor = Color.DarkOrange
                Case Is > 20
                    lblExpiryNotice.ForeColor = Color.Green
            End Select
        End If
        lblExpiryNotice.Visible = Enabled

    End Sub
#End Region

    ''' <summary>
    ''' Required by IView. The body is empty, so calls have no effect.
    ''' </summary>
    Public Sub PrintPreview() Implements IView.PrintPreview

    End Sub

    ''' <summary>
    ''' Persists the whole security settings singleton, which includes the row this screen edits.
    ''' </summary>
    Public Sub SaveData() Implements IView.SaveData
        PimCommon.SecurityInfo.Instance.Save()
    End Sub

#Region "Reminder PIN Number"
    Private Sub txtPinButtonEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPinButtonEdit.ButtonClick

        With _SecuritySettingsRow

            ' Without a stored PIN, nothing happens. The entered PIN is trimmed before comparison,
            ' but the stored PIN is not.
            If .IsUserPinNull Then Exit Sub

            ' A correct PIN resets the stored password to the default and fills it into the
            ' password box. It then saves and resets the attempt counter, so the user can log in
            ' and is back at attempt 1.
            If txtPinButtonEdit.Text.Trim = .UserPin Then
                .BeginEdit()
                .Password = .DefaultPassword
                txtPassword.Text = .DefaultPassword
                .EndEdit()

                SaveData()
                BadPasswordCount = 1
            End If

        End With

    End Sub

#End Region

#Region "Change Member Interface"
    ''' <summary>
    ''' Required by IView. The body is empty, so the selected family member does not affect this
    ''' screen.
    ''' </summary>
    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements IView.ChangeFamilyMember
    End Sub
#End Region

    Private Sub BarManagerLinks_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManagerLinks.ItemClick
        Try
            Dim HyperLink As New DevExpress.XtraEditors.HyperLinkEdit
            Dim Url As String = ""
            ' The item Tag is lower-cased before matching, so tag case does not matter. An
            ' unmatched tag leaves Url empty, and ShowBrowser is still called with it. Any
            ' exception is logged.
            Select Case CStr(e.Item.Tag).ToLower
                Case "first time user"
                    Url = My.Settings.WebURL_FirstTimeUser
                Case "support"
                    Url = My.Settings.WebURL_Support
                Case "myinfosafe"
                    Url = My.Settings.WebUrl_myINFOSAFE
                Case "purchase"
                    Url = My.Settings.WebURL_Purchase
                Case "member area"
                    Url = My.Settings.WebURL_MemberArea
                Case "register"
                    Url = My.Settings.WebURL_Register

            End Select
            HyperLink.EditValue = Url
            HyperLink.ShowBrowser()

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Enabled only when 10 or fewer days remain. Each tick toggles the expiry notice's visibility
    ''' to make it blink.
    ''' </summary>
    Private Sub tmrFlash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFlash.Tick
        lblExpiryNotice.Visible = Not lblExpiryNotice.Visible
    End Sub

End Class
