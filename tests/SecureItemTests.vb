Imports System.Drawing
Imports System.IO
Imports SecureData.SecureItem
Imports Xunit

''' <summary>
''' Round trips through ItemEncryptor. xUnit makes a new instance for each test, so each gets its
''' own temporary folder, deleted with its contents in Dispose.
''' </summary>
Public Class SecureItemTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID name keeps folders of different tests apart.
    ''' </summary>
    Private ReadOnly _folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub Picture_IsStoredEncryptedUnderANewNameAndComesBackWithTheSamePixels()
        Dim picture As New Bitmap(3, 2)
        picture.SetPixel(0, 0, Color.Red)
        picture.SetPixel(2, 1, Color.FromArgb(255, 10, 20, 30))

        ' An empty name lets the encryptor pick the file name.
        Dim saved As EncryptedItem = ItemEncryptor.Instance().EncryptToFile(picture, CryptoItemType.Image, _folder, "", "")
        ' The returned File is a bare name with no folder part.
        Assert.Equal(Path.GetFileName(saved.File), saved.File)
        Assert.True(File.Exists(Path.Combine(_folder, saved.File)))

        Dim back As Bitmap = CType(ItemEncryptor.Instance().DecryptFromFile(Path.Combine(_folder, saved.File)).GetImage, Bitmap)
        Assert.Equal(picture.Size, back.Size)
        ' Every pixel of the 3 by 2 bitmap is compared by its ARGB value.
        For x As Integer = 0 To 2
            For y As Integer = 0 To 1
                Assert.Equal(picture.GetPixel(x, y).ToArgb, back.GetPixel(x, y).ToArgb)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Document_IsStoredEncryptedAndComesBackWithItsBytesAndName()
        Dim original As String = Path.Combine(_folder, "letter.txt")
        File.WriteAllText(original, "Dear bank manager")

        Dim saved As EncryptedItem = ItemEncryptor.Instance().EncryptToFile(original, CryptoItemType.File, _folder, "doc1", original)
        ' The plain text's word must not appear in the stored file.
        Assert.DoesNotContain("bank", File.ReadAllText(Path.Combine(_folder, "doc1")))

        Dim back As EncryptedItem = ItemEncryptor.Instance().DecryptFromFile(Path.Combine(_folder, "doc1"))
        Assert.Equal(File.ReadAllBytes(original), back.Data)
        Assert.Equal(original, back.OriginalFileName)
    End Sub

    <Fact>
    Public Sub ExistingName_IsReusedAndItsFileOverwritten()
        Dim first As EncryptedItem = ItemEncryptor.Instance().EncryptToFile(New Bitmap(1, 1), CryptoItemType.Image, _folder, "", "")
        ' Passing the first item's name reuses it: the folder keeps a single file, and decrypting
        ' it gives the later 4 by 4 picture.
        Dim second As EncryptedItem = ItemEncryptor.Instance().EncryptToFile(New Bitmap(4, 4), CryptoItemType.Image, _folder, first.File, "")
        Assert.Equal(first.File, second.File)
        Assert.Single(Directory.GetFiles(_folder))
        Assert.Equal(4, ItemEncryptor.Instance().DecryptFromFile(Path.Combine(_folder, first.File)).GetImage.Width)
    End Sub

    <Fact>
    Public Sub MissingFile_RaisesFileNotFound_AndDeleteFileRemovesTheItemsFile()
        ' Decrypting a name with no file throws FileNotFoundException.
        Assert.Throws(Of FileNotFoundException)(Sub() ItemEncryptor.Instance().DecryptFromFile(Path.Combine(_folder, "none")))

        Dim saved As EncryptedItem = ItemEncryptor.Instance().EncryptToFile(New Bitmap(1, 1), CryptoItemType.Image, _folder, "", "")
        ' DeleteFile on the decrypted item removes its stored file, leaving the folder empty.
        ItemEncryptor.Instance().DecryptFromFile(Path.Combine(_folder, saved.File)).DeleteFile()
        Assert.Empty(Directory.GetFiles(_folder))
    End Sub

End Class
