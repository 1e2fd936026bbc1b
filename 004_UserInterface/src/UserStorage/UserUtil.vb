Namespace UserStorage
    Public Module UserUtil
        '//-- local user application folder for Working and backup
        Public Function DefaultUserStoreFolder() As String
            Dim fs As Microsoft.VisualBasic.MyServices.FileSystemProxy
            Dim StoreFolder As String

            fs = My.Computer.FileSystem
            If My.Application.RunningFromUSB Then
                StoreFolder = fs.CombinePath(AppStartPath(), "Storage")
            Else
                StoreFolder = fs.CombinePath(fs.SpecialDirectories.CurrentUserApplicationData, "INFOSAVE\")
            End If
            Return StoreFolder
        End Function

        ''' <summary>
        ''' A relative name, not a full path. UserData.BinaryFolder joins it onto the live data
        ''' path.
        ''' </summary>
        Public Function BinaryFolder() As String
            Return ("Ipl\")
        End Function

        ''' <summary>
        ''' Follows the same rule as DefaultUserStoreFolder: "Backup" beside the program on a stick,
        ''' otherwise "INFOSAVE Backup\" under per-user application data.
        ''' </summary>
        Public Function DefaultUserBackupFolder() As String
            Dim fs As Microsoft.VisualBasic.MyServices.FileSystemProxy
            Dim BackupFolder As String

            fs = My.Computer.FileSystem
            If My.Application.RunningFromUSB Then
                BackupFolder = fs.CombinePath(AppStartPath(), "Backup")
            Else
                BackupFolder = fs.CombinePath(fs.SpecialDirectories.CurrentUserApplicationData, "INFOSAVE Backup\")
            End If
            Return BackupFolder
        End Function

        Public Function StartupDriveInfo() As IO.DriveInfo
            ' Example: a start path "E:\App" has the root "E:\", so the result describes drive E.
            Dim DriveName As String
            DriveName = AppStartPath()
            DriveName = IO.Path.GetPathRoot(DriveName)
            Return My.Computer.FileSystem.GetDriveInfo(DriveName)
        End Function

        Public Function AppStartPath() As String
            Return (Windows.Forms.Application.StartupPath)
        End Function

        ''' <summary>
        ''' Creates the folder only when it is absent and returns the path either way, so repeat
        ''' calls are harmless.
        ''' </summary>
        Public Function CreateLocalTempfolder() As String
            Dim fs As Microsoft.VisualBasic.MyServices.FileSystemProxy
            Dim TempFolder As String

            fs = My.Computer.FileSystem
            TempFolder = GetLocalTempFolder()
            If fs.DirectoryExists(TempFolder) = False Then
                fs.CreateDirectory(TempFolder)
            End If
            Return TempFolder
        End Function

        ''' <summary>
        ''' UserData places the shared BinSettings file under this machine-wide folder. Rows in that
        ''' file are told apart by user ID.
        ''' </summary>
        Public Function GetAllUsersApplicationDataFolder() As String
            Dim fs As Microsoft.VisualBasic.MyServices.FileSystemProxy

            fs = My.Computer.FileSystem
            Return (fs.SpecialDirectories.AllUsersApplicationData)
        End Function

        '//--------------------------------------------------------------------------------
        '//-- used to read control colours and extra xml files
        Public Function GetLocalTempFolder() As String
            Return (My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "IPL\LocalTemp"))
        End Function

        ''' <summary>
        ''' Removes the temp folder with all of its contents. When the folder does not exist, the
        ''' call does nothing.
        ''' </summary>
        Public Sub DeleteLocalTempFolder()
            Dim fs As Microsoft.VisualBasic.MyServices.FileSystemProxy
            Dim TempFolder As String

            fs = My.Computer.FileSystem
            TempFolder = GetLocalTempFolder()
            If fs.DirectoryExists(TempFolder) = True Then
                fs.DeleteDirectory(TempFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End Sub
    End Module
End Namespace
