' Stand-in for DevExpress.Utils.ImageCollection of the DevExpress WinForms controls: a component
' holding a list of images (read from a designer resource) that controls draw by index.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization

Namespace DevExpress.Utils

    ''' <summary>
    ''' The images of an ImageCollection as a designer resource. In a .resx it is written as text
    ''' (type "DevExpress.Utils.ImageCollectionStreamer, DevExpress"): empty for no images, or the
    ''' Base64 of a PNG strip of square images side by side.
    ''' </summary>
    <Serializable, TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)

        Public Sub New()
        End Sub

        Public Sub New(strip As Image)
            Dim side As Integer = strip.Height
            If side = 0 Then Return
            For x As Integer = 0 To strip.Width - side Step side
                Dim tile As New Bitmap(side, side)
                Using g As Graphics = Graphics.FromImage(tile)
                    g.DrawImage(strip, New Rectangle(0, 0, side, side), New Rectangle(x, 0, side, side), GraphicsUnit.Pixel)
                End Using
                Images.Add(tile)
            Next
        End Sub
    End Class

    Public Class ImageCollectionStreamerConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim text As String = TryCast(value, String)
            If text Is Nothing Then Return MyBase.ConvertFrom(context, culture, value)
            If text.Trim.Length = 0 Then Return New ImageCollectionStreamer()
            Using stream As New IO.MemoryStream(Convert.FromBase64String(text.Trim))
                Return New ImageCollectionStreamer(Image.FromStream(stream))
            End Using
        End Function
    End Class

    ''' <summary>The image list of an ImageCollection.</summary>
    Public Class Images
        Inherits List(Of Image)

        ''' <summary>Names an image; the program looks its images up by index only.</summary>
        Public Sub SetKeyName(index As Integer, name As String)
        End Sub

        ''' <summary>The image at an index, or Nothing when there is none.</summary>
        Public Function GetImage(index As Integer) As Image
            If index < 0 OrElse index >= Count Then Return Nothing
            Return Me(index)
        End Function
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Images As New Images()

        Public WriteOnly Property ImageStream As ImageCollectionStreamer
            Set(value As ImageCollectionStreamer)
                Images.Clear()
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property

        ''' <summary>The images as a WinForms image list, for controls that draw from one.</summary>
        Friend Function ToImageList() As System.Windows.Forms.ImageList
            Dim list As New System.Windows.Forms.ImageList With {.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit}
            If Images.Count > 0 Then list.ImageSize = Images(0).Size
            For Each img As Image In Images
                list.Images.Add(img)
            Next
            Return list
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
