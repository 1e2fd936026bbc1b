' Stand-in for the bar items of DevExpress.XtraBars in the DevExpress WinForms controls: each item
' makes the WinForms menu or tool-strip entries ("links") that show it, and keeps their caption,
' glyph, state and visibility in step with its own.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' Only two values are imitated here; DevExpress also has OnlyInCustomizing and OnlyInRuntime.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        CaptionGlyph
    End Enum

    Public Enum BarButtonStyle
        [Default]
        DropDown
    End Enum

    Public Enum BarStaticItemSize
        None
        Spring
    End Enum

    Public Enum MenuDrawMode
        [Default]
        LargeImagesText
    End Enum

    ''' <summary>Where a link is shown: on the main menu, on a tool bar, or inside a drop-down menu.</summary>
    Friend Enum LinkPlace
        MainMenu
        Toolbar
        DropDown
    End Enum

    Friend Module BarLinks
        ''' <summary>Adds the links of a bar or sub-menu to a WinForms item list.</summary>
        Friend Sub Fill(target As ToolStripItemCollection, links As LinksInfo, place As LinkPlace)
            For Each info As LinkPersistInfo In links
                If info.Item Is Nothing OrElse Not info.Visible Then Continue For
                If info.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                For Each link As ToolStripItem In info.Item.CreateLinks(place)
                    target.Add(link)
                Next
            Next
        End Sub
    End Module

    Public MustInherit Class BarItem
        Inherits Component

        Private ReadOnly _links As New List(Of ToolStripItem)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _glyph As Image
        Private _hint As String = ""

        Friend Manager As BarManager

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Border As BorderStyles

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : UpdateLinks()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : UpdateLinks()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : UpdateLinks()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(value As Image)
                _glyph = value : UpdateLinks()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return _hint
            End Get
            Set(value As String)
                _hint = If(value, "") : UpdateLinks()
            End Set
        End Property

        ''' <summary>The entries that show this item at one place (one for most items).</summary>
        Friend Overridable Function CreateLinks(place As LinkPlace) As IEnumerable(Of ToolStripItem)
            Dim link As ToolStripItem = CreateLink(place)
            AddHandler link.Click, Sub() PerformClick(link)
            _links.Add(link)
            UpdateLink(link)
            Return {link}
        End Function

        Friend Overridable Function CreateLink(place As LinkPlace) As ToolStripItem
            If place = LinkPlace.Toolbar Then Return New ToolStripButton()
            Return New ToolStripMenuItem()
        End Function

        ''' <summary>Raises ItemClick on the item and on its manager.</summary>
        Protected Sub PerformClick(link As Object)
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
        End Sub

        Protected Sub UpdateLinks()
            _links.RemoveAll(Function(l) l.IsDisposed OrElse l.Owner Is Nothing)
            For Each link As ToolStripItem In _links
                UpdateLink(link)
            Next
        End Sub

        Protected Overridable Sub UpdateLink(link As ToolStripItem)
            link.Text = _caption
            link.Image = _glyph
            ' The display style depends only on whether a glyph and a caption are set, and
            ' PaintStyle is ignored. In DevExpress, Standard shows only the glyph of such an item
            ' on a tool bar, and CaptionGlyph shows both.
            link.DisplayStyle = If(_glyph IsNot Nothing AndAlso _caption.Length > 0, ToolStripItemDisplayStyle.ImageAndText,
                                   If(_glyph IsNot Nothing, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.Text))
            link.ToolTipText = _hint
            link.Enabled = _enabled
            link.Available = (_visibility <> BarItemVisibility.Never)
            link.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Private _dropDownControl As PopupControlContainer
        Private _dropDownEnabled As Boolean = True

        Public Property ButtonStyle As BarButtonStyle

        ''' <summary>The container shown when the button's drop-down opens.</summary>
        Public Property DropDownControl As PopupControlContainer
            Get
                Return _dropDownControl
            End Get
            Set(value As PopupControlContainer)
                _dropDownControl = value : UpdateLinks()
            End Set
        End Property

        Public Property DropDownEnabled As Boolean
            Get
                Return _dropDownEnabled
            End Get
            Set(value As Boolean)
                _dropDownEnabled = value : UpdateLinks()
            End Set
        End Property

        Friend Overrides Function CreateLink(place As LinkPlace) As ToolStripItem
            If ButtonStyle = BarButtonStyle.DropDown AndAlso place = LinkPlace.Toolbar Then Return New ToolStripSplitButton()
            Return MyBase.CreateLink(place)
        End Function

        Protected Overrides Sub UpdateLink(link As ToolStripItem)
            MyBase.UpdateLink(link)
            Dim dropDownLink As ToolStripDropDownItem = TryCast(link, ToolStripDropDownItem)
            If dropDownLink IsNot Nothing AndAlso ButtonStyle = BarButtonStyle.DropDown AndAlso _dropDownControl IsNot Nothing AndAlso _dropDownEnabled Then
                dropDownLink.DropDown = _dropDownControl.DropDown
            End If
        End Sub
    End Class

    ''' <summary>An item holding links of its own, shown as a sub-menu; its entries are made afresh each time it opens.</summary>
    Public MustInherit Class BarCustomContainerItem
        Inherits BarItem

        Public ReadOnly Property LinksPersistInfo As New LinksInfo()

        ''' <summary>Raised when the item's menu opens, before its links are shown.</summary>
        Public Event Popup As EventHandler

        Friend Overrides Function CreateLink(place As LinkPlace) As ToolStripItem
            Dim link As ToolStripDropDownItem = If(place = LinkPlace.Toolbar, CType(New ToolStripDropDownButton(), ToolStripDropDownItem), New ToolStripMenuItem())
            BarLinks.Fill(link.DropDownItems, LinksPersistInfo, LinkPlace.DropDown)
            AddHandler link.DropDownOpening, Sub()
                                                 RaiseEvent Popup(Me, EventArgs.Empty)
                                                 link.DropDownItems.Clear()
                                                 BarLinks.Fill(link.DropDownItems, LinksPersistInfo, LinkPlace.DropDown)
                                             End Sub
            Return link
        End Function
    End Class

    Public Class BarSubItem
        Inherits BarCustomContainerItem

        Public Property MenuDrawMode As MenuDrawMode
    End Class

    Public Class BarLinkContainerItem
        Inherits BarCustomContainerItem

        Public Property MenuBarWidth As Integer
    End Class

    ''' <summary>A list of strings; inside a menu each string is an entry, elsewhere they drop down from the caption.</summary>
    Public Class BarListItem
        Inherits BarItem

        Public Event ListItemClick(sender As Object, e As ListItemClickEventArgs)

        Public ReadOnly Property Strings As New ListItemStrings()

        Friend Overrides Function CreateLinks(place As LinkPlace) As IEnumerable(Of ToolStripItem)
            If place <> LinkPlace.DropDown Then Return MyBase.CreateLinks(place)
            Return StringLinks()
        End Function

        Friend Overrides Function CreateLink(place As LinkPlace) As ToolStripItem
            Dim link As ToolStripDropDownItem = If(place = LinkPlace.Toolbar, CType(New ToolStripDropDownButton(), ToolStripDropDownItem), New ToolStripMenuItem())
            link.DropDownItems.AddRange(StringLinks().ToArray())
            AddHandler link.DropDownOpening, Sub()
                                                 link.DropDownItems.Clear()
                                                 link.DropDownItems.AddRange(StringLinks().ToArray())
                                             End Sub
            Return link
        End Function

        Private Function StringLinks() As List(Of ToolStripItem)
            Dim links As New List(Of ToolStripItem)
            For i As Integer = 0 To Strings.Count - 1
                Dim index As Integer = i
                Dim entry As New ToolStripMenuItem(Convert.ToString(Strings(i))) With {.Enabled = Enabled}
                AddHandler entry.Click, Sub()
                                            RaiseEvent ListItemClick(Me, New ListItemClickEventArgs(Me, index))
                                            PerformClick(entry)
                                        End Sub
                links.Add(entry)
            Next
            Return links
        End Function
    End Class

    ''' <summary>The strings of a BarListItem.</summary>
    Public Class ListItemStrings
        Inherits ObjectModel.Collection(Of Object)

        Public Sub AddRange(items As ICollection)
            For Each item As Object In items
                Add(item)
            Next
        End Sub
    End Class

    ''' <summary>A static caption.</summary>
    Public Class BarStaticItem
        Inherits BarItem

        Public Property AutoSize As BarStaticItemSize
        Public Property Width As Integer
        Public Property TextAlignment As StringAlignment

        ''' <summary>
        ''' The label shows only the caption: AutoSize, Width and TextAlignment are stored but never
        ''' applied, so Spring does not stretch the item across the bar as it does in DevExpress.
        ''' </summary>
        Friend Overrides Function CreateLink(place As LinkPlace) As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    ''' <summary>An item hosting an in-place editor; shown by its caption.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Public Property Edit As RepositoryItem
        Public Property AutoFillWidth As Boolean
        Public Property EditValue As Object

        ''' <summary>
        ''' Only the caption is shown, as a label: no editor from Edit is hosted and EditValue is
        ''' merely kept. DevExpress places the repository item's editor in the bar.
        ''' </summary>
        Friend Overrides Function CreateLink(place As LinkPlace) As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

End Namespace
