Imports System.Drawing
Imports System.IO

''' <summary>
''' A decrypted picture or document and the file it is kept in. File is the bare file name: the
''' data folder can move, so callers store the name and join it to the folder of the day.
''' </summary>
Public Class EncryptedItem

    Private ReadOnly _folder As String
    Private ReadOnly _file As String
    Private ReadOnly _originalFileName As String
    Private ReadOnly _data As Byte()

    Friend Sub New(ByVal folder As String, ByVal file As String, ByVal originalFileName As String, ByVal data As Byte())
        _folder = folder
        _file = file
        _originalFileName = originalFileName
        _data = data
    End Sub

    Public ReadOnly Property File() As String
        Get
            Return _file
        End Get
    End Property

    ''' <summary>The document's own file name, as given when it was encrypted.</summary>
    Public ReadOnly Property OriginalFileName() As String
        Get
            Return _originalFileName
        End Get
    End Property

    ''' <summary>The decrypted content: the document's bytes, or the picture as PNG.</summary>
    Public ReadOnly Property Data() As Byte()
        Get
            Return _data
        End Get
    End Property

    Public Function GetImage() As Image
        ' GDI+ reads from the stream for as long as the image lives, so it stays open.
        Return Image.FromStream(New MemoryStream(_data))
    End Function

    Public Sub DeleteFile()
        IO.File.Delete(Path.Combine(_folder, _file))
    End Sub

End Class
