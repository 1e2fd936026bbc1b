Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Enum CryptoItemType
    Image
    File
End Enum

''' <summary>
''' Encrypts pictures and documents into files of their own and reads them back. A file holds the
''' IV, then the encrypted original file name and content.
''' </summary>
Public NotInheritable Class ItemEncryptor

    ' The program's own key: the data folder can move to another machine or a removable drive.
    Private Shared ReadOnly _salt As Byte() = Encoding.UTF8.GetBytes("PIM-Secure-Item-Salt")
    Private Const _passphrase As String = "Personal Information Manager secure items"

    Private Shared ReadOnly _instance As New ItemEncryptor
    Private ReadOnly _key As Byte()

    Private Sub New()
        Using keyMaker As New Rfc2898DeriveBytes(_passphrase, _salt, 1000)
            _key = keyMaker.GetBytes(32)
        End Using
    End Sub

    Public Shared Function Instance() As ItemEncryptor
        Return _instance
    End Function

    ''' <summary>
    ''' Encrypts a picture (source is an Image) or a document (source is its path) into folder under
    ''' fileName, which an empty name replaces with a new unique one; an existing file is overwritten.
    ''' </summary>
    Public Function EncryptToFile(ByVal source As Object, ByVal type As CryptoItemType, ByVal folder As String, ByVal fileName As String, ByVal originalFileName As String) As EncryptedItem
        Dim data As Byte()
        If type = CryptoItemType.Image Then
            Using ms As New MemoryStream
                ' PNG keeps every pixel as it was.
                CType(source, Image).Save(ms, ImageFormat.Png)
                data = ms.ToArray
            End Using
        Else
            data = IO.File.ReadAllBytes(CStr(source))
        End If
        If String.IsNullOrEmpty(fileName) Then fileName = Guid.NewGuid.ToString("N")

        Using aes As Aes = CreateAes(), fs As New FileStream(Path.Combine(folder, fileName), FileMode.Create)
            fs.Write(aes.IV, 0, aes.IV.Length)
            Using writer As New BinaryWriter(New CryptoStream(fs, aes.CreateEncryptor, CryptoStreamMode.Write))
                writer.Write(If(originalFileName, ""))
                writer.Write(data.Length)
                writer.Write(data)
            End Using
        End Using
        Return New EncryptedItem(folder, fileName, originalFileName, data)
    End Function

    ''' <summary>Reads and decrypts an item; a missing file raises FileNotFoundException.</summary>
    Public Function DecryptFromFile(ByVal fullPath As String) As EncryptedItem
        If Not IO.File.Exists(fullPath) Then Throw New FileNotFoundException("Encrypted item not found", fullPath)

        Using aes As Aes = CreateAes(), fs As New FileStream(fullPath, FileMode.Open, FileAccess.Read)
            Dim iv(aes.IV.Length - 1) As Byte
            fs.Read(iv, 0, iv.Length)
            aes.IV = iv
            Using reader As New BinaryReader(New CryptoStream(fs, aes.CreateDecryptor, CryptoStreamMode.Read))
                Dim originalFileName As String = reader.ReadString
                Dim data As Byte() = reader.ReadBytes(reader.ReadInt32)
                Return New EncryptedItem(Path.GetDirectoryName(fullPath), Path.GetFileName(fullPath), originalFileName, data)
            End Using
        End Using
    End Function

    Private Function CreateAes() As Aes
        Dim aes As Aes = Aes.Create()
        aes.Key = _key
        Return aes
    End Function

End Class
