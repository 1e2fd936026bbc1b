Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports UserInterface
Imports UserInterface.UserStorage
Imports Xunit

''' <summary>System Settings (RegistrationWizard) on a logged-in main window.</summary>
Public Class SystemSettingsTests
    Implements IDisposable

    Private ReadOnly _main As frmMain
    ''' <summary>
    ''' The wizard is a control, so it is placed on this plain form and shown, letting its buttons
    ''' and folder dialogs behave as they do on screen.
    ''' </summary>
    Private ReadOnly _host As New Form
    Private ReadOnly _wizard As RegistrationWizard

    ' Opens the screen as the services page does, on an installation whose first run is over; its
    ' page shows in a window of its own.
    Public Sub New()
        Program.Start(True)
        ' This is set before the main window and wizard are built, so both start on an
        ' installation past its first run. The first test checks that this still holds.
        Program.Application.GetUserData().FirstTimeRun = False
        _main = New frmMain
        Program.Application.SetMainForm(_main)
        _main.LoggedIn = LoginState.FirstLogin
        ' The wizard gets the main window's own XMLData. Changes it makes, such as restricted
        ' items, land in the tables the main window reads.
        _wizard = New RegistrationWizard(_main.XMLData)
        _host.Controls.Add(_wizard)
        _host.Show()
        ' Any message box the wizard raises, such as on a refused Finish, is closed from the idle
        ' loop. A modal box still raises Application.Idle, so the test never waits on one.
        AddHandler System.Windows.Forms.Application.Idle, AddressOf CloseMessageBoxes
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The handler is a shared method added once per test instance, so it is removed here once
        ' to keep the additions and removals even.
        RemoveHandler System.Windows.Forms.Application.Idle, AddressOf CloseMessageBoxes
        _host.Dispose()
        _main.Dispose()
    End Sub

    Private Shared Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            ' Boxes are matched by type name, and only the first match is closed per idle event.
            ' Any further box is closed on a later idle event.
            If f.GetType.Name.Contains("MessageBox") Then f.Close() : Exit For
        Next
    End Sub

    ''' <summary>Clicks the editor's button with this tag.</summary>
    Private Shared Sub Press(ByVal edit As ButtonEdit, ByVal tag As String)
        ' First throws if no button has this tag. tag.Equals is False for a Tag of Nothing or one
        ' that is not an equal string.
        Dim button As EditorButton = edit.Properties.Buttons.Cast(Of EditorButton).First(Function(b) tag.Equals(b.Tag))
        ' The protected OnButtonClick is called through reflection, so the editor's ButtonClick
        ' handlers run as for a real click, with no mouse input.
        GetType(ButtonEdit).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(edit, New Object() {New ButtonPressedEventArgs(button)})
    End Sub

    ''' <summary>Clicks the editor's browse button and picks the folder in its dialog, or cancels the dialog (Nothing).</summary>
    Private Sub Browse(ByVal edit As ButtonEdit, ByVal folder As String)
        ' With a folder given, the dialog opens on it, and accepting returns it. With Nothing,
        ' SelectedPath keeps its last value and the dialog is cancelled.
        If folder IsNot Nothing Then _wizard.dlgFolderLocation.SelectedPath = folder
        ' While the dialog is modal, the idle loop runs this handler. It clicks Accept or Cancel
        ' on the first open form, other than the host, that has an AcceptButton.
        Dim answer As EventHandler = Sub()
                                         For Each f As Form In System.Windows.Forms.Application.OpenForms
                                             If f.AcceptButton IsNot Nothing AndAlso f IsNot _host Then
                                                 If folder Is Nothing Then f.CancelButton.PerformClick() Else f.AcceptButton.PerformClick()
                                                 Exit For
                                             End If
                                         Next
                                     End Sub
        AddHandler System.Windows.Forms.Application.Idle, answer
        Try
            Press(edit, "browse")
        Finally
            ' This sits in Finally so a failed click cannot leave the handler clicking buttons on
            ' forms opened by later steps.
            RemoveHandler System.Windows.Forms.Application.Idle, answer
        End Try
    End Sub

    ''' <summary>Clicks Finish; returns whether the wizard refused it.</summary>
    Private Function Finish() As Boolean
        Dim e As New CancelEventArgs
        ' The wizard control's FinishClick delegate is read from its private field and invoked
        ' directly. Its handlers can set Cancel on the shared CancelEventArgs.
        CType(GetType(DevExpress.XtraWizard.WizardControl).GetField("FinishClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_wizard.wzRegistration), [Delegate]).DynamicInvoke(_wizard.wzRegistration, e)
        Return e.Cancel
    End Function

    <Fact>
    Public Sub Finish_SavesTheSettingsAndPassword_AndReturnsToServices()
        Assert.False(Program.Application.GetUserData().FirstTimeRun)
        Dim password As String = Program.Security.Password
        With _wizard
            .cboSkin.EditValue = "Caramel"
            .EnableAutoLogoffCheckEdit.Checked = True
            .AutoLogoutTimeSpinEdit.Value = 7
            .chkMenuPosition.Checked = True
            .cboFontSize.EditValue = 11.25
            .ReminderOverdueColorEdit.Color = Color.Blue
            .StartupAutomaticallyCheckEdit.Checked = True
            .txtFirstName.Text = "Ann"
            .txtSurname.Text = "Lee"
            .txtAlternatePC.Text = "ann"
            .txtPasswordOne.Text = "secret"
            .txtPasswordTwo.Text = "secrets"
        End With
        ' Passwords that differ stop the finish and change nothing.
        Assert.True(Finish())
        ' The stored password is still the one read before the refused Finish.
        Assert.Equal(password, Program.Security.Password)

        ' So does a picture that can't be saved (one without its stored item).
        _wizard.txtPasswordTwo.Text = "secret"
        _wizard.imgLogonPicture.Image = New Bitmap(1, 1)
        Assert.True(Finish())
        ' The picture is cleared so that the next Finish, with "secret" typed twice, is accepted.
        _wizard.imgLogonPicture.Image = Nothing

        Assert.False(Finish())
        Dim saved As New UserData
        Assert.Equal("Caramel", saved.SkinName)
        Assert.True(saved.LogoutActive)
        Assert.Equal(7, saved.LogOutDelay)
        Assert.True(saved.MenuOnRHS)
        Assert.Equal(11.25F, saved.FontSize)
        Assert.Equal(Color.Blue.ToArgb, saved.ReminderOverDueColour.ToArgb)
        Assert.True(saved.AutoStart)
        Assert.False(saved.FirstTimeRun)
        ' The user name is the first name and surname joined by a space, so "Ann" and "Lee" give
        ' "Ann Lee".
        Assert.Equal("Ann Lee", Program.Security.UserName)
        Assert.Equal("secret", Program.Security.Password)
        ' An accepted Finish also leaves a desktop entry file on the user's desktop.
        Assert.True(File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "IPLSP Shortcut.desktop")))
        ' The main window now hosts a PIMServices control inside one of its split container's
        ' panels.
        Assert.NotEmpty(_main.SplitContainerControl1.Controls.OfType(Of Control).SelectMany(Function(p) p.Controls.OfType(Of PIMServices)))
    End Sub

    <Fact>
    Public Sub RestrictedItems_AreShownAndSavedOnFinish()
        Dim table As DataDictionary.XMLData.SideBarRestrictedDataTable = _main.XMLData.SideBarRestricted
        Dim items As CheckedListBoxItemCollection = _wizard.clbRestrictedAccess.Items
        Assert.Equal(table.Rows.Count, items.Count)
        ' Each list item's value is a SideBarItem. The first one's check state is flipped,
        ' whichever way it starts.
        Dim first As SideBarItem = CType(items(0).Value, SideBarItem)
        Dim restricted As Boolean = first.Restricted
        Assert.Equal(restricted, items(0).CheckState = CheckState.Checked)
        items(0).CheckState = If(restricted, CheckState.Unchecked, CheckState.Checked)
        Finish()
        ' The row is found by SideBarID equal to the panel's integer value. For example, an item
        ' that was not restricted is now checked, so HasRestrictedAccess reads True.
        Assert.Equal(Not restricted, CBool(table.Select("SideBarID = " & CInt(first.Panel))(0)("HasRestrictedAccess")))
        ' The Services popup lists the restricted items at once.
        Assert.Equal(Not restricted, _main.lstServices.Items.Cast(Of ServiceMenuItem).Any(Function(i) i.Panel = first.Panel))
    End Sub

    <Fact>
    Public Sub DataFolder_MovesWithItsFiles()
        Dim settings As UserData = Program.Application.GetUserData()
        ' The "N" format gives 32 hex digits with no hyphens, a folder name unlikely to clash with
        ' an earlier run.
        Dim oldFolder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(oldFolder, "Ipl"))
        File.WriteAllText(Path.Combine(oldFolder, "Ipl", "moved.txt"), "data")
        settings.LiveDataPath = oldFolder

        ' A chosen folder gets a "UserStore" folder; the data is copied there from the live folder, also
        ' when a second folder was chosen and a third browse cancelled.
        Dim chosen As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(chosen, "first"))
        Directory.CreateDirectory(Path.Combine(chosen, "second"))
        Browse(_wizard.beLiveDataFilePath, Path.Combine(chosen, "first"))
        Browse(_wizard.beLiveDataFilePath, Path.Combine(chosen, "second"))
        Browse(_wizard.beLiveDataFilePath, Nothing)
        ' After choosing "first", then "second", then cancelling, the text is "second\UserStore".
        ' A cancelled browse keeps the last choice.
        Assert.Equal(Path.Combine(chosen, "second", "UserStore"), _wizard.beLiveDataFilePath.Text)
        ' "apply" copies the files at once, before any Finish.
        Press(_wizard.beLiveDataFilePath, "apply")
        Assert.True(File.Exists(Path.Combine(chosen, "second", "UserStore", "Ipl", "moved.txt")))
        ' The test expects the next copy to still find moved.txt after this folder is deleted. So
        ' the source is the live folder, oldFolder, not the last applied target.
        Directory.Delete(chosen, True)

        Press(_wizard.beLiveDataFilePath, "def")
        Assert.Equal(UserUtil.DefaultUserStoreFolder, _wizard.beLiveDataFilePath.Text)
        Press(_wizard.beLiveDataFilePath, "apply")
        Assert.True(File.Exists(Path.Combine(UserUtil.DefaultUserStoreFolder, "Ipl", "moved.txt")))
        _wizard.txtPasswordOne.Text = "Moved#2026"
        _wizard.txtPasswordTwo.Text = "Moved#2026"
        Finish()
        ' The live path changes only on Finish, to the folder last applied.
        Assert.Equal(UserUtil.DefaultUserStoreFolder, settings.LiveDataPath)
        ' A security change made in the same Finish is saved in the new folder.
        Program.Start()
        Assert.Equal("Moved#2026", Program.Security.Password)
        ' Only the temporary source folder is removed; the copy in the default folder stays.
        Directory.Delete(oldFolder, True)
    End Sub

    <Fact>
    Public Sub BackupFolder_DefaultOrChosenFolder_IsSavedWithAutoBackup()
        ' Unchecking this is why the saved AutoBackupOnExit is expected to be False.
        _wizard.chkAutoBackup.Checked = False
        Press(_wizard.beBackupDataFilePath, "def")
        Assert.Equal(UserUtil.DefaultUserBackupFolder, _wizard.beBackupDataFilePath.Text)

        ' A chosen folder gets a "UserStore Backup" folder of its own.
        Dim chosen As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' The Personal folder is chosen, and the wizard appends "UserStore Backup" to it.
        Browse(_wizard.beBackupDataFilePath, chosen)
        Assert.Equal(Path.Combine(chosen, "UserStore Backup"), _wizard.beBackupDataFilePath.Text)
        Finish()
        Assert.Equal(Path.Combine(chosen, "UserStore Backup"), Program.Application.GetUserData().BackupDataPath)
        Assert.False(Program.Application.GetUserData().AutoBackupOnExit)
    End Sub

    <Fact>
    Public Sub CopyToRemovableDrive_CopiesProgramAndData_ButNotToItsOwnDrive()
        Dim drive As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(drive)
        With _wizard
            ' The copy controls sit on the backup settings page, so that page is selected first.
            .wzRegistration.SelectedPage = .pageSettingsBackup
            .cboPenDrive.Properties.Items.Clear()
            ' The list is replaced with a fresh temporary folder and the root of the drive the
            ' program runs from.
            .cboPenDrive.Properties.Items.AddRange(New Object() {drive, Path.GetPathRoot(UserUtil.AppStartPath())})
            .cboPenDrive.SelectedIndex = 1
            .btnCopyToUSB.PerformClick()
            ' Copying to the program's own drive is refused, and ImageIndex 1 marks the refusal.
            Assert.Equal(1, .btnCopyToUSB.ImageIndex)

            .cboPenDrive.SelectedIndex = 0
            .btnCopyToUSB.PerformClick()
            ' ImageIndex 0 marks a completed copy to the other entry.
            Assert.Equal(0, .btnCopyToUSB.ImageIndex)
        End With
        ' The copy lands in an "FDV User Store" folder holding the program and its "Live Data"
        ' folder.
        Assert.True(File.Exists(Path.Combine(drive, "FDV User Store", "UserInterface.exe")))
        Assert.True(File.Exists(Path.Combine(drive, "FDV User Store", "Live Data", "userData.xml")))
        Directory.Delete(drive, True)
    End Sub

End Class
