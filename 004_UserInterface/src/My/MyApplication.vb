Imports System.IO
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports Framework
Imports DataDictionary
Imports Licensing
Imports StringResources
Imports UserInterface.PimCommon
Imports UserInterface.UserStorage

Namespace My
Partial Friend Class MyApplication

    Private _UserData As UserData
    Private _skins As DevExpress.XtraEditors.StyleController

    Private _isEvaluation As Boolean = True

    ' Database Path 
    '------------------  
    Private _isRemovableDatabase As Boolean

    ' Keep User Preferences to be personalized 
    '------------------------------------------  
    Private _saveUserSettings As Boolean

    Private _mainForm As UserInterface.frmMain

    Private _renewalForced As Boolean

    Private _isTrialExpired As Boolean

    Protected Friend _isFirstRun As Boolean

    Public Function GetRenewalForced() As Boolean
        Return Me._renewalForced
    End Function

    Public Function GetMainForm() As UserInterface.frmMain
        Return Me._mainForm
    End Function

    Public Sub SetMainForm(ByVal value As UserInterface.frmMain)
        Me._mainForm = value
    End Sub

    Public Function GetShouldSaveOnExit() As Boolean
        Return Me._saveUserSettings
    End Function

    Public Sub SetShouldSaveOnExit(ByVal value As Boolean)
        Me._saveUserSettings = value
    End Sub

    Public Function GetUserData() As UserData
        Return Me._UserData
    End Function

    Public Function GetIsRunningFromRemovableDrive() As Boolean
        Return Me._isRemovableDatabase
    End Function

    Public Function GetIsTrialExpired() As Boolean
        Return Me._isTrialExpired
    End Function

    Public Function GetIsEvaluation() As Boolean
        Return Me._isEvaluation
    End Function

    Public Sub SetIsEvaluation(ByVal value As Boolean)
        Me._isEvaluation = value
    End Sub

    Public Function HasUserPin() As Boolean
        Return Not SecurityInfo.Instance().SettingsRow.IsUserPinNull()
    End Function

    Public Function GetStyleController() As DevExpress.XtraEditors.StyleController
        If Me._skins Is Nothing Then
            Me._skins = New DevExpress.XtraEditors.StyleController()
        End If
        Me._skins.Appearance.Font = CType(Me.GetUserData().Font, Font)
        Me._skins.Appearance.Options.UseFont = True
        Return Me._skins
    End Function

    Private Sub _applicationEvents_Shutdown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shutdown
        UserUtil.DeleteLocalTempFolder()

        If _saveUserSettings Then
            ' Save User Data 
            '----------------
            Me.GetUserData().Save()

            ' Save User Settings
            '-------------------
            My.Settings.Save()

            ' Backup The Users Data Directory
            '--------------------------------
            Storage.BackupUsersDataFiles(False)
        End If

        ' Cleanup 
        '--------
        Me._UserData = Nothing
        Me._skins = Nothing

    End Sub

    Private Sub _applicationEvents_Startup(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        Try

            If (Not e.CommandLine Is Nothing AndAlso e.CommandLine.Count > 0) Then
                System.Threading.Thread.Sleep(600000)
            End If


            ' Create a temp folder in the user's local 
            ' folders for use by the resource manager.
            '------------------------------------------
            UserUtil.CreateLocalTempfolder()


            ' Try to determine if the application is 
            ' Started on a removable device.
            '--------------------------------------
            Dim startInfo As DriveInfo = UserUtil.StartupDriveInfo()
            Me._isRemovableDatabase = (startInfo.DriveType = DriveType.Removable)

            Me._UserData = New UserInterface.UserStorage.UserData()
            Me.RegisterSkins()
            Me.ApplySkin(Me.GetUserData().SkinName)


            ' Initialize and create the user directory
            '-----------------------------------------
            Storage.InitializeUsersDataFiles()

            Initialize()

            ' get here only if license activation is correct:
            If GetIsEvaluation() And (SecurityInfo.Instance().SettingsRow.RegisteredToDate <= Today) Then
                Dim message = StringLookup.IPLContent(0)
                Using dialog = New UserInterface.frmLicenseActivation(message, True, True)
                    If dialog.ShowDialog() = DialogResult.OK Then
                        Initialize()
                    Else
                        Throw New Exception(StringLookup.IPLContent(658))
                    End If
                    dialog.Close()
                End Using
            End If

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")

            e.Cancel = True
            Me.HideSplashScreen()

        End Try

    End Sub

    Private Sub Initialize()
        Try
            If My.Application.CommandLineArgs.Count > 0 Then
                _renewalForced = (My.Application.CommandLineArgs(0).GetHashCode = -1693345229)
            End If

            Dim securityData As SecurityData.SecuritySettingsRow = SecurityInfo.Instance().SettingsRow
            Dim regType As RegistrationType = securityData.RegistrationTypeID

            securityData.BeginEdit()
            If securityData.IsRegisteredFromDateNull() Then _isFirstRun = True

            Select Case regType
                Case Is = RegistrationType.TrialVersion
                    If securityData.IsRegisteredToDateNull Or _renewalForced Then securityData.RegisteredToDate = Today.AddDays(30)
                    SetIsEvaluation(True)

                Case Is = RegistrationType.ManagerVersion
                    If securityData.IsRegisteredToDateNull Or _renewalForced Then securityData.RegisteredToDate = Today.AddDays(60)
                    SetIsEvaluation(True)

                Case Is = RegistrationType.SchoolStudentVersion
                    If _renewalForced Then securityData.RegisteredToDate = Today.AddYears(1)
                    SetIsEvaluation(False)

                Case Else
                    Throw New Exception(StringLookup.IPLContent(712) & regType.ToString)
            End Select
            securityData.EndEdit()


            _isTrialExpired = False
            If GetIsEvaluation() Then
                Dim firstTime As Date
                If securityData.IsRegisteredFromDateNull Then
                    'this is the case where we forgot to update the RegisteredFromDate in the SecuritySettings
                    firstTime = DateTime.Now.AddDays(3)
                Else
                    firstTime = securityData.RegisteredFromDate.AddDays(3)
                End If
                If DateDiff(DateInterval.Day, firstTime, Today) < 0 Then
                    _isTrialExpired = True
                End If
            End If

            securityData = Nothing
            SecurityInfo.Instance().Save()
        Catch ex As Exception
            Throw New Exception(String.Format(StringLookup.IPLContent(788), ex.Message))
        End Try

    End Sub


    Public Sub ApplySkin(skinName As String)
        Try
            Dim lafCurrent As DevExpress.LookAndFeel.UserLookAndFeel = DevExpress.LookAndFeel.UserLookAndFeel.Default
            lafCurrent.UseWindowsXPTheme = False
            lafCurrent.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
            lafCurrent.SkinName = skinName
            lafCurrent.ParentLookAndFeel = lafCurrent
            lafCurrent.UseDefaultLookAndFeel = True
        Catch ex As Exception
            Throw New Exception(String.Format(StringLookup.IPLContent(884), skinName), ex)
        End Try
    End Sub

    Private Sub RegisterSkins()
        Try
            SkinManager.EnableFormSkins()
            OfficeSkins.Register()
            BonusSkins.Register()
        Catch ex As Exception
            Throw New Exception(StringLookup.IPLContent(958), ex)
        End Try
    End Sub



    Private Sub _applicationEvents_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ELNEDORServices.WriteEvent(e.Exception, "")
        e.ExitApplication = False

    End Sub


End Class
End Namespace
