' Reads and writes the user's data files under folders given by the application's user data
' settings. Named XML files are looked up by StorageName and loaded or saved whole. Binary items
' go through the shared ItemEncryptor into the binary folder. Two housekeeping routines set up the
' live, binary and backup folders from bundled templates, and copy the live folder to the backup
' folder. GetXMLDocument fails on files that InitializeUsersDataFiles has not yet copied in.
Namespace UserStorage
Public Class Storage

#Region " Enums "
    ''' <summary>
    ''' Each value is passed to UserDataFile to pick a file path; SecurityInfo keeps its encrypted
    ''' settings under Security.
    ''' </summary>
    Public Enum StorageName
        PIMData
        Security
        BinSettings
    End Enum
#End Region


#Region " Binary "
    ''' <summary>
    ''' ItemKey is used as a file name under BinaryFolder. A missing file raises FileNotFoundException;
    ''' other failures are rethrown with the key and message only.
    ''' </summary>
    Public Shared Function GetFileSystemDecryptedItem(ByVal ItemKey As String) As SecureData.SecureItem.EncryptedItem

        Dim item As SecureData.SecureItem.EncryptedItem = Nothing

        Try
            ' The path is built inside Try, so a failure reading the folder setting is wrapped
            ' with the key as well.
            Dim FilePath As String = My.Computer.FileSystem.CombinePath(My.Application.GetUserData().BinaryFolder, ItemKey)
            Dim encItem As SecureData.SecureItem.ItemEncryptor = SecureData.SecureItem.ItemEncryptor.Instance()

            item = encItem.DecryptFromFile(FilePath)

        Catch ex As IO.FileNotFoundException
            Throw
        Catch ex As Exception
            Throw New Exception(String.Format("Can't get Binary Item with key {0}{1}{2}", ItemKey, vbCrLf, ex.Message))
        End Try

        Return item
    End Function
    Public Shared Function SaveFileSystemEncryptedImage(ByVal ImageToEncrypt As Drawing.Image, Optional ByVal FileName As String = "") As SecureData.SecureItem.EncryptedItem

        Dim item As SecureData.SecureItem.EncryptedItem = Nothing

        Try
            Dim encItem As SecureData.SecureItem.ItemEncryptor = SecureData.SecureItem.ItemEncryptor.Instance()
            ' FileName is passed on unchanged and is empty by default; the last argument is left
            ' empty here, while the document variant passes the source name.
            item = encItem.EncryptToFile(ImageToEncrypt, SecureData.SecureItem.CryptoItemType.Image, My.Application.GetUserData().BinaryFolder, FileName, "")
        Catch ex As Exception
            Throw New Exception(String.Format("Error adding Encrypted File {0}", ex.Message))
        End Try

        Return item

    End Function
    Public Shared Function SaveFileSystemEncryptedDocument(ByVal OriginalFileName As String, Optional ByVal FileName As String = "") As SecureData.SecureItem.EncryptedItem

        Dim item As SecureData.SecureItem.EncryptedItem = Nothing

        Try
            Dim encItem As SecureData.SecureItem.ItemEncryptor = SecureData.SecureItem.ItemEncryptor.Instance()
            ' OriginalFileName is passed both as the source to read and as the final argument.
            item = encItem.EncryptToFile(OriginalFileName, SecureData.SecureItem.CryptoItemType.File, My.Application.GetUserData().BinaryFolder, FileName, OriginalFileName)
        Catch ex As Exception
            Throw New Exception(String.Format("Error adding Encrypted File {0}", ex.Message))
        End Try

        Return item

    End Function

#End Region

