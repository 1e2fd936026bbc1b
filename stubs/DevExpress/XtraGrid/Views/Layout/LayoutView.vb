' Stand-in for DevExpress.XtraGrid.Views.Layout of the DevExpress WinForms controls: the card view of
' a grid and its card template; as a main view it shows its rows like a table.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout

Namespace DevExpress.XtraGrid.Views.Layout

    Public Enum CardsAlignment
        Center
        Near
    End Enum

    Public Enum FieldTextAlignMode
        AlignInGroups
        AutoSize
    End Enum

    Public Class LayoutViewAppearances
        Public ReadOnly Property Card As New AppearanceObject("Card")
        Public ReadOnly Property FieldCaption As New AppearanceObject("FieldCaption")
        Public ReadOnly Property FieldValue As New AppearanceObject("FieldValue")
    End Class

    Public Class LayoutViewOptionsBehavior
        Public Property AllowExpandCollapse As Boolean = True
        Public Property Editable As Boolean = True
    End Class

    Public Class LayoutViewOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class LayoutViewOptionsItemText
        Public Property AlignMode As FieldTextAlignMode
        Public Property TextToControlDistance As Integer
    End Class

    Public Class LayoutViewOptionsView
        Public Property CardsAlignment As CardsAlignment
        Public Property ShowCardCaption As Boolean = True
        Public Property ShowCardExpandButton As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowHeaderPanel As Boolean = True
    End Class

    Public Class LayoutViewField
        Inherits BaseLayoutItem
        Implements ComponentModel.ISupportInitialize

        Public Property EditorPreferredWidth As Integer

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutItemCollection
        Inherits ObjectModel.Collection(Of BaseLayoutItem)

        Public Sub AddRange(items As BaseLayoutItem())
            For Each item As BaseLayoutItem In items
                Add(item)
            Next
        End Sub
    End Class

    Public Class LayoutViewCard
        Inherits BaseLayoutItem
        Implements ComponentModel.ISupportInitialize

        Public Property ExpandButtonLocation As GroupElementLocation
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property Items As New LayoutItemCollection()
        Public ReadOnly Property OptionsItemText As New LayoutViewOptionsItemText()

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutView
        Inherits ColumnView

        Public ReadOnly Property Appearance As New LayoutViewAppearances()
        Public ReadOnly Property OptionsBehavior As New LayoutViewOptionsBehavior()
        Public ReadOnly Property OptionsCustomization As New LayoutViewOptionsCustomization()
        Public ReadOnly Property OptionsItemText As New LayoutViewOptionsItemText()
        Public ReadOnly Property OptionsView As New LayoutViewOptionsView()
        Public Property TemplateCard As LayoutViewCard
        Public Property CardMinSize As Size
        Public Property DetailHeight As Integer

        Protected Overrides ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable
            End Get
        End Property
    End Class

End Namespace
