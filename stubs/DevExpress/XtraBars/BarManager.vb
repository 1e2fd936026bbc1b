' Stand-in for DevExpress.XtraBars.BarManager and its bars in the DevExpress WinForms controls: each
' bar is shown as a WinForms MenuStrip (the main menu) or ToolStrip in its dock control, with the
' items its LinksPersistInfo names; a click on an item raises ItemClick on the item and the manager.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        PaintStyle = 1
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, link As Object)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        ''' <summary>The menu or tool strip entry that was clicked.</summary>
        Public ReadOnly Property Link As Object
    End Class

    Public Class ListItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, index As Integer)
            Me.Item = item
            Me.Index = index
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Index As Integer
    End Class

    ''' <summary>One entry of a bar or sub-menu: the item, whether a separator goes before it, and its paint style.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item)
            If (userDefine And BarLinkUserDefines.PaintStyle) <> 0 Then Me.PaintStyle = paintStyle
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean, mostRecentlyUsed As Boolean,
                       visible As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, paintStyle)
            Me.BeginGroup = beginGroup
            Me.Visible = visible
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public ReadOnly Property Visible As Boolean = True
        Public ReadOnly Property PaintStyle As BarItemPaintStyle? = Nothing
    End Class

    Public Class LinksInfo
        Inherits ObjectModel.Collection(Of LinkPersistInfo)

        Public Sub AddRange(links As LinkPersistInfo())
            For Each link As LinkPersistInfo In links
                Add(link)
            Next
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A tool bar or the main menu of a BarManager.</summary>
    Public Class Bar
        Private _strip As ToolStrip
        Private _visible As Boolean = True

        Friend Manager As BarManager

        Public Sub New()
            AddHandler Appearance.Changed, Sub() If _strip IsNot Nothing Then Appearance.ApplyTo(_strip)
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public ReadOnly Property OptionsBar As New BarOptions()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If _strip IsNot Nothing Then _strip.Visible = value
            End Set
        End Property

        ''' <summary>Makes (or refills) the strip of this bar and puts it into its dock control.</summary>
        Friend Sub Build()
            Dim isMainMenu As Boolean = Manager IsNot Nothing AndAlso Manager.MainMenu Is Me
            If _strip Is Nothing Then
                _strip = If(isMainMenu, New MenuStrip(), New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden})
                _strip.Text = Text
                _strip.Tag = Me
                _strip.Dock = System.Windows.Forms.DockStyle.Top
                Appearance.ApplyTo(_strip)
                Dim target As BarDockControl = DockControl()
                If target IsNot Nothing Then target.AddBar(_strip)
                Dim form As Form = TryCast(Manager.Form, Form)
                If isMainMenu AndAlso form IsNot Nothing Then form.MainMenuStrip = CType(_strip, MenuStrip)
            End If
            _strip.SuspendLayout()
            _strip.Items.Clear()
            BarLinks.Fill(_strip.Items, LinksPersistInfo, If(isMainMenu, LinkPlace.MainMenu, LinkPlace.Toolbar))
            _strip.ResumeLayout()
            _strip.Visible = _visible
        End Sub

        Private Function DockControl() As BarDockControl
            If DockStyle = BarDockStyle.Standalone Then Return StandaloneBarDockControl
            Dim wanted As System.Windows.Forms.DockStyle = If(DockStyle = BarDockStyle.Bottom, System.Windows.Forms.DockStyle.Bottom,
                If(DockStyle = BarDockStyle.Left, System.Windows.Forms.DockStyle.Left, If(DockStyle = BarDockStyle.Right, System.Windows.Forms.DockStyle.Right, System.Windows.Forms.DockStyle.Top)))
            Return Manager.DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = wanted)
        End Function
    End Class

    Public Class Bars
        Inherits ObjectModel.Collection(Of Bar)

        Private ReadOnly _manager As BarManager

        Friend Sub New(manager As BarManager)
            _manager = manager
        End Sub

        Public Sub AddRange(bars As Bar())
            For Each bar As Bar In bars
                Add(bar)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            MyBase.InsertItem(index, item)
            item.Manager = _manager
        End Sub
    End Class

    Public Class BarItems
        Inherits ObjectModel.Collection(Of BarItem)

        Private ReadOnly _manager As BarManager

        Friend Sub New(manager As BarManager)
            _manager = manager
        End Sub

        Public Sub AddRange(items As BarItem())
            For Each item As BarItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            item.Manager = _manager
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>Raised for a click on any item of this manager.</summary>
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Sub New()
            Bars = New Bars(Me)
            Items = New BarItems(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As Bars
        Public ReadOnly Property Items As BarItems
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection()
        Public Property Form As Control
        Public Property MainMenu As Bar
        Public Property DockManager As Docking.DockManager
        Public Property MaxItemId As Integer
        Public Property AllowCustomization As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Builds the strips of all bars once the designer has set everything up.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each bar As Bar In Bars
                bar.Build()
            Next
        End Sub
    End Class

    ''' <summary>The area at an edge of a form where bars are docked; its height follows the bars in it.</summary>
    Public Class BarDockControl
        Inherits Panel

        Public Sub New()
            Size = Size.Empty
        End Sub

        Friend Overridable Sub AddBar(strip As ToolStrip)
            Controls.Add(strip)
            strip.BringToFront()
            AddHandler strip.VisibleChanged, Sub() FitToBars()
            AddHandler strip.SizeChanged, Sub() FitToBars()
            FitToBars()
        End Sub

        Protected Overridable Sub FitToBars()
            Dim total As Integer = 0
            ' A bar's own Visible counts: its strip reads as hidden while this control is.
            For Each c As Control In Controls
                If CType(c.Tag, Bar).Visible Then total += c.Height
            Next
            ' Hidden, not sized to 0, when no bar shows: Mono does not show a control grown back from 0 again.
            If Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom Then
                If total > 0 Then Height = total
                Visible = total > 0
            End If
            ' The parent lays its docked controls out again: else bars that show once a hidden parent shows
            ' stay over the controls docked under them.
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub
    End Class

    ''' <summary>A dock area placed anywhere on a form; it keeps the size it is given.</summary>
    Public Class StandaloneBarDockControl
        Inherits BarDockControl

        Protected Overrides Sub FitToBars()
        End Sub
    End Class

    ''' <summary>A container shown as the drop-down of a BarButtonItem (its DropDownControl).</summary>
    Public Class PopupControlContainer
        Inherits Panel

        Private _dropDown As ToolStripDropDown

        Public Property ShowSizeGrip As Boolean

        ''' <summary>The drop-down that hosts this container.</summary>
        Friend ReadOnly Property DropDown As ToolStripDropDown
            Get
                If _dropDown Is Nothing Then
                    _dropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
                    _dropDown.Items.Add(New ToolStripControlHost(Me) With {.AutoSize = False, .Size = Size, .Margin = Padding.Empty})
                End If
                Return _dropDown
            End Get
        End Property

        Public Sub ShowPopup(location As Point)
            DropDown.Show(location)
        End Sub

        Public Sub HidePopup()
            If _dropDown IsNot Nothing Then _dropDown.Close()
        End Sub
    End Class

End Namespace