#Region " XML "

    Public Shared Function GetXMLDocument(ByVal FileType As StorageName) As System.Xml.XmlDocument

        ' Resolved outside Try, so a failed path lookup propagates unwrapped, while load errors
        ' are rewrapped with the path and message but no inner exception.
        Dim FilePath As String = My.Application.GetUserData().UserDataFile(FileType)

        Try
            Dim doc As New System.Xml.XmlDocument()
            ' Keeps Load from resolving external DTDs or entities referenced in the file.
            doc.XmlResolver = Nothing
            doc.Load(FilePath)
            Return doc

        Catch ex As Exception
            Throw New Exception(String.Format("Error reading PIM {0}" & vbNewLine & "{1}", FilePath, ex.Message))
        End Try

    End Function

    Public Shared Sub SaveXMLDocument(ByVal FileType As StorageName, ByVal Doc As System.Xml.XmlDocument)

        Dim FilePath As String = My.Application.GetUserData().UserDataFile(FileType)

        Try
            ' Replaces any existing file at the path.
            Doc.Save(FilePath)
        Catch ex As Exception
            Throw New Exception(String.Format("Error Saving PIM {0}" & vbNewLine & "{1}", FilePath, ex.Message))
        End Try

    End Sub

#End Region

    Public Shared Sub BackupUsersDataFiles(Optional ByVal Override As Boolean = False)

        Try
            ' Override forces a backup even when AutoBackupOnExit is off; errors are shown in a
            ' message box rather than thrown, so callers carry on regardless.
            If My.Application.GetUserData().AutoBackupOnExit = True Or Override = True Then
                Dim SourcePath As String = My.Application.GetUserData().LiveDataPath
                Dim BackupPath As String = My.Application.GetUserData().BackupDataPath

                With My.Computer.FileSystem
                    If .DirectoryExists(BackupPath) = False Then
                        .CreateDirectory(BackupPath)
                    End If

                    ' Only error dialogs appear, and cancelling one does nothing instead of
                    ' throwing.
                    .CopyDirectory(SourcePath, BackupPath, FileIO.UIOption.OnlyErrorDialogs, FileIO.UICancelOption.DoNothing)
                End With

            End If

        Catch ex As Exception
            Framework.ELNEDORServices.MessageBox(String.Format("Error backing up files {0}", ex.Message), _
                                     "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Public Shared Sub InitializeUsersDataFiles()

        Try

            Dim LiveDataPath As String
            Dim SourcePath As String
            Dim TargetPath As String
            Dim SourceBinPath As String
            Dim TargetBinPath As String

            LiveDataPath = My.Application.GetUserData().LiveDataPath
            With My.Computer.FileSystem

                If .DirectoryExists(LiveDataPath) = False Then .CreateDirectory(LiveDataPath)

                SourcePath = UserUtil.AppStartPath() & "\UserData\userData.xml"
                TargetPath = LiveDataPath & "\userData.xml"
                SourceBinPath = UserUtil.AppStartPath() & "\UserData\BinarySettings.xml"
                TargetBinPath = LiveDataPath & "\BinarySettings.xml"

                ' There are three cases for userData.xml. With neither file present, the bundled
                ' template is copied in. With only BinarySettings.xml present, the set counts as
                ' broken and an exception is raised. With userData.xml present, it is left
                ' untouched. This check must run before BinarySettings.xml is copied, or a fresh
                ' copy would make a first run look like the broken case.
                If .FileExists(TargetPath) = False And .FileExists(TargetBinPath) = False Then
                    ' Overwrite is False, so an existing target raises an error rather than being
                    ' replaced.
                    .CopyFile(SourcePath, TargetPath, False)
                ElseIf .FileExists(TargetPath) = False And .FileExists(TargetBinPath) = True Then
                    Throw New Exception("userData.xml is missing")
                End If

                ' Copied whenever it is missing, including when userData.xml already exists.
                If .FileExists(TargetBinPath) = False Then
                    .CopyFile(SourceBinPath, TargetBinPath, False)
                End If


                ' The variable is reused here to hold the binary folder path.
                LiveDataPath = My.Application.GetUserData().BinaryFolder
                If .DirectoryExists(LiveDataPath) = False Then .CreateDirectory(LiveDataPath)
                If .DirectoryExists(My.Application.GetUserData().BackupDataPath) = False Then .CreateDirectory(My.Application.GetUserData().BackupDataPath)


            End With
        Catch ex As Exception
            ' Every failure, including the missing userData.xml case, is wrapped here with the
            ' original kept as inner exception.
            Throw New Exception("Can't initialize User's PIM Files", ex)
        End Try

    End Sub

End Class
End Namespace
