' Stand-in for DevExpress.XtraEditors.SplitContainerControl of the DevExpress WinForms controls: two
' panels side by side with a movable splitter; PanelVisibility shows both or only one of them.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum

    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum

    ''' <summary>One of the two panels of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
    End Class

    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _panel1 As New SplitGroupPanel With {.Dock = DockStyle.Left, .Width = 100}
        Private ReadOnly _panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        Private ReadOnly _splitter As New Splitter With {.Dock = DockStyle.Left, .Width = 5}
        Private _visibility As SplitPanelVisibility

        Public Sub New()
            ' Docking runs from the last child to the first: Panel1 at the left, the splitter, Panel2 in the rest.
            Controls.Add(_panel2)
            Controls.Add(_splitter)
            Controls.Add(_panel1)
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return _panel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return _panel2
            End Get
        End Property

        Public Property FixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1

        ''' <summary>The width of Panel1, i.e. where the splitter stands from the left.</summary>
        Public Property SplitterPosition As Integer
            Get
                Return _panel1.Width
            End Get
            Set(value As Integer)
                _panel1.Width = Math.Max(0, value)
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return _visibility
            End Get
            Set(value As SplitPanelVisibility)
                _visibility = value
                SuspendLayout()
                _panel1.Visible = (value <> SplitPanelVisibility.Panel2)
                _panel2.Visible = (value <> SplitPanelVisibility.Panel1)
                _splitter.Visible = (value = SplitPanelVisibility.Both)
                _panel1.Dock = If(value = SplitPanelVisibility.Panel1, DockStyle.Fill, DockStyle.Left)
                ResumeLayout()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
