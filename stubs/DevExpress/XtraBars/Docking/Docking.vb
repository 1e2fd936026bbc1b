' Stand-in for DevExpress.XtraBars.Docking of the DevExpress WinForms controls: dock panels with a
' caption, shown docked, hidden, or in "auto-hide" as a collapsed caption strip that opens and
' closes when its caption is clicked.
Imports System.ComponentModel
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Public Class EndSizingEventArgs
        Inherits EventArgs

        Public Sub New(panel As DockPanel)
            Me.Panel = panel
        End Sub

        Public ReadOnly Property Panel As DockPanel
    End Class

    Public Class DockingOptions
        Public Property FloatOnDblClick As Boolean = True
        Public Property ShowCaptionImage As Boolean
    End Class

    Public Class DockPanelOptions
        Public Property AllowDockLeft As Boolean = True
        Public Property AllowDockRight As Boolean = True
        Public Property AllowDockTop As Boolean = True
        Public Property AllowFloating As Boolean = True
        Public Property FloatOnDblClick As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

    ''' <summary>The client area of a dock panel, where its content goes.</summary>
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>The strip at a form edge that holds auto-hidden dock panels.</summary>
    Public Class AutoHideContainer
        Inherits Panel
    End Class

    Public Class DockPanel
        Inherits Panel

        Private Const CaptionHeight As Integer = 22
        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .Height = CaptionHeight, .TextAlign = ContentAlignment.MiddleLeft,
            .ImageAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ControlDark, .ForeColor = SystemColors.ControlLightLight}
        Private _dockingStyle As DockingStyle = DockingStyle.Left
        Private _visibility As DockVisibility = DockVisibility.Visible
        Private _extent As Integer
        Private _expanded As Boolean
        Private _imageIndex As Integer = -1

        Public Sub New()
            Controls.Add(_caption)
            AddHandler _caption.Click, Sub() If _visibility = DockVisibility.AutoHide Then SetExpanded(Not _expanded)
        End Sub

        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public ReadOnly Property Options As New DockPanelOptions()
        ''' <summary>The manager whose Images give the caption image (set when the manager is initialised).</summary>
        Public Property DockManager As DockManager

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                _caption.Text = "  " & value
                MyBase.Text = value
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(value As Integer)
                _imageIndex = value
                ShowImage()
            End Set
        End Property

        Friend Sub ShowImage()
            Dim images As ImageCollection = If(DockManager Is Nothing, Nothing, TryCast(DockManager.Images, ImageCollection))
            _caption.Image = If(images Is Nothing, Nothing, images.Images.GetImage(_imageIndex))
        End Sub

        ''' <summary>The container for the panel's content (made on first use if the designer gave none).</summary>
        Public ReadOnly Property ControlContainer As ControlContainer
            Get
                Dim container As ControlContainer = Controls.OfType(Of ControlContainer)().FirstOrDefault()
                If container Is Nothing Then
                    container = New ControlContainer()
                    Controls.Add(container)
                End If
                Return container
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The content fills what the caption leaves: it must come before the caption in docking order.
            If TypeOf e.Control Is ControlContainer Then Controls.SetChildIndex(e.Control, 0)
        End Sub

        Public Shadows Property Dock As DockingStyle
            Get
                Return _dockingStyle
            End Get
            Set(value As DockingStyle)
                _dockingStyle = value
                PlaceInHost()
            End Set
        End Property

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            PlaceInHost()
        End Sub

        ''' <summary>Inside an auto-hide strip the panel fills it and the strip is docked; otherwise the panel docks itself.</summary>
        Private Sub PlaceInHost()
            Dim style As DockStyle = DockStyle.Fill
            Select Case _dockingStyle
                Case DockingStyle.Top : style = DockStyle.Top
                Case DockingStyle.Bottom : style = DockStyle.Bottom
                Case DockingStyle.Left : style = DockStyle.Left
                Case DockingStyle.Right : style = DockStyle.Right
            End Select
            If TypeOf Parent Is AutoHideContainer Then
                MyBase.Dock = DockStyle.Fill
                If Parent.Dock = DockStyle.None Then Parent.Dock = style
            Else
                MyBase.Dock = style
            End If
        End Sub

        Private ReadOnly Property Host As Control
            Get
                Return If(TypeOf Parent Is AutoHideContainer, Parent, Me)
            End Get
        End Property

        Private ReadOnly Property Vertical As Boolean
            Get
                Return _dockingStyle = DockingStyle.Left OrElse _dockingStyle = DockingStyle.Right
            End Get
        End Property

        ''' <summary>Visible: docked at full size; Hidden: not shown; AutoHide: only the caption, opened by a click on it.</summary>
        Public Property Visibility As DockVisibility
            Get
                Return _visibility
            End Get
            Set(value As DockVisibility)
                If _visibility <> DockVisibility.AutoHide OrElse _expanded Then
                    Dim size As Integer = If(Vertical, Math.Max(Host.Width, Width), Math.Max(Host.Height, Height))
                    If size > CaptionHeight Then _extent = size
                End If
                _visibility = value
                Host.Visible = (value <> DockVisibility.Hidden)
                SetExpanded(value = DockVisibility.Visible)
            End Set
        End Property

        Private Sub SetExpanded(expanded As Boolean)
            _expanded = expanded
            Dim size As Integer = If(expanded, Math.Max(_extent, 100), CaptionHeight)
            If Vertical Then Host.Width = size Else Host.Height = size
        End Sub

        ''' <summary>A resize of an open panel ends a sizing: the manager tells its listeners.</summary>
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _expanded AndAlso DockManager IsNot Nothing Then DockManager.OnEndSizing(Me)
        End Sub

        Friend Property Extent As Integer
            Get
                Return _extent
            End Get
            Set(value As Integer)
                _extent = value
            End Set
        End Property
    End Class

    Public Class AutoHideContainerCollection
        Inherits ObjectModel.Collection(Of AutoHideContainer)

        Public Sub AddRange(containers As AutoHideContainer())
            For Each c As AutoHideContainer In containers
                Add(c)
            Next
        End Sub
    End Class

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As ContainerControl
        ''' <summary>The images dock panels show in their captions (an ImageCollection).</summary>
        Public Property Images As Object
        Public ReadOnly Property AutoHideContainers As New AutoHideContainerCollection()
        Public ReadOnly Property DockingOptions As New DockingOptions()
        Public ReadOnly Property TopZIndexControls As New Specialized.StringCollection()

        Public Event EndSizing(sender As Object, e As EndSizingEventArgs)

        Friend Sub OnEndSizing(panel As DockPanel)
            RaiseEvent EndSizing(Me, New EndSizingEventArgs(panel))
        End Sub

        ''' <summary>The dock panels on the form (and in the auto-hide strips).</summary>
        Private Function Panels() As List(Of DockPanel)
            Dim found As New List(Of DockPanel)
            Dim roots As New List(Of Control)(AutoHideContainers)
            If Form IsNot Nothing Then roots.Add(Form)
            Dim pending As New Stack(Of Control)(roots)
            While pending.Count > 0
                Dim c As Control = pending.Pop()
                If TypeOf c Is DockPanel AndAlso Not found.Contains(CType(c, DockPanel)) Then found.Add(CType(c, DockPanel))
                For Each child As Control In c.Controls
                    pending.Push(child)
                Next
            End While
            Return found
        End Function

        ''' <summary>Writes each panel's name, visibility and size, one line per panel.</summary>
        Public Sub SaveLayoutToStream(stream As Stream)
            Dim writer As New StreamWriter(stream)
            For Each p As DockPanel In Panels()
                writer.WriteLine(String.Join("|", p.Name, p.Visibility.ToString(), p.Extent.ToString()))
            Next
            writer.Flush()
        End Sub

        ''' <summary>Reads what SaveLayoutToStream wrote; lines it cannot read (another program's layout) are skipped.</summary>
        Public Sub RestoreLayoutFromStream(stream As Stream)
            Dim byName As Dictionary(Of String, DockPanel) = Panels().Where(Function(p) p.Name.Length > 0).GroupBy(Function(p) p.Name).ToDictionary(Function(g) g.Key, Function(g) g.First())
            Dim reader As New StreamReader(stream)
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim parts As String() = line.Split("|"c)
                Dim panel As DockPanel = Nothing
                Dim visibility As DockVisibility, extent As Integer
                If parts.Length = 3 AndAlso byName.TryGetValue(parts(0), panel) AndAlso [Enum].TryParse(parts(1), visibility) AndAlso Integer.TryParse(parts(2), extent) Then
                    panel.Extent = extent
                    panel.Visibility = visibility
                End If
            Loop
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p As DockPanel In Panels()
                p.DockManager = Me
                p.ShowImage()
            Next
        End Sub
    End Class

End Namespace
