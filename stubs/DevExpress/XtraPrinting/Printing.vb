' Stand-in for DevExpress.XtraPrinting of the DevExpress WinForms controls: a Link builds a document
' by drawing "bricks" (texts and page information) into the marginal header, the detail and the
' marginal footer through BrickGraphics; ShowPreview shows the pages in a print preview.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace DevExpress.XtraPrinting

    ''' <summary>
    ''' Only None and All are defined here. DevExpress also has Left, Top, Right and Bottom for
    ''' single sides.
    ''' </summary>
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

    ''' <summary>
    ''' Only three members are defined here; DevExpress has more kinds of page information.
    ''' </summary>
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

        ''' <summary>
        ''' The sides argument is ignored, so no brick here ever gets a border. In DevExpress the
        ''' named sides are drawn around the brick.
        ''' </summary>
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

        ''' <summary>Shows the bricks on pages: header and footer bricks on every page, detail bricks down the pages.</summary>
        Friend Sub ShowPreview(owner As IWin32Window)
            ' Pages here have a fixed size and fixed margins, whatever the printer's page settings
            ' are. Detail bricks are split across pages by their position alone, so a brick on a
            ' page boundary can be cut through.
            PagePreview.Show(owner, "Print Preview", AddressOf DrawPage)
        End Sub

        Private Function DrawPage(g As Graphics, area As Rectangle, page As Rectangle, index As Integer) As Boolean
            Dim detail As List(Of TextBrick) = Graph.Bricks.Where(Function(b) b.Modifier = BrickModifier.Detail OrElse b.Modifier = BrickModifier.None).ToList()
            Dim pageCount As Integer = Math.Max(1, CInt(Math.Ceiling(detail.Select(Function(b) b.Rect.Bottom).DefaultIfEmpty(0).Max() / area.Height)))
            For Each b As TextBrick In Graph.Bricks
                Dim r As RectangleF = b.Rect
                Select Case b.Modifier
                    Case BrickModifier.MarginalHeader : r.Y += page.Top + 20
                    Case BrickModifier.MarginalFooter : r.Y += area.Bottom + 10
                    Case Else
                        r.Y += area.Top - index * area.Height
                        If r.Bottom < area.Top OrElse r.Top > area.Bottom Then Continue For
                End Select
                r.X += area.Left
                If b.AutoWidth OrElse r.Width <= 0 Then r.Width = area.Width
                If b.Modifier = BrickModifier.Detail OrElse b.Modifier = BrickModifier.None Then g.SetClip(area) Else g.ResetClip()
                Using format As New StringFormat(b.Format.Value)
                    If b.Alignment = BrickAlignment.Far Then format.Alignment = StringAlignment.Far
                    If b.Alignment = BrickAlignment.Center Then format.Alignment = StringAlignment.Center
                    Using brush As New SolidBrush(b.ForeColor)
                        g.DrawString(b.TextFor(index + 1, pageCount), b.Font, brush, r, format)
                    End Using
                End Using
            Next
            Return index + 1 < pageCount
        End Function
    End Class

    ''' <summary>
    ''' A print preview: the pages are drawn as pictures (so no printer is needed to look at them);
    ''' Print sends the same drawing to a printer.
    ''' </summary>
    Friend NotInheritable Class PagePreview
        ''' <summary>Draws one page (graphics, margin bounds, page bounds, page index); returns whether more pages follow.</summary>
        Friend Delegate Function PageDrawer(g As Graphics, area As Rectangle, page As Rectangle, index As Integer) As Boolean

        Private Sub New()
        End Sub

        Friend Shared Sub Show(owner As IWin32Window, title As String, draw As PageDrawer)
            Dim pageBounds As New Rectangle(0, 0, 850, 1100)
            Dim area As New Rectangle(100, 100, 650, 900)
            Dim pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            Dim more As Boolean = True
            ' The preview stops after 500 pages, even when the drawer reports that more pages
            ' follow.
            While more AndAlso pages.Controls.Count < 500
                Dim bmp As New Bitmap(pageBounds.Width, pageBounds.Height)
                bmp.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    more = draw(g, area, pageBounds, pages.Controls.Count)
                End Using
                pages.Controls.Add(New PictureBox With {.Image = bmp, .Size = bmp.Size, .Margin = New Padding(10)})
            End While
            Using form As New Form With {.Text = title, .Size = New Size(920, 720), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
                Dim tools As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                tools.Items.Add("&Print...", Nothing, Sub() Print(form, draw))
                tools.Items.Add("&Close", Nothing, Sub() form.Close())
                form.Controls.Add(pages)
                form.Controls.Add(tools)
                form.ShowDialog(owner)
            End Using
        End Sub

        Private Shared Sub Print(owner As Form, draw As PageDrawer)
            Try
                Using document As New PrintDocument(), dialog As New PrintDialog()
                    Dim index As Integer = 0
                    AddHandler document.BeginPrint, Sub() index = 0
                    AddHandler document.PrintPage, Sub(s, e)
                                                       e.HasMorePages = draw(e.Graphics, e.MarginBounds, e.PageBounds, index)
                                                       index += 1
                                                   End Sub
                    dialog.Document = document
                    If dialog.ShowDialog(owner) = DialogResult.OK Then document.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(owner, ex.Message, owner.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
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
