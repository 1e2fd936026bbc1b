Imports UserInterface.UserStorage
Imports Framework
Imports DordeLix
Imports System.IO

Namespace My
Partial Class MyApplication
    ''' <summary>
    ''' Holds the UI program's shared state and runs its startup and shutdown. Startup prepares the
    ''' temp folder, user data, skins and data files. SetupRegistrationMode then reads the security
    ''' row, fills in missing dates by registration type, sets IsDemo and the grace period, and
    ''' saves. An expired demo gets a licence dialog whose OK reruns that setup. A startup failure
    ''' is logged and cancels the start. This property is True when the first command-line argument
    ''' matched in SetupRegistrationMode.
    ''' </summary>
    Public ReadOnly Property IsRunFromELNEDORCommand() As Boolean
        Get
            Return _isRunELNEDORCommand
        End Get
    End Property
    Private _midi As frmMain
    Public Property Midi() As frmMain
        Get
            Return _midi
        End Get
        Set(ByVal Value As frmMain)
            _midi = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts True, so the program counts as a demo until SetupRegistrationMode decides otherwise.
    ''' </summary>
    Private _isDemo As Boolean = True
    Private _runningOnUSB As Boolean = False
    Private _userHasLoggedIn As Boolean = False
    Private _isRunELNEDORCommand As Boolean = False

    Private _myStyleController As DevExpress.XtraEditors.StyleController
    ''' <summary>
    ''' Set only in SetupRegistrationMode, and True only for a demo less than three days past
    ''' RegisteredFromDate.
    ''' </summary>
    Private _inGracePeriod As Boolean

    Public Property UserHasLoggedIn() As Boolean
        Get
            Return _userHasLoggedIn
        End Get
        Set(ByVal Value As Boolean)
            _userHasLoggedIn = Value
        End Set
    End Property
    Public ReadOnly Property UserData() As UserData
        Get
            Return _userData
        End Get
    End Property

    Public ReadOnly Property RunningFromUSB() As Boolean
        Get
            Return _runningOnUSB
        End Get
    End Property

    Public ReadOnly Property InGracePeriod() As Boolean
        Get
            Return _inGracePeriod
        End Get
    End Property

    Public Property IsDemo() As Boolean
        Get
            Return _isDemo
        End Get
        Set(ByVal Value As Boolean)
            _isDemo = Value
        End Set
    End Property

    Public ReadOnly Property StyleController() As DevExpress.XtraEditors.StyleController
        Get
            ' The controller is made once, but the user font is reapplied on every read, so a
            ' changed font reaches each later caller.
            If _myStyleController Is Nothing Then
                _myStyleController = New DevExpress.XtraEditors.StyleController()
            End If

            _myStyleController.Appearance.Font = UserData.Font
            _myStyleController.Appearance.Options.UseFont = True

            Return _myStyleController
        End Get

    End Property

    Private Sub MyApplication_Shutdown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shutdown
        UserUtil.DeleteLocalTempFolder()
        ' Saving is skipped until someone has logged in, so a run that ends before login writes no
        ' user data, settings or backup.
        If _userHasLoggedIn Then
            UserData.Save()

            My.Settings.Save()

            ' back up user data files
            Storage.BackupUsersDataFiles(False)
        End If
        _userData = Nothing
        _myStyleController = Nothing

    End Sub

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        Try
            ' Without the Windows Forms context on the UI thread, Mono's web service calls made
            ' there can't wait on a message loop that is not running (they would time out).
            WindowsFormsSynchronizationContext.AutoInstall = False
            ' make sure there is a local temp folder
            UserUtil.CreateLocalTempfolder()
            _runningOnUSB = UserUtil.StartupDriveInfo.DriveType = DriveType.Removable

            _userData = New UserData()

            ' Skins are registered before ResetSkin selects one by name.
            RegisterSkins()
            ResetSkin(_userData.SkinName)

            Storage.InitializeUsersDataFiles()

            ' Runs after the data files are initialised and before the expiry check, which reads
            ' the IsDemo flag and RegisteredToDate it sets.
            SetupRegistrationMode()

            ' An end date of today already counts as expired.
            If IsDemo AndAlso PimCommon.SecurityInfo.Instance.SettingsRow.RegisteredToDate <= Today Then
                'demo mode has expired, ask to purchase or re-install another demo
                Dim frm As frmLicenseActivation
                Dim reason As String

                reason = "This demo version of myINFOSAFE has expired." & vbCrLf & _
                        "You may install another demo if desired, but any changes to your " & _
                        "current data will be lost." & vbCrLf & _
                        "If you wish to purchase the product, then please go to the myINFOSAFE website." & vbCrLf & _
                        "Purchasing a registered license will allow you to continue using the product, " & _
                        "keeping your currrent data." & vbCrLf & _
                        " "
                frm = New frmLicenseActivation(reason, True, True)

                ' On OK the registration is read again, so a new licence type replaces the demo
                ' settings. Any other result throws, and the Catch below cancels startup.
                If (frm.ShowDialog = DialogResult.OK) Then
                    'if user purchased a retail license, then pick up its registration again
                    SetupRegistrationMode()

                Else
                    Throw New Exception("Demo version has expired.")
                End If
                frm.Close()

            End If

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")

            ' Cancelling the Startup event ends the application without showing the main form.
            e.Cancel = True
            HideSplashScreen()
        End Try


    End Sub

    Private Sub SetupRegistrationMode()
        Dim mode As UserRegistrationType
        Dim graceEndDate As Date
        Dim ex As Exception
        Try

            If My.Application.CommandLineArgs.Count > 0 Then
                ' The argument is recognised only by its GetHashCode value. A match makes each
                ' accepted type below reset its end date from today.
                _isRunELNEDORCommand = My.Application.CommandLineArgs(0).GetHashCode = -1693345229
            End If

            Dim drS As DataDictionary.SecurityData.SecuritySettingsRow = PimCommon.SecurityInfo.Instance.SettingsRow
            ' The stored number is cast as it is, so only 1, 2 and 3 pass the cases below; for
            ' example, 4 (Perpetual) or 5 reaches Case Else and stops setup.
            mode = CType(drS.RegistrationTypeID, UserRegistrationType)
            drS.BeginEdit()
            ' The account is made on the first start: the security row has no RegisteredFromDate yet.
            _isFirstRun = drS.IsRegisteredFromDateNull
            If drS.IsRegisteredFromDateNull Then drS.RegisteredFromDate = Today()

            Select Case mode
                Case UserRegistrationType.Demo
                    ' An end date already stored is kept. Only a missing date or the matched
                    ' argument sets it, to 30 days from today, or 60 days in the next case.
                    If drS.IsRegisteredToDateNull Or _isRunELNEDORCommand Then
                        drS.RegisteredToDate = Today().AddDays(30)
                    End If
                    Me.IsDemo = True

                Case UserRegistrationType.EvaluationNotRegister
                    If drS.IsRegisteredToDateNull Or _isRunELNEDORCommand Then
                        drS.RegisteredToDate = Today().AddDays(60)
                    End If
                    Me.IsDemo = True

                ' A retail end date is never filled in when missing; only the matched argument
                ' sets it, one year ahead.
                Case UserRegistrationType.Retail
                    If _isRunELNEDORCommand Then
                        drS.RegisteredToDate = Today().AddYears(1)
                    End If
                    Me.IsDemo = False
                Case Else
                    Throw New Exception("Invalid registration mode detected: " & mode.ToString)
            End Select
            drS.EndEdit()
            ' IsDemo mode is now set. Check grace period.
            _inGracePeriod = False
            If Me.IsDemo Then
                ' Grace lasts while today is before RegisteredFromDate plus three days. From a
                ' first run on the 1st, the 1st to the 3rd are in grace; on the 4th daysPast is 0
                ' and grace ends.
                graceEndDate = CType(drS.RegisteredFromDate, DateTime).AddDays(3)
                Dim daysPast As Long = DateDiff(DateInterval.Day, graceEndDate, Today)
                If daysPast < 0 Then
                    _inGracePeriod = True
                End If
            End If
            drS = Nothing
            ' Saves every time, which also stores the RegisteredFromDate filled in on a first run.
            PimCommon.SecurityInfo.Instance.Save()
        Catch ex
            ' The new exception carries only the message, not the original as inner exception;
            ' Startup's Catch logs it and cancels.
            Throw New Exception("Error setting up application registration: " & ex.Message)

        End Try

    End Sub

    Public Sub ResetSkin(ByVal SkinNameValue As String)
        Try
            With DevExpress.LookAndFeel.UserLookAndFeel.Default
                .UseWindowsXPTheme = False
                .Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
                .SkinName = SkinNameValue
                .ParentLookAndFeel = DevExpress.LookAndFeel.UserLookAndFeel.Default
                .UseDefaultLookAndFeel = True
            End With
        Catch ex As Exception
            ' A skin failure is rethrown with the skin name, which Startup logs before cancelling
            ' the start.
            Throw New Exception("Error setting application skin: " & SkinNameValue, ex)
        End Try

    End Sub

    Private Sub RegisterSkins()
        Try
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()
        Catch ex As Exception
            Throw New Exception("Error registering skins.", ex)
        End Try
    End Sub

    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ELNEDORServices.WriteEvent(e.Exception, "")
        ' Logs the exception and keeps the application running instead of ending it.
        e.ExitApplication = False

    End Sub
End Class
End Namespace
