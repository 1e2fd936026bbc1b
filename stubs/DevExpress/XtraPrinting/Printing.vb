' Stand-in for DevExpress.XtraPrinting of the DevExpress WinForms controls: a Link builds a document
' by drawing "bricks" (texts and page information) into the marginal header, the detail and the
' marginal footer through BrickGraphics; ShowPreview shows the pages in a print preview.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace DevExpress.XtraPrinting

    <Flags>
    Public Enum BorderSide
        None = 0
        All = 15
    End Enum

    Public Enum BrickAlignment
        None
        Near
        Center
        Far
    End Enum

    Public Enum BrickModifier
        None
        MarginalHeader
        MarginalFooter
        Detail
    End Enum

    Public Enum PageInfo
        None
        NumberOfTotal
        DateTime
    End Enum

    Public Class BrickStringFormat
        Public Sub New()
            Me.New(New StringFormat())
        End Sub

        Private Sub New(format As StringFormat)
            Value = format
        End Sub

        Friend ReadOnly Property Value As StringFormat

        ''' <summary>A copy of this format with another vertical alignment.</summary>
        Public Function ChangeLineAlignment(alignment As StringAlignment) As BrickStringFormat
            Dim copy As New StringFormat(Value) With {.LineAlignment = alignment}
            Return New BrickStringFormat(copy)
        End Function
    End Class

    Public Class TextBrick
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Rect As RectangleF
        Public Property Format As BrickStringFormat
        Public Property Alignment As BrickAlignment
        Public Property AutoWidth As Boolean
        Friend Property Modifier As BrickModifier

        ''' <summary>The text to print on a page.</summary>
        Friend Overridable Function TextFor(page As Integer, pageCount As Integer) As String
            Return Text
        End Function
    End Class

    Public Class PageInfoBrick
        Inherits TextBrick

        Public Property PageInfo As PageInfo

        ''' <summary>The pattern filled with the page number and count, or the date; a pattern without "{0}" gets the value appended.</summary>
        Friend Overrides Function TextFor(page As Integer, pageCount As Integer) As String
            Dim pattern As String = If(Text, "")
            If PageInfo = PageInfo.NumberOfTotal Then
                Return If(pattern.Contains("{0"), String.Format(pattern, page, pageCount), (pattern & " " & page & " / " & pageCount).Trim())
            End If
            If PageInfo = PageInfo.DateTime AndAlso pattern.Contains("{0") Then Return String.Format(pattern, Date.Now)
            Return If(pattern.Length > 0, pattern, Date.Now.ToString())
        End Function
    End Class

    ''' <summary>The drawing surface of a document: bricks drawn now go to the part named by Modifier.</summary>
    Public Class BrickGraphics
        Friend ReadOnly Bricks As New List(Of TextBrick)

        Public Property Font As Font = SystemFonts.DefaultFont
        Public Property ForeColor As Color = Color.Black
        Public Property StringFormat As New BrickStringFormat()
        Public Property Modifier As BrickModifier = BrickModifier.Detail

        Public Function DrawString(text As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As TextBrick
            Return Add(New TextBrick With {.Text = text}, foreColor, rect)
        End Function

        Public Function DrawPageInfo(pageInfo As PageInfo, format As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As PageInfoBrick
            Return CType(Add(New PageInfoBrick With {.PageInfo = pageInfo, .Text = format}, foreColor, rect), PageInfoBrick)
        End Function

        Private Function Add(brick As TextBrick, foreColor As Color, rect As RectangleF) As TextBrick
            brick.Font = Font
            brick.ForeColor = foreColor
            brick.Rect = rect
            brick.Format = StringFormat
            brick.Modifier = Modifier
            Bricks.Add(brick)
            Return brick
        End Function
    End Class

    Public Class PrintingSystem
        Inherits Component

        Public ReadOnly Property Graph As New BrickGraphics()

        ''' <summary>Prints the bricks: header and footer bricks on every page, detail bricks down the pages.</summary>
        Friend Sub ShowPreview(owner As IWin32Window)
            Dim page As Integer = 0, pageCount As Integer = 1
            Using document As New PrintDocument()
                AddHandler document.BeginPrint, Sub() page = 0
                AddHandler document.PrintPage,
                    Sub(s, e)
                        page += 1
                        Dim area As Rectangle = e.MarginBounds
                        Dim detail As List(Of TextBrick) = Graph.Bricks.Where(Function(b) b.Modifier = BrickModifier.Detail OrElse b.Modifier = BrickModifier.None).ToList()
                        pageCount = Math.Max(1, CInt(Math.Ceiling(detail.Select(Function(b) b.Rect.Bottom).DefaultIfEmpty(0).Max() / area.Height)))
                        For Each b As TextBrick In Graph.Bricks
                            Dim r As RectangleF = b.Rect
                            Select Case b.Modifier
                                Case BrickModifier.MarginalHeader : r.Y += e.PageBounds.Top + 20
                                Case BrickModifier.MarginalFooter : r.Y += area.Bottom + 10
                                Case Else
                                    r.Y += area.Top - (page - 1) * area.Height
                                    If r.Bottom < area.Top OrElse r.Top > area.Bottom Then Continue For
                            End Select
                            r.X += area.Left
                            Dim text As String = b.TextFor(page, pageCount)
                            If b.AutoWidth OrElse r.Width <= 0 Then r.Width = area.Width
                            Using format As New StringFormat(b.Format.Value)
                                If b.Alignment = BrickAlignment.Far Then format.Alignment = StringAlignment.Far
                                If b.Alignment = BrickAlignment.Center Then format.Alignment = StringAlignment.Center
                                Using brush As New SolidBrush(b.ForeColor)
                                    e.Graphics.DrawString(text, b.Font, brush, r, format)
                                End Using
                            End Using
                        Next
                        e.HasMorePages = page < pageCount
                    End Sub
                Using preview As New PrintPreviewDialog With {.Document = document, .Width = 800, .Height = 600}
                    preview.ShowDialog(owner)
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>Builds a document; derived links draw its parts in the Create* methods.</summary>
    Public Class Link
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub New(ps As PrintingSystem)
            PrintingSystem = ps
        End Sub

        Public Property PrintingSystem As PrintingSystem

        ''' <summary>Draws the marginal header, the detail and the marginal footer into the printing system.</summary>
        Public Overridable Sub CreateDocument(ps As PrintingSystem)
            ps.Graph.Bricks.Clear()
            ps.Graph.Modifier = BrickModifier.MarginalHeader
            CreateMarginalHeader(ps.Graph)
            ps.Graph.Modifier = BrickModifier.Detail
            CreateDetail(ps.Graph)
            ps.Graph.Modifier = BrickModifier.MarginalFooter
            CreateMarginalFooter(ps.Graph)
        End Sub

        Protected Overridable Sub CreateMarginalHeader(graph As BrickGraphics)
        End Sub

        Protected Overridable Sub CreateDetail(graph As BrickGraphics)
        End Sub

        Protected Overridable Sub CreateMarginalFooter(graph As BrickGraphics)
        End Sub

        ''' <summary>Builds the document and shows it in a print preview.</summary>
        Public Sub ShowPreview()
            If PrintingSystem Is Nothing Then PrintingSystem = New PrintingSystem()
            CreateDocument(PrintingSystem)
            PrintingSystem.ShowPreview(Nothing)
        End Sub
    End Class

End Namespace
