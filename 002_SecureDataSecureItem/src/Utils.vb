' Shows DevExpress message boxes for the app's prompts and resolves per-user local folders, with
' LocalTempPath building a "mytemp" folder under UserAppDataPath.
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Module Utils

    Public Function MessageBox(ByVal Text As String, Optional ByVal caption As String = "myINFOSAFE", Optional ByVal Buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal Icon As MessageBoxIcon = MessageBoxIcon.Information) As DialogResult
        Return XtraMessageBox.Show(Text, caption, Buttons, Icon)
    End Function

    Public Function RequestDelete(ByVal ItemToDelete As String) As Boolean
        ' Returns True only when the user picks OK; any other result, such as Cancel, gives False.
        Return XtraMessageBox.Show("Please confirm deletion of the selected " & ItemToDelete & "." & vbNewLine & vbNewLine & "Select OK to proceed, or Cancel to stop...", "myINFOSAFE - Delete Pending", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK
    End Function
    Public Function UserAppDataPath() As String
        ' This is the local (non-roaming) per-user application data folder, and it is the base for
        ' LocalTempPath.
        Return Application.LocalUserAppDataPath
    End Function


    ' Name: LocalTempPath 
    ' Purpose: Determines the Temp Directory Path in the Application Path
    '          and returns it. Creates directory if non exists..
    Public Function LocalTempPath() As String

        Dim tempPath As String

        With My.Computer.FileSystem
            tempPath = .CombinePath(UserAppDataPath, "mytemp")
            ' Creating the folder on demand means callers can write into the returned path at
            ' once, and repeated calls return the same folder.
            If Not .DirectoryExists(tempPath) Then
                .CreateDirectory(tempPath)
            End If
        End With
        Return tempPath

    End Function


End Module
