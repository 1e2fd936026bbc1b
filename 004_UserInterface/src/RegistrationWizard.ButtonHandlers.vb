' Handles the buttons of the registration wizard control: the logon picture, the desktop shortcut,
' moving the user store, the backup folder, copying data to a removable drive, the help link
' buttons and the restricted side-bar list. Moving the store uses shared state. A default or
' browse button records OriginalStorePath and _newStorePath and sets _isValidated only when the
' two differ. A later Apply passes them to CommitPendingChanges, which calls CopyFolder and then
' clears the flag. Most handlers catch exceptions and log them through ELNEDORServices.WriteEvent
' instead of letting them reach the form.
#Region "Imports"

Imports DevExpress.XtraEditors
Imports Framework

#End Region



Partial Public Class RegistrationWizard
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "UI / Layouts"


#End Region

#Region "UserStore Path"

    ''' <summary>
    ''' The live data path recorded when a new store path is chosen. CommitPendingChanges uses it as
    ''' the copy source, so it must be set by the "def" or browse branch before Apply.
    ''' </summary>
    Dim OriginalStorePath As String

#End Region

#Region "EventHandlers"

    ''' <summary>
    ''' Only buttons whose Tag is "None" or "File" do anything; an untagged button is ignored.
    ''' </summary>
    Private Sub ImageSelected(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles imgLogonPicture.ButtonClick

        Try

            If e.Button.Tag Is Nothing Then

            Else

                Dim buttonTag As String = CType(e.Button.Tag, String)

                If buttonTag = "None" Then

                    imgLogonPicture.EditValue = Nothing
                    ' Clearing the Tag as well as the image drops the stored encrypted item, so
                    ' nothing stale is kept alongside an empty picture.
                    imgLogonPicture.Tag = Nothing

                ElseIf buttonTag = "File" Then

                    Dim sOpenFile As OpenFileDialog

                    sOpenFile = New OpenFileDialog

                    With sOpenFile

                        .Multiselect = False
                        .Title = "FDV UserStore Management - Open Image File"

                        .ShowReadOnly = False

                        .Filter = "Image Files (*.bmp;*.png;*.gif;*.jpeg;*.jpg)|*.bmp;*.png;*.gif;*.jpeg;*.jpg|All files (*.*)|*.*"

                        If sOpenFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                            Dim fileName As String
                            fileName = .FileName

                            If fileName.Length > 0 Then

                                ' The picked file is only a source. It is handed to
                                ' SaveFileSystemEncryptedImage, and the editor then shows the
                                ' image returned by the stored item, so the Using block can
                                ' dispose the loaded file image.
                                Using picked As Image = Image.FromFile(fileName)
                                    Dim storedImage As SecureData.SecureItem.EncryptedItem = UserInterface.UserStorage.Storage.SaveFileSystemEncryptedImage(picked, "")

                                    imgLogonPicture.Image = storedImage.GetImage

                                    ' The encrypted item is kept in the editor's Tag so that other
                                    ' code can reach the saved image, not just its display.
                                    imgLogonPicture.Tag = storedImage
                                End Using

                            End If
                        End If

                        .Dispose()

                    End With

                End If


            End If

        Catch Ex As Exception

            Framework.ELNEDORServices.WriteEvent(Ex, "")

        Finally

        End Try


    End Sub
    ''' <summary>
    ''' Passing True creates a desktop shortcut built from the application start path and the
    ''' executable's file name. Passing False deletes the shortcut with the same name, so both calls
    ''' must use the same name string. Failures are logged under the "IPLWIhost" source.
    ''' </summary>
    Private Sub SetStartupShortcut(ByVal create As Boolean)

        Try

            Dim path As String = UserStorage.UserUtil.AppStartPath()

            Using s As New IPLWIhost.ScriptHost

                If create = True Then

                    s.CreateShortcut(IPLWIhost.ScriptHost.SpecialFolder.Desktop, "IPLSP Shortcut", path, IO.Path.GetFileName(Application.ExecutablePath), "Desktop shortcut")

                Else

                    s.DeleteShortcut(IPLWIhost.ScriptHost.SpecialFolder.Desktop, "IPLSP Shortcut")

                End If

            End Using

        Catch Ex As Exception

            Framework.ELNEDORServices.WriteEvent(Ex, "IPLWIhost")

        End Try

    End Sub

    ''' <summary>
    ''' Opens the folder currently shown in the live data path editor, and only for a button tagged
    ''' "open". Any exception from opening the folder is discarded.
    ''' </summary>
    Private Sub HandleOpenDataButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        If e.Button.Tag IsNot Nothing AndAlso CType(e.Button.Tag, String) = "open" Then

            Try

                My.Application.OpenDataFolder(beLiveDataFilePath.EditValue.ToString())

            Catch ex As Exception

            End Try

        End If

    End Sub

