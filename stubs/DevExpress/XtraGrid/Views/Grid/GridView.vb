' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView of the DevExpress WinForms controls: the table
' view of a grid, with its appearances, options, grouping and summary settings and its events.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GroupFooterShowMode
        Hidden
        VisibleAlways
    End Enum

    <Flags>
    Public Enum ScrollStyleFlags
        None = 0
        LiveVertScroll = 1
    End Enum

    Public Class RowCellStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Class GridMenuItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As DXMenuItem)
            DXMenuItem = item
        End Sub

        Public ReadOnly Property DXMenuItem As DXMenuItem
        Public Property Handled As Boolean
    End Class

    ''' <summary>The appearances of a grid view, by part; enumerating gives each of them.</summary>
    Public Class GridViewAppearances
        Implements IEnumerable(Of AppearanceObject)

        Public ReadOnly Property HeaderPanel As New AppearanceObject("HeaderPanel")
        Public ReadOnly Property Row As New AppearanceObject("Row")
        Public ReadOnly Property OddRow As New AppearanceObject("OddRow")
        Public ReadOnly Property EvenRow As New AppearanceObject("EvenRow")
        Public ReadOnly Property FocusedRow As New AppearanceObject("FocusedRow")
        Public ReadOnly Property GroupRow As New AppearanceObject("GroupRow")
        Public ReadOnly Property GroupPanel As New AppearanceObject("GroupPanel")
        Public ReadOnly Property GroupFooter As New AppearanceObject("GroupFooter")
        Public ReadOnly Property FooterPanel As New AppearanceObject("FooterPanel")
        Public ReadOnly Property Preview As New AppearanceObject("Preview")

        Public Function GetEnumerator() As IEnumerator(Of AppearanceObject) Implements IEnumerable(Of AppearanceObject).GetEnumerator
            Return New List(Of AppearanceObject) From {HeaderPanel, Row, OddRow, EvenRow, FocusedRow, GroupRow, GroupPanel, GroupFooter, FooterPanel, Preview}.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class GridOptionsBehavior
        Public Property AutoExpandAllGroups As Boolean
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property AllowOnlyOneMasterRowExpanded As Boolean
        Public Property AllowZoomDetail As Boolean = True
        Public Property AutoZoomDetail As Boolean
    End Class

    Public Class GridOptionsMenu
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridView
        Inherits ColumnView

        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Public Event CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs)
        Public Event CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs)
        Public Event GridMenuItemClick(sender As Object, e As GridMenuItemClickEventArgs)
        Public Event GroupRowCollapsing(sender As Object, e As RowAllowEventArgs)
        ''' <summary>Raised after the user changes the column layout (width or order).</summary>
        Public Event Layout As EventHandler

        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior()
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection()
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection()
        Public Property GroupCount As Integer
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property GroupFormat As String = ""
        Public Property NewItemRowText As String = ""
        Public Property HorzScrollVisibility As ScrollVisibility
        Public Property ScrollStyle As ScrollStyleFlags

        Protected Overrides ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable
            End Get
        End Property

        Protected Overrides Sub AttachTable(table As DataGridView)
            AddHandler table.ColumnWidthChanged, Sub() If Not Building Then RaiseEvent Layout(Me, EventArgs.Empty)
            AddHandler table.ColumnDisplayIndexChanged, Sub() If Not Building Then RaiseEvent Layout(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ShowSettings(table As DataGridView)
            Appearance.Row.ApplyTo(table.DefaultCellStyle)
            Appearance.OddRow.ApplyTo(table.AlternatingRowsDefaultCellStyle)
            Appearance.HeaderPanel.ApplyTo(table.ColumnHeadersDefaultCellStyle)
            table.RowHeadersVisible = OptionsView.ShowIndicator
            table.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            table.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
        End Sub

        ''' <summary>Formats the cell, then lets RowCellStyle colour it.</summary>
        Protected Overrides Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            MyBase.FormatCell(sender, e)
            Dim column As GridColumn = ColumnOf(e.ColumnIndex)
            If column Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim style As New AppearanceObject()
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, column, style))
            style.ApplyTo(e.CellStyle)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>What a group row is drawn with.</summary>
    Public Class GridGroupRowInfo
        Public Property ButtonBounds As Rectangle
    End Class

End Namespace
