' Stand-in for DevExpress.XtraWizard of the DevExpress WinForms controls: a wizard showing one page
' at a time, with a title band and Back / Next / Finish / Cancel buttons.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraWizard

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
    End Class

    Public MustInherit Class BaseWizardPage
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        ''' <summary>The line shown under the title.</summary>
        Friend Overridable ReadOnly Property Description As String
            Get
                Return ""
            End Get
        End Property
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage

        Public Property DescriptionText As String = ""

        Friend Overrides ReadOnly Property Description As String
            Get
                Return DescriptionText
            End Get
        End Property
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage

        Public Property IntroductionText As String = ""
        Public Property ProceedText As String = ""

        Friend Overrides ReadOnly Property Description As String
            Get
                Return IntroductionText
            End Get
        End Property
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage

        Public Property FinishText As String = ""
        Public Property ProceedText As String = ""

        Friend Overrides ReadOnly Property Description As String
            Get
                Return FinishText
            End Get
        End Property
    End Class

    Public Class WizardPageCollection
        Inherits ObjectModel.Collection(Of BaseWizardPage)

        Private ReadOnly _owner As WizardControl

        Friend Sub New(owner As WizardControl)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As BaseWizardPage())
            For Each page As BaseWizardPage In pages
                Add(page)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            MyBase.InsertItem(index, item)
            If Not _owner.Controls.Contains(item) Then _owner.Controls.Add(item)
            _owner.ShowPage()
        End Sub
    End Class

    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 48, .Padding = New Padding(8, 4, 8, 4), .BackColor = SystemColors.Window}
        Private ReadOnly _buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
        Private ReadOnly _cancel As New Button With {.Text = "Cancel"}
        Private ReadOnly _finish As New Button With {.Text = "&Finish"}
        Private ReadOnly _next As New Button With {.Text = "&Next >"}
        Private ReadOnly _back As New Button With {.Text = "< &Back"}
        Private _selectedPage As BaseWizardPage

        Public Event FinishClick(sender As Object, e As CancelEventArgs)
        Public Event CancelClick(sender As Object, e As CancelEventArgs)

        Public Sub New()
            Pages = New WizardPageCollection(Me)
            _buttons.Controls.AddRange(New Control() {_cancel, _finish, _next, _back})
            Controls.Add(_title)
            Controls.Add(_buttons)
            AddHandler _back.Click, Sub() [GoTo](-1)
            AddHandler _next.Click, Sub() [GoTo](1)
            AddHandler _finish.Click, Sub() RaiseEvent FinishClick(Me, New CancelEventArgs())
            AddHandler _cancel.Click, Sub() RaiseEvent CancelClick(Me, New CancelEventArgs())
            AddHandler Appearance.PageTitle.Changed, Sub() Appearance.PageTitle.ApplyTo(_title)
        End Sub

        Public ReadOnly Property Pages As WizardPageCollection
        Public ReadOnly Property Appearance As New WizardAppearanceCollection()
        Public Property FinishText As String = "&Finish"

        Public Property SelectedPage As BaseWizardPage
            Get
                Return _selectedPage
            End Get
            Set(value As BaseWizardPage)
                _selectedPage = value
                ShowPage()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' A page fills what the title and the buttons leave: it must come first in docking order.
            If TypeOf e.Control Is BaseWizardPage Then Controls.SetChildIndex(e.Control, 0)
        End Sub

        Private Sub [GoTo](direction As Integer)
            Dim index As Integer = Pages.IndexOf(_selectedPage) + direction
            If index >= 0 AndAlso index < Pages.Count Then SelectedPage = Pages(index)
        End Sub

        ''' <summary>Shows the selected page (the first one if none is) and sets the buttons for it.</summary>
        Friend Sub ShowPage()
            If _selectedPage Is Nothing OrElse Not Pages.Contains(_selectedPage) Then _selectedPage = Pages.FirstOrDefault()
            For Each page As BaseWizardPage In Pages
                page.Visible = (page Is _selectedPage)
            Next
            If _selectedPage Is Nothing Then Return
            _selectedPage.BringToFront()
            _title.Text = _selectedPage.Text & Environment.NewLine & _selectedPage.Description
            Dim index As Integer = Pages.IndexOf(_selectedPage)
            _back.Enabled = index > 0
            _next.Enabled = index < Pages.Count - 1
            _finish.Text = FinishText
            _finish.Visible = (TypeOf _selectedPage Is CompletionWizardPage OrElse index = Pages.Count - 1)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowPage()
        End Sub
    End Class

    Public Class WizardAppearanceCollection
        Public ReadOnly Property PageTitle As New AppearanceObject("PageTitle")
    End Class

End Namespace