#Region "Store Path"

    Private Sub HandleFolderButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beLiveDataFilePath.ButtonClick

        Try

            ' A button without a Tag makes ToLower throw; the Catch below logs it. Any tag other
            ' than apply, def or open falls through to the folder browser.
            Select Case CType(e.Button.Tag, String).ToLower

                Case "apply"

                    ' Apply copies only after a default or browse step has marked the new path as
                    ' different from the live data path.
                    If _isValidated = True Then

                        CommitPendingChanges()

                    End If

                Case "def"

                    _isValidated = False
                    OriginalStorePath = My.Application.GetUserData().LiveDataPath
                    ' Example: if the live data path already equals the default folder,
                    ' _isValidated stays False and Apply does nothing.
                    _newStorePath = UserStorage.UserUtil.DefaultUserStoreFolder()

                    beLiveDataFilePath.Text = _newStorePath

                    If _newStorePath <> OriginalStorePath Then

                        _isValidated = True

                    End If

                Case "open"

                    HandleOpenDataButtonPressed(sender, e)

                Case Else

                    ' The same dlgFolderLocation component is reused by the backup handler. That
                    ' handler sets its own description, so each use re-sets all properties.
                    Dim shw As FolderBrowserDialog = dlgFolderLocation
                    shw.Description = "UserStore Management - Set New Store Path"
                    shw.ShowNewFolderButton = True
                    shw.RootFolder = Environment.SpecialFolder.MyComputer

                    ' A cancelled dialog keeps the path already chosen.
                    If shw.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                        _isValidated = False
                        _newStorePath = shw.SelectedPath

                        ' The chosen folder gets a "UserStore" subfolder appended. Picking D:\Data
                        ' gives D:\Data\UserStore as the new store path.
                        _newStorePath = My.Computer.FileSystem.CombinePath(_newStorePath, "UserStore")

                        ' As in the "def" branch, the old path is the live data path.
                        OriginalStorePath = My.Application.GetUserData().LiveDataPath
                        beLiveDataFilePath.Text = _newStorePath

                        ' Picking the live data folder leaves _isValidated False, so Apply
                        ' copies nothing.
                        If _newStorePath <> OriginalStorePath Then

                            _isValidated = True

                        Else

                        End If

                    Else

                    End If

                    ' Only the local reference is cleared; the shared dialog component stays in
                    ' place for reuse.
                    shw = Nothing

            End Select

        Catch ex As Exception

            ELNEDORServices.WriteEvent(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the copy throws, after logging the error. Because _isValidated is reset
    ''' only after a successful copy, a failed Apply leaves the flag set and can be retried.
    ''' </summary>
    Private Function CommitPendingChanges() As Boolean

        Dim Done As Boolean = True

        Try

            If _isValidated = True Then


                'Starts copying

                CopyFolder(OriginalStorePath, _newStorePath, FileIO.UIOption.OnlyErrorDialogs)

                _isValidated = False

            End If

        Catch ex As Exception

            Done = False

            ELNEDORServices.WriteEvent(ex, "")

        End Try

        Return Done

    End Function

    ''' <summary>
    ''' Copies the whole source folder into the target, creating the target first if needed. Every
    ''' failure is rethrown as a new Exception that keeps the original as its inner exception, so
    ''' callers must catch it.
    ''' </summary>
    Private Sub CopyFolder(ByVal source As String, ByVal target As String, ByVal showUI As FileIO.UIOption)

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim vFS As Microsoft.VisualBasic.MyServices.FileSystemProxy = My.Computer.FileSystem

            ' A missing source folder stops the move before anything is created at the target.
            If vFS.DirectoryExists(source) Then
                If vFS.DirectoryExists(target) Then
                Else
                    Try
                        vFS.CreateDirectory(target)
                    Catch Ex As Exception
                        Throw New Exception("Error while moving data" & Ex.Message)
                    End Try

                End If

                ' With ThrowException, cancelling the copy dialog raises an exception, which the
                ' outer Catch wraps like any other failure.
                vFS.CopyDirectory(source, target, showUI, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)

            Else
                Throw New Exception(source & " doesn't exist.  Data Move terminated.")

            End If

            vFS = Nothing

        Catch Ex As Exception

            Throw New Exception("Error while moving data" & Ex.Message, Ex)

        Finally

            ' Runs on success and on failure, so the wait cursor is always restored.
            Me.Cursor = Cursors.Default

        End Try


    End Sub


#End Region


#Region "Backup Folder"

    Private Sub HandleBackupFolderButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beBackupDataFilePath.ButtonClick

        Try

            ' "def" fills in the default backup folder without asking. Any other tag opens the
            ' folder browser and appends "UserStore Backup" to the chosen folder.
            If CType(e.Button.Tag, String) = "def" Then

                beBackupDataFilePath.Text = UserStorage.UserUtil.DefaultUserBackupFolder()

            Else

                Dim backupPath As String

                Dim shw As FolderBrowserDialog = dlgFolderLocation
                shw.Description = "UserStore Management - Set Backup Path"
                shw.ShowNewFolderButton = True
                shw.RootFolder = Environment.SpecialFolder.MyComputer

                If shw.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    backupPath = shw.SelectedPath

                    backupPath = My.Computer.FileSystem.CombinePath(backupPath, "UserStore Backup")

                    beBackupDataFilePath.Text = backupPath

                End If

                shw = Nothing

            End If

        Catch ex As Exception

            ELNEDORServices.WriteEvent(ex, "")

        End Try

    End Sub

#End Region

#Region "Deploy on Removable Storage Device Drives"

    Private Sub HandleRefreshDrivesButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cboPenDrive.ButtonClick

        Try

            If e.Button.Tag Is Nothing Then

            Else

                If CType(e.Button.Tag, String) = "def" Then

                    RefreshDriveList()

                End If


            End If

        Catch ex As Exception

            ELNEDORServices.WriteEvent(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the drive combo from scratch, listing only removable drives and leaving out A:\. If
    ''' none are found, nothing is selected, and MoveDataToSelectedDrive reports that no device was
    ''' chosen.
    ''' </summary>
    Private Sub RefreshDriveList()


        cboPenDrive.Properties.Items.Clear()

        Dim vFS As Microsoft.VisualBasic.MyServices.FileSystemProxy = My.Computer.FileSystem

        For Each item As System.IO.DriveInfo In vFS.Drives

            If item.DriveType = IO.DriveType.Removable Then

                If item.Name <> "A:\" Then

                    cboPenDrive.Properties.Items.Add(item.Name)

                End If

            End If

        Next

        vFS = Nothing

        If cboPenDrive.Properties.Items.Count > 0 Then

            cboPenDrive.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Copies the application start folder to "FDV User Store" on the chosen drive, then copies the
    ''' live data into its "Live Data" subfolder. It also puts the executable at the drive root as
    ''' RestoreData.exe. The button's ImageIndex is cleared first, set to 0 on success and set to 1
    ''' on refusal or failure.
    ''' </summary>
    Private Sub MoveDataToSelectedDrive(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyToUSB.Click

        Try
            btnCopyToUSB.ImageIndex = -1

            If cboPenDrive.SelectedIndex <> -1 Then

                Dim selectedDrive As String = CType(cboPenDrive.EditValue, String)

                ' Find the Current Drive we are running on

                Dim currentDrive As String = My.Computer.FileSystem.GetDriveInfo(UserStorage.UserUtil.AppStartPath()).Name


                ' Drive roots are compared by name. If the application runs from E:\ and E:\ is
                ' selected, the copy is refused, so the store is never copied onto itself.
                If currentDrive <> selectedDrive Then

                    Dim driveStoreFolder As String = My.Computer.FileSystem.CombinePath(selectedDrive, "FDV User Store")


                    ' CopyFolder throws on any problem, so a failure in either copy skips the rest
                    ' and lands in the Catch that sets ImageIndex 1.
                    CopyFolder(UserStorage.UserUtil.AppStartPath(), driveStoreFolder, FileIO.UIOption.OnlyErrorDialogs)

                    Dim driveLiveDataFolder As String = My.Computer.FileSystem.CombinePath(driveStoreFolder, "Live Data")

                    CopyFolder(My.Application.GetUserData().LiveDataPath, driveLiveDataFolder, FileIO.UIOption.OnlyErrorDialogs)

                    Dim vFs As Microsoft.VisualBasic.MyServices.FileSystemProxy = My.Computer.FileSystem

                    Dim SourceFile As String = vFs.CombinePath(UserStorage.UserUtil.AppStartPath(), IO.Path.GetFileName(Application.ExecutablePath))

                    Dim DestinationFile As String = vFs.CombinePath(selectedDrive, "RestoreData.exe")

                    ' An existing RestoreData.exe on the drive is left as it is, not overwritten.
                    If vFs.FileExists(DestinationFile) Then

                    Else

                        vFs.CopyFile(SourceFile, DestinationFile)

                    End If

                    btnCopyToUSB.ImageIndex = 0


                    ELNEDORServices.MessageBox("Removable Device data deployment complete.", "IUserAdministration", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    vFs = Nothing


                Else

                    btnCopyToUSB.ImageIndex = 1

                    ELNEDORServices.MessageBox("You cannot backup data to the UserStore drive you are working on." + vbCrLf + _
                                "Select a non UserStore removable drive.", "IUserAdministration", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If


            Else

                ELNEDORServices.MessageBox("Removable Device data deployment cancelled. No device selected.", "IUserAdministration", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception

            btnCopyToUSB.ImageIndex = 1

            ELNEDORServices.WriteEvent(ex, "")

        End Try

    End Sub
#End Region

#Region "SetSideBarAccess ToolPanel"

    ''' <summary>
    ''' One handler serves every listed help and video button, and each button's Tag is passed to
    ''' the browser link. The cast expects every handled control to be a SimpleButton.
    ''' </summary>
    Private Sub ShowLinkBrowser(ByVal sender As Object, ByVal e As System.EventArgs) Handles butLinkPrivacy.Click, butPurchase.Click, butQuestions.Click, _
        butVideoReminder.Click, butVideoPassword.Click, butVideoSettings.Click, butVideoMyHealth.Click, butVideoMyAssets.Click, butVideoIncomeExpend.Click, _
        butVideoMyFinances.Click, butVideoMyGoals.Click, btnVideoMyLife.Click, butVideoMyInformation.Click, btnVideoBackup.Click

        Dim btn As SimpleButton = CType(sender, SimpleButton)

        _browserLink.ShowBrowser(btn.Tag)

    End Sub

#End Region


    ''' <summary>
    ''' Each side-bar item from the XML data is added to the checked list, checked when the item is
    ''' marked Restricted. The handler is kept in _sideBarRestrictedHandler for later use.
    ''' </summary>
    Private Sub LoadRestrictedItems()

        _sideBarRestrictedHandler = New SideBarRestrictedHandler(_xmlData.SideBarRestricted)

        Dim item As SideBarItem

        For Each item In _sideBarRestrictedHandler

            clbRestrictedAccess.Items.Add(item, item.Restricted)

        Next

    End Sub

#End Region

End Class
