Imports System.IO

Namespace UserStorage
    ''' <summary>
    ''' The whole object is written as one binary blob by GetUserSerial and rebuilt in Restore.
    ''' Every field below, unless marked NonSerialized, is part of that blob.
    ''' </summary>
    <Serializable()> _
    Public Class UserData
        '=== protected data hold in memory =========================================================================================================
        Protected _data As New Hashtable
        Protected _lastUpdatedDate As DateTime
        Protected _createdDate As DateTime
        Protected _skinName As String
        Protected _logOutMinutes As Integer
        Protected _logOutActive As Boolean
        Protected _menuOnRHS As Boolean
        Protected _fontSize As Single
        Protected _liveDataPath As String
        Protected _backupDataPath As String
        Protected _autoBackupOnExit As Boolean
        Protected _runFromDataStick As Boolean
        Protected _firstTimeRun As Boolean
        ''' <summary>
        ''' These initialisers run before Restore, so a new user keeps Green as the completed
        ''' colour. Restore replaces the due and overdue colours from My.Settings, but not this one.
        ''' </summary>
        Protected _reminderOverdueColour As Color = Color.Red
        Protected _reminderDueColour As Color = Color.Orange
        Protected _reminderCompletedColour As Color = Color.Green
        Protected _autoStart As Boolean

        '=== Properties  ===========================================================================================================================
        <NonSerialized()> Dim _user As String '// contains user name

        ''' <summary>
        ''' Construction loads this user's settings straight away. For an unknown user it also
        ''' creates the shared settings file or row on disk. Any failure there surfaces as an
        ''' exception from New.
        ''' </summary>
        Public Sub New()
            Restore()
        End Sub

        Property ReminderOverDueColour() As Color
            Get
                Return _reminderOverdueColour
            End Get
            Set(ByVal value As Color)
                _reminderOverdueColour = value
            End Set
        End Property

        Property ReminderDueColour() As Color
            Get
                Return _reminderDueColour
            End Get
            Set(ByVal value As Color)
                _reminderDueColour = value
            End Set
        End Property

        Property ReminderCompleteColour() As Color
            Get
                Return _reminderCompletedColour
            End Get
            Set(ByVal value As Color)
                _reminderCompletedColour = value
            End Set
        End Property

        Property AutoStart() As Boolean
            Get
                Return _autoStart
            End Get
            Set(ByVal value As Boolean)
                _autoStart = value
            End Set
        End Property

        Public Property LiveDataPath() As String
            Get
                Return _liveDataPath
            End Get
            Set(ByVal Value As String)
                _liveDataPath = Value
            End Set
        End Property

        Public ReadOnly Property BinaryFolder() As String
            Get
                ' Joins the live data path with the relative folder from UserUtil.BinaryFolder.
                ' For example, a live path "X\INFOSAVE\" gives "X\INFOSAVE\Ipl\".
                Return My.Computer.FileSystem.CombinePath(_liveDataPath, UserUtil.BinaryFolder)
            End Get
        End Property

        Public Property BackupDataPath() As String
            Get
                Return _backupDataPath
            End Get
            Set(ByVal Value As String)
                _backupDataPath = Value
            End Set
        End Property

        Public Property AutoBackupOnExit() As Boolean
            Get
                Return _autoBackupOnExit
            End Get
            Set(ByVal Value As Boolean)
                _autoBackupOnExit = Value
            End Set
        End Property

        Public Property RunFromDataStick() As Boolean
            Get
                Return _runFromDataStick
            End Get
            Set(ByVal Value As Boolean)
                _runFromDataStick = Value
            End Set
        End Property

        Public Property FirstTimeRun() As Boolean
            Get
                Return _firstTimeRun
            End Get
            Set(ByVal Value As Boolean)
                _firstTimeRun = Value
            End Set
        End Property


        Public Property LogoutActive() As Boolean
            Get
                Return _logOutActive
            End Get
            Set(ByVal value As Boolean)
                _logOutActive = value
            End Set
        End Property

        Public Property LogOutDelay() As Integer
            Get
                Return _logOutMinutes
            End Get
            Set(ByVal value As Integer)
                ' Keeps the delay in the range 1 to 60 minutes: 0 or 1 becomes 1, and 75 becomes
                ' 60. Restore writes the field directly, so values loaded from settings bypass
                ' this clamp.
                If value < 2 Then value = 1
                If value > 60 Then value = 60
                _logOutMinutes = value
            End Set
        End Property

        Public Property FontSize() As Single
            Get
                Return _fontSize
            End Get
            Set(ByVal value As Single)
                _fontSize = value
            End Set
        End Property

        Public Property MenuOnRHS() As Boolean
            Get
                Return (_menuOnRHS)
            End Get
            Set(ByVal vNewValue As Boolean)
                _menuOnRHS = vNewValue
            End Set
        End Property

        ''' <summary>
        ''' The value is stamped when a layout is saved and when a new user is created. Otherwise it
        ''' comes from the stored blob.
        ''' </summary>
        Public ReadOnly Property LastUpdateDate() As DateTime
            Get
                Return _lastUpdatedDate
            End Get
        End Property

        Public Property SkinName() As String
            Get
                Return _skinName
            End Get
            Set(ByVal value As String)
                _skinName = value
            End Set
        End Property

        Public ReadOnly Property Font() As Font
            Get
                Dim F As Font
                ' A new Font is built on each call from the default font family and the stored
                ' size, so only the size is persisted. The caller owns the returned Font.
                F = New Font(My.Settings.DefaultFont.FontFamily, _fontSize)
                Return F
            End Get
            '--- Font Type does not seem to serialise
        End Property

        ''' <summary>
        ''' MemoryStream.ToArray copies the stream's whole contents whatever its Position. The
        ''' stored bytes are therefore independent of the caller's stream, and an existing key is
        ''' overwritten.
        ''' </summary>
        Public Sub SaveLayout(ByVal Key As String, ByVal LayoutStream As MemoryStream)
            If _data.ContainsKey(Key) Then
                _data(Key) = LayoutStream.ToArray
            Else
                _data.Add(Key, LayoutStream.ToArray)
            End If
            _lastUpdatedDate = Now
        End Sub


        Public Function GetLayout(ByVal Key As String) As MemoryStream
            ' An unknown key returns an empty stream rather than Nothing. Callers must expect
            ' zero-length data.
            If _data.ContainsKey(Key) Then
                Return (New MemoryStream(CType(_data(Key), Byte())))
            End If
            Return New MemoryStream
        End Function


        ''' <summary>
        ''' Every view that is not a GridView is stored under the card key, so one info item and
        ''' panel can hold two separate layouts.
        ''' </summary>
        Public Sub SaveGridLayout(ByVal InfoItem As InfoItemDef, ByVal ActivePanel As PanelDisplayName, ByVal View As DevExpress.XtraGrid.Views.Base.BaseView)
            Dim KeyName As String = ""

            Try
                Dim ViewType As String
                If TypeOf (View) Is DevExpress.XtraGrid.Views.Grid.GridView Then
                    ViewType = "-TableLayout"
                Else
                    ViewType = "-CardLayout"
                End If
                '--- mem stream -----------------
                Using LayoutMemStream As New MemoryStream
                    '----- copy existing Layout to a stream
                    KeyName = CStr(CInt(InfoItem)) & ViewType & ActivePanel.ToString
                    View.SaveLayoutToStream(LayoutMemStream)
                    SaveLayout(KeyName, LayoutMemStream)
                    LayoutMemStream.Close()
                End Using
            Catch ex As Exception
                ' The rethrown exception carries the key and the original message. It does not
                ' keep the original exception as its inner exception.
                Throw New Exception(String.Format("SaveGridLayout failed for {0} - {1}", KeyName, ex.Message))
            End Try
        End Sub


        ''' <summary>
        ''' When no layout is stored under the key, the view is left as it is.
        ''' </summary>
        Public Sub GetGridLayout(ByVal InfoItem As InfoItemDef, ByVal ActivePanel As PanelDisplayName, ByVal View As DevExpress.XtraGrid.Views.Base.BaseView)
            Dim KeyName As String = ""

            Try
                Dim ViewType As String
                If TypeOf (View) Is DevExpress.XtraGrid.Views.Grid.GridView Then
                    ViewType = "-TableLayout"
                Else
                    ViewType = "-CardLayout"
                End If
                KeyName = CStr(CInt(InfoItem)) & ViewType & ActivePanel.ToString
                ' The stream wraps the stored array directly, so restoring does not change the
                ' saved bytes.
                If _data.ContainsKey(KeyName) Then
                    '--- mem stream -----------------
                    Using LayoutMemStream As New MemoryStream(CType(_data(KeyName), Byte()))
                        View.RestoreLayoutFromStream(LayoutMemStream)
                        LayoutMemStream.Close()
                    End Using
                End If
            Catch ex As Exception
                Throw New Exception(String.Format("GetGridLayout failed for {0} - {1}", KeyName, ex.Message))
            End Try
        End Sub


        Public Sub DeleteGridLayout(ByVal InfoItem As InfoItemDef, ByVal ActivePanel As PanelDisplayName)
            Dim KeyName As String = ""

            Try
                ' Formatting an enum with {1} gives its name, the same as ToString, so these keys
                ' match the ones written by SaveGridLayout. Both the table and card layouts for
                ' the pair are removed.
                KeyName = String.Format("{0}-TableLayout{1}", CInt(InfoItem), ActivePanel)
                If _data.ContainsKey(KeyName) Then
                    _data.Remove(KeyName)
                End If

                KeyName = String.Format("{0}-CardLayout{1}", CInt(InfoItem), ActivePanel)
                If _data.ContainsKey(KeyName) Then
                    _data.Remove(KeyName)
                End If
            Catch ex As Exception
                Throw New Exception(String.Format("DeleteGridLayout failed for {0} - {1}", KeyName, ex.Message))
            End Try
        End Sub

        ''' <summary>
        ''' PIMData and Security files sit under the live data path. BinSettings sits in the
        ''' all-users application data folder and is shared by every account on the machine. Any
        ''' other value gives an empty string.
        ''' </summary>
        Public Function UserDataFile(ByVal StorageFile As Storage.StorageName) As String
            Select Case StorageFile
                Case Storage.StorageName.PIMData
                    Return (My.Computer.FileSystem.CombinePath(_liveDataPath, "userData.xml"))
                Case Storage.StorageName.Security
                    Return (My.Computer.FileSystem.CombinePath(_liveDataPath, "BinarySettings.xml"))
                Case Storage.StorageName.BinSettings
                    Return (My.Computer.FileSystem.CombinePath(UserUtil.GetAllUsersApplicationDataFolder, "Ipl\Settings.xml"))
                Case Else
                    Return ""
            End Select
        End Function


        ''' <summary>
        ''' Writes happen only when both the shared file and this user's row already exist.
        ''' Otherwise the call quietly does nothing. Normally Restore has created both during
        ''' construction.
        ''' </summary>
        Public Sub Save()
            'Description: Save only the local user data in bin folder
            Dim DataFile As String
            Dim ds As dsUsers
            Dim drSettings As dsUsers.dtLocalSettingsRow

            Try
                DataFile = UserDataFile(Storage.StorageName.BinSettings)
                ds = New dsUsers
                drSettings = Nothing
                If My.Computer.FileSystem.FileExists(DataFile) Then
                    ' The whole file is reread before changing this user's row, so rows for other
                    ' users are written back unchanged.
                    ds.ReadXml(DataFile)
                    'Find User Row
                    drSettings = ds.dtLocalSettings.FindByUserID(_user)
                    If drSettings IsNot Nothing Then
                        'user exists
                        drSettings.LocalSettings = GetUserSerial()
                        ds.AcceptChanges()
                        ds.WriteXml(DataFile)
                    End If
                End If

            Catch ex As Exception
                Throw New Exception(String.Format("UserData: Failed to Write User Settings {0}", ex.Message))
            End Try
        End Sub

        ''' <summary>
        ''' If serialization fails, the exception is swallowed and the zero-length array from the
        ''' declaration is returned instead.
        ''' </summary>
        Private Function GetUserSerial() As Byte()
            Dim UserSerial(-1) As Byte
            Try
                Using UserMemoryStream As New MemoryStream
                    Dim BF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                    BF.Serialize(UserMemoryStream, Me)
                    UserSerial = UserMemoryStream.ToArray
                    UserMemoryStream.Close()
                End Using
            Catch
            End Try
            Return UserSerial
        End Function

        ''' <summary>
        ''' Picks the user ID, then looks up that row in the shared settings file. A missing row
        ''' leads to defaults and a first write. A found row is deserialized and its fields are
        ''' copied into this instance.
        ''' </summary>
        Protected Sub Restore()
            Dim DataFile As String
            Dim ds As dsUsers
            Dim drSettings As dsUsers.dtLocalSettingsRow
            Dim CurrentUser As UserData
            Dim RunFromStick As Boolean = False

            Try
                DataFile = UserDataFile(Storage.StorageName.BinSettings)
                ds = New dsUsers
                drSettings = Nothing

                ' Every run from removable media shares the one row "RemovableMedia", whatever the
                ' Windows account is.
                If My.Application.RunningFromUSB Then
                    _user = "RemovableMedia"
                    RunFromStick = True
                Else
                    _user = My.User.Name
                End If
                ' Drops any domain prefix: "DOMAIN\alice" becomes "alice". The result is the row
                ' key used by FindByUserID.
                If _user.Contains("\") Then
                    _user = _user.Substring(_user.LastIndexOf("\") + 1)
                End If

                If My.Computer.FileSystem.FileExists(DataFile) Then
                    'File exists so read it
                    ds.ReadXml(DataFile)
                    'Find User Row
                    drSettings = ds.dtLocalSettings.FindByUserID(_user)
                End If

                ' The row is missing either because the file does not exist or because this user
                ' has no row in it.
                If drSettings Is Nothing Then
                    'New user so create in memory.
                    _createdDate = Now
                    _skinName = My.Settings.DefaultSkin
                    _logOutActive = My.Settings.DefaultUseAutoLogout
                    _logOutMinutes = My.Settings.DefaultLogoutMinutes
                    _lastUpdatedDate = Now
                    _menuOnRHS = False
                    _fontSize = My.Settings.DefaultFont.Size
                    _autoBackupOnExit = True
                    _autoStart = My.Settings.DefaultAutoStartup
                    _reminderDueColour = My.Settings.DefaultReminderOnDateColour
                    _reminderOverdueColour = My.Settings.DefaultReminderOverdueColour
                    _backupDataPath = UserUtil.DefaultUserBackupFolder
                    _liveDataPath = UserUtil.DefaultUserStoreFolder
                    _runFromDataStick = RunFromStick
                    _firstTimeRun = True

                    '--- add row 
                    drSettings = ds.dtLocalSettings.NewdtLocalSettingsRow
                    drSettings.UserID = _user
                    ' Serializing here captures the defaults just assigned, so a later Restore of
                    ' this row reproduces them.
                    drSettings.LocalSettings = GetUserSerial()
                    ds.dtLocalSettings.AdddtLocalSettingsRow(drSettings)
                    ds.dtLocalSettings.AcceptChanges()
                    ds.AcceptChanges()
                    '--- save for first time
                    My.Computer.FileSystem.CreateDirectory(IO.Path.GetDirectoryName(DataFile))
                    ds.WriteXml(DataFile)
                Else
                    'Existing user, so read data
                    Using UserMemoryStream As New MemoryStream(drSettings.LocalSettings)
                        Dim BF As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                        ' The binder limits which types the blob may name, so a row naming any
                        ' other type fails the load.
                        BF.Binder = New UserDataBinder
                        CurrentUser = CType(BF.Deserialize(UserMemoryStream), UserData)
                        UserMemoryStream.Close()
                    End Using

                    ' Fields are copied one by one because a constructor cannot replace Me with
                    ' the deserialized object. _data is taken by reference from that object.
                    _data = CurrentUser._data
                    _lastUpdatedDate = CurrentUser._lastUpdatedDate
                    _createdDate = CurrentUser._createdDate
                    _skinName = CurrentUser._skinName
                    _logOutActive = CurrentUser._logOutActive
                    _logOutMinutes = CurrentUser._logOutMinutes
                    _menuOnRHS = CurrentUser._menuOnRHS
                    _fontSize = CurrentUser._fontSize
                    _autoBackupOnExit = CurrentUser._autoBackupOnExit
                    _backupDataPath = CurrentUser._backupDataPath
                    _autoStart = CurrentUser._autoStart
                    ' Off the stick, the stored live path is kept. On the stick, it is recomputed
                    ' by DefaultUserStoreFolder, which then points under the application's current
                    ' start folder.
                    If RunFromStick = False Then
                        _liveDataPath = CurrentUser._liveDataPath
                        _runFromDataStick = False
                    Else
                        _liveDataPath = UserUtil.DefaultUserStoreFolder
                        _runFromDataStick = True
                    End If

                    _firstTimeRun = CurrentUser._firstTimeRun
                    _reminderDueColour = CurrentUser._reminderDueColour
                    _reminderOverdueColour = CurrentUser._reminderOverdueColour
                    _reminderCompletedColour = CurrentUser._reminderCompletedColour
                    'Upgrade -- older settings may have no reminder colours
                    If (_reminderOverdueColour = Drawing.Color.Empty) Or _reminderDueColour = Drawing.Color.Empty Then
                        _reminderDueColour = My.Settings.DefaultReminderOnDateColour
                        _reminderOverdueColour = My.Settings.DefaultReminderOverdueColour
                    End If
                End If

                ds.Dispose()
            Catch ex As Exception
                Throw New Exception(String.Format("UserController:ReadUserDataFile failed to read user storage file {0}", ex.Message))
            End Try
        End Sub

        ''' <summary>
        ''' Reads only the types that a UserData is written with (its layouts' Hashtable and its
        ''' colours); a settings file that names any other type is refused.
        ''' </summary>
        Private Class UserDataBinder
            Inherits Runtime.Serialization.SerializationBinder

            Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
                ' Type.GetType returns Nothing when the name cannot be resolved. Nothing matches
                ' none of the three allowed types, so an unknown name also ends in the exception.
                Dim found As Type = Type.GetType(typeName & ", " & assemblyName)
                If found Is GetType(UserData) OrElse found Is GetType(Hashtable) OrElse found Is GetType(Color) Then Return found
                Throw New Runtime.Serialization.SerializationException(String.Format("UserData: {0} is not read from user settings", typeName))
            End Function
        End Class

    End Class

End Namespace
