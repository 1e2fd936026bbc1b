' Stand-in for DevExpress.XtraGrid.Views.Base of the DevExpress WinForms controls: the views of a
' grid. A column view shows the rows of the grid's data source in the grid's DataGridView, with its
' columns; row handles are the rows' positions in the bound list (negative: no row).
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ScrollVisibility
        Auto
        Never
    End Enum

    Public Enum ShowFilterPanelMode
        [Default]
        Never
    End Enum

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class RowAllowEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public Property Allow As Boolean = True
    End Class

    Public Class RowObjectCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, info As Object)
            Me.RowHandle = rowHandle
            Me.Info = info
        End Sub

        Public ReadOnly Property RowHandle As Integer
        ''' <summary>What is drawn (a GridGroupRowInfo for a group row).</summary>
        Public ReadOnly Property Info As Object
        Public Property Handled As Boolean
    End Class

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property ViewCaption As String = ""
        Public Property GridControl As GridControl

        ''' <summary>Shows the grid's data in the grid control.</summary>
        Friend MustOverride Sub Attach(grid As GridControl)

        ''' <summary>Writes the view's layout (its columns' visibility, order and width).</summary>
        Public Overridable Sub SaveLayoutToStream(stream As Stream)
        End Sub

        ''' <summary>Reads a layout written by SaveLayoutToStream; what it cannot read is skipped.</summary>
        Public Overridable Sub RestoreLayoutFromStream(stream As Stream)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class ColumnView
        Inherits BaseView

        Private _table As DataGridView
        Private _lastRow As Integer = Integer.MinValue
        Private _refreshPending As Boolean
        Private _editor As Control
        Private _building As Boolean

        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event CellValueChanging(sender As Object, e As CellValueChangedEventArgs)
        Public Event FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Public Event ShowingEditor(sender As Object, e As CancelEventArgs)

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public Property Images As Object

        ''' <summary>Whether the view's cells can be edited.</summary>
        Protected MustOverride ReadOnly Property Editable As Boolean

        Protected ReadOnly Property Table As DataGridView
            Get
                Return _table
            End Get
        End Property

        Friend Overrides Sub Attach(grid As GridControl)
            If _table IsNot grid.Table Then
                _table = grid.Table
                AddHandler _table.CellValueChanged, Sub(s, e) If e.RowIndex >= 0 Then RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, ColumnOf(e.ColumnIndex), _table(e.ColumnIndex, e.RowIndex).Value))
                AddHandler _table.CellBeginEdit, Sub(s, e)
                                                     Dim args As New CancelEventArgs()
                                                     RaiseEvent ShowingEditor(Me, args)
                                                     e.Cancel = args.Cancel
                                                 End Sub
                AddHandler _table.EditingControlShowing, Sub(s, e) WatchEditor(e.Control)
                AddHandler _table.CurrentCellChanged, Sub() NoteFocusedRow()
                AddHandler _table.CellFormatting, AddressOf FormatCell
                AddHandler _table.HandleCreated, Sub() RefreshColumns()
                AttachTable(_table)
            End If
            ShowSettings(_table)
            _building = True
            _table.DataSource = grid.DataSource
            If Columns.Count = 0 AndAlso grid.DataSource IsNot Nothing Then PopulateColumns(grid.DataSource)
            BuildColumns()
        End Sub

        ''' <summary>Lets a derived view hook the events of the grid it draws into.</summary>
        Protected Overridable Sub AttachTable(table As DataGridView)
        End Sub

        ''' <summary>Lets a derived view show its appearance and options on the grid it draws into.</summary>
        Protected Overridable Sub ShowSettings(table As DataGridView)
        End Sub

        ''' <summary>Whether the grid's columns are being made afresh.</summary>
        Protected ReadOnly Property Building As Boolean
            Get
                Return _building
            End Get
        End Property

        Private Sub WatchEditor(editor As Control)
            If _editor IsNot Nothing Then RemoveHandler _editor.TextChanged, AddressOf EditorTextChanged
            _editor = editor
            AddHandler _editor.TextChanged, AddressOf EditorTextChanged
        End Sub

        Private Sub EditorTextChanged(sender As Object, e As EventArgs)
            If _table.CurrentCell Is Nothing OrElse Not _table.IsCurrentCellInEditMode Then Return
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(FocusedRowHandle, ColumnOf(_table.CurrentCell.ColumnIndex), _editor.Text))
        End Sub

        Private Sub NoteFocusedRow()
            If _building Then Return
            Dim row As Integer = FocusedRowHandle
            If row = _lastRow Then Return
            Dim previous As Integer = _lastRow
            _lastRow = row
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(previous, row))
        End Sub

        Protected Overridable Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim column As GridColumn = ColumnOf(e.ColumnIndex)
            If column Is Nothing OrElse e.RowIndex < 0 Then Return
            If column.DisplayFormat.FormatString.Length > 0 AndAlso e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) Then
                e.Value = column.DisplayFormat.Format(e.Value)
                e.FormattingApplied = True
            End If
        End Sub

        Protected Function ColumnOf(index As Integer) As GridColumn
            If _table Is Nothing OrElse index < 0 OrElse index >= _table.Columns.Count Then Return Nothing
            Return TryCast(_table.Columns(index).Tag, GridColumn)
        End Function

        ''' <summary>The visible columns in display order.</summary>
        Friend Function ShownColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ''' <summary>Shows column changes; several changes in a row are shown together.</summary>
        Friend Sub RefreshColumns()
            If _table Is Nothing OrElse _refreshPending Then Return
            If Not _table.IsHandleCreated Then Return
            _refreshPending = True
            _table.BeginInvoke(New MethodInvoker(Sub()
                                                     _refreshPending = False
                                                     BuildColumns()
                                                 End Sub))
        End Sub

        Private Sub BuildColumns()
            If _table Is Nothing Then Return
            _building = True
            _table.Columns.Clear()
            For Each c As GridColumn In ShownColumns()
                Dim column As New DataGridViewTextBoxColumn With {.DataPropertyName = c.FieldName, .HeaderText = c.Caption, .Name = c.FieldName,
                    .Width = Math.Max(c.Width, Math.Max(c.MinWidth, 5)), .Tag = c, .Frozen = (c.Fixed = FixedStyle.Left),
                    .ReadOnly = Not Editable OrElse c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit}
                c.AppearanceCell.ApplyTo(column.DefaultCellStyle)
                If c.OptionsColumn.FixedWidth Then column.Resizable = DataGridViewTriState.False
                _table.Columns.Add(column)
            Next
            _building = False
            NoteFocusedRow()
        End Sub

        Friend Sub BestFit(column As GridColumn)
            If _table Is Nothing OrElse Not _table.Columns.Contains(column.FieldName) Then Return
            _table.AutoResizeColumn(_table.Columns(column.FieldName).Index, DataGridViewAutoSizeColumnMode.AllCells)
        End Sub

        ''' <summary>One column per field of the data source.</summary>
        Public Sub PopulateColumns(dataSource As Object)
            Columns.Clear()
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(dataSource)
                Columns.Add(New GridColumn With {.FieldName = p.Name, .Caption = p.Name, .Visible = True, .VisibleIndex = Columns.Count})
            Next
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(_table Is Nothing, 0, _table.Rows.Count)
            End Get
        End Property

        ''' <summary>The handle of the focused row (the row's position), or a negative number when none.</summary>
        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                If _table Is Nothing OrElse _table.CurrentCell Is Nothing Then Return Integer.MinValue
                Return _table.CurrentCell.RowIndex
            End Get
        End Property

        Public ReadOnly Property FocusedColumn As GridColumn
            Get
                If _table Is Nothing OrElse _table.CurrentCell Is Nothing Then Return Nothing
                Return ColumnOf(_table.CurrentCell.ColumnIndex)
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Private Function RowObject(rowHandle As Integer) As Object
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return _table.Rows(rowHandle).DataBoundItem
        End Function

        ''' <summary>The DataRow of a row, or Nothing for no data row.</summary>
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim view As DataRowView = TryCast(RowObject(rowHandle), DataRowView)
            Return If(view Is Nothing, Nothing, view.Row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim item As Object = RowObject(rowHandle)
            If item Is Nothing Then Return Nothing
            Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        ''' <summary>Writes a value into the focused cell.</summary>
        Public Sub SetFocusedValue(value As Object)
            If _table Is Nothing OrElse _table.CurrentCell Is Nothing Then Return
            Dim cell As DataGridViewCell = _table.CurrentCell
            If _table.IsCurrentCellInEditMode AndAlso _editor IsNot Nothing Then
                _editor.Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            Else
                cell.Value = value
            End If
        End Sub

        ''' <summary>Ends the cell editor, keeping its value.</summary>
        Public Sub CloseEditor()
            If _table IsNot Nothing Then _table.EndEdit()
        End Sub

        ''' <summary>Commits the focused row's edits to its data row.</summary>
        Public Sub UpdateCurrentRow()
            If _table Is Nothing Then Return
            _table.EndEdit()
            If _table.DataSource IsNot Nothing AndAlso _table.BindingContext IsNot Nothing Then
                Dim manager As CurrencyManager = TryCast(_table.BindingContext(_table.DataSource, _table.DataMember), CurrencyManager)
                If manager IsNot Nothing Then manager.EndCurrentEdit()
            End If
        End Sub

        ''' <summary>Deletes the selected data rows (or the focused one) from the data source.</summary>
        Public Sub DeleteSelectedRows()
            If _table Is Nothing Then Return
            Dim rows As List(Of Integer) = _table.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).ToList()
            If rows.Count = 0 AndAlso IsDataRow(FocusedRowHandle) Then rows.Add(FocusedRowHandle)
            For Each index As Integer In rows.OrderByDescending(Function(i) i)
                Dim view As DataRowView = TryCast(RowObject(index), DataRowView)
                If view IsNot Nothing Then view.Delete()
            Next
        End Sub

        Public Overrides Sub SaveLayoutToStream(stream As Stream)
            Dim writer As New StreamWriter(stream)
            For Each c As GridColumn In Columns
                Dim shown As DataGridViewColumn = If(_table IsNot Nothing AndAlso _table.Columns.Contains(c.FieldName), _table.Columns(c.FieldName), Nothing)
                writer.WriteLine(String.Join("|", c.FieldName, c.Visible.ToString(), c.VisibleIndex.ToString(), If(shown Is Nothing, c.Width, shown.Width).ToString()))
            Next
            writer.Flush()
        End Sub

        Public Overrides Sub RestoreLayoutFromStream(stream As Stream)
            Dim reader As New StreamReader(stream)
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim parts As String() = line.Split("|"c)
                Dim visible As Boolean, index, width As Integer
                Dim column As GridColumn = If(parts.Length = 4, Columns.ColumnByFieldName(parts(0)), Nothing)
                If column IsNot Nothing AndAlso Boolean.TryParse(parts(1), visible) AndAlso Integer.TryParse(parts(2), index) AndAlso Integer.TryParse(parts(3), width) Then
                    column.Visible = visible
                    column.VisibleIndex = index
                    column.Width = width
                End If
            Loop
        End Sub
    End Class

End Namespace
