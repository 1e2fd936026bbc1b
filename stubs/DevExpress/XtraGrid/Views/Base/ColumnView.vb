' Stand-in for DevExpress.XtraGrid.Views.Base of the DevExpress WinForms controls: the views of a
' grid. A column view shows the rows of a list (a DataTable's view or a BindingSource) with its
' columns, in a WinForms control of its own. Row handles are the rows' positions in that list;
' negative handles are group rows. Edits are written to the list's rows and reported; the focused
' row is the current row of a BindingSource data source.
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

        ''' <summary>The handle of no row.</summary>
        Protected Const NoRow As Integer = Integer.MinValue

        Private _list As IList
        Private _properties As PropertyDescriptorCollection
        Private _manager As CurrencyManager
        Private _focused As Integer = NoRow
        Private _focusedKey As Object
        Private _newKey As Object
        Private _pending, _valuesOnly, _raising As Boolean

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
        ''' <summary>The control the view draws its rows in.</summary>
        Friend MustOverride ReadOnly Property ViewControl As Control
        ''' <summary>Shows the rows afresh (after rows or columns came, went or moved).</summary>
        Protected MustOverride Sub ShowRows()
        ''' <summary>Shows the rows' current values where they are.</summary>
        Protected MustOverride Sub ShowValues()
        ''' <summary>Ends the cell editor, writing its value.</summary>
        Protected MustOverride Sub EndEditing()
        ''' <summary>The rows as printed: the captions first; a line of one text spans the page.</summary>
        Friend MustOverride Function PrintLines() As List(Of String())

        ''' <summary>Whether rows added to the data are focused.</summary>
        Protected Overridable ReadOnly Property FocusesNewRows As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>Shows a data source's rows (Nothing: none).</summary>
        Friend Sub SetDataSource(dataSource As Object)
            Dim bindingList As IBindingList = TryCast(_list, IBindingList)
            If bindingList IsNot Nothing Then RemoveHandler bindingList.ListChanged, AddressOf ListChanged
            _list = If(dataSource Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(dataSource), IList))
            Dim provider As ICurrencyManagerProvider = TryCast(dataSource, ICurrencyManagerProvider)
            _manager = If(provider Is Nothing, Nothing, provider.CurrencyManager)
            bindingList = TryCast(_list, IBindingList)
            If bindingList IsNot Nothing Then AddHandler bindingList.ListChanged, AddressOf ListChanged
            _properties = If(_list Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(_list))
            If Columns.Count = 0 AndAlso _list IsNot Nothing Then PopulateColumns(_list)
            RefreshRows()
        End Sub

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.PropertyDescriptorChanged OrElse e.ListChangedType = ListChangedType.Reset Then
                _properties = ListBindingHelper.GetListItemProperties(_list)
                If Columns.Count = 0 Then PopulateColumns(_list)
            End If
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso FocusesNewRows AndAlso e.NewIndex < _list.Count Then _newKey = KeyOf(_list(e.NewIndex))
            Schedule(e.ListChangedType = ListChangedType.ItemChanged)
        End Sub

        ''' <summary>Shows column changes; several changes in a row are shown together.</summary>
        Friend Sub RefreshColumns()
            Schedule(False)
        End Sub

        Private Sub RefreshRows()
            _pending = False
            ShowRows()
        End Sub

        ''' <summary>Shows changes once the current event is over (or when the view first shows).</summary>
        Private Sub Schedule(valuesOnly As Boolean)
            If _pending Then
                _valuesOnly = _valuesOnly AndAlso valuesOnly
                Return
            End If
            _pending = True
            _valuesOnly = valuesOnly
            If Not ViewControl.IsHandleCreated Then Return
            ViewControl.BeginInvoke(New MethodInvoker(Sub()
                                                          If Not _pending OrElse ViewControl.IsDisposed Then Return
                                                          If _valuesOnly Then _pending = False : ShowValues() Else RefreshRows()
                                                      End Sub))
        End Sub

        ''' <summary>Lets a view show what changed before its control had a window.</summary>
        Protected Sub ShowPending()
            If _pending Then RefreshRows()
        End Sub

        ''' <summary>The visible columns in display order, fixed ones first.</summary>
        Friend Overridable Function ShownColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.Fixed = FixedStyle.Left, 0, 1)).ThenBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        Protected Function CanEdit(column As GridColumn) As Boolean
            Return Editable AndAlso Not column.OptionsColumn.ReadOnly AndAlso column.OptionsColumn.AllowEdit
        End Function

        ''' <summary>One column per field of the data source.</summary>
        Public Sub PopulateColumns(dataSource As Object)
            Columns.Clear()
            For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(dataSource)
                Columns.Add(New GridColumn With {.FieldName = p.Name, .Caption = p.Name, .Visible = True, .VisibleIndex = Columns.Count})
            Next
        End Sub

        ''' <summary>Whether a data source is bound.</summary>
        Protected ReadOnly Property IsBound As Boolean
            Get
                Return _list IsNot Nothing
            End Get
        End Property

        ''' <summary>The number of data rows.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return If(_list Is Nothing, 0, _list.Count)
            End Get
        End Property

        Protected Function [Property](fieldName As String) As PropertyDescriptor
            Return If(_properties Is Nothing, Nothing, _properties.Find(fieldName, True))
        End Function

        ''' <summary>The row object (e.g. a DataRowView) of a data row, or Nothing.</summary>
        Friend Function GetRow(rowHandle As Integer) As Object
            Return If(IsDataRow(rowHandle), _list(rowHandle), Nothing)
        End Function

        Private Shared Function KeyOf(item As Object) As Object
            Dim view As DataRowView = TryCast(item, DataRowView)
            Return If(view Is Nothing, item, view.Row)
        End Function

        ''' <summary>The handle of the focused row: a data row's position, a group row's negative handle, or NoRow.</summary>
        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
        End Property

        ''' <summary>The data row to focus after the rows were shown afresh: a new row, else the one focused before.</summary>
        Protected Function RowToFocus() As Integer
            For Each key As Object In {_newKey, _focusedKey}
                If key Is Nothing Then Continue For
                For i As Integer = 0 To RowCount - 1
                    If KeyOf(_list(i)) Is key Then _newKey = Nothing : Return i
                Next
            Next
            _newKey = Nothing
            Return NoRow
        End Function

        ''' <summary>Notes the row the user is on (FocusedRowChanged when its handle or the row under it changes); a data row becomes the current row of a BindingSource.</summary>
        Protected Sub NoteFocus(rowHandle As Integer)
            Dim previousKey As Object = _focusedKey
            If IsDataRow(rowHandle) Then
                _focusedKey = KeyOf(_list(rowHandle))
                If _manager IsNot Nothing AndAlso _manager.Position <> rowHandle AndAlso rowHandle < _manager.Count Then _manager.Position = rowHandle
            End If
            If rowHandle = _focused AndAlso Object.Equals(_focusedKey, previousKey) Then Return
            Dim previous As Integer = _focused
            _focused = rowHandle
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(previous, rowHandle))
        End Sub

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        ''' <summary>The DataRow of a row, or Nothing for no data row.</summary>
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim view As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            Return If(view Is Nothing, Nothing, view.Row)
        End Function

        ''' <summary>A cell's value; for a group row, the group's value of its grouping field.</summary>
        Public Overridable Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim item As Object = GetRow(rowHandle)
            Dim p As PropertyDescriptor = [Property](fieldName)
            If item Is Nothing OrElse p Is Nothing Then Return Nothing
            Return p.GetValue(item)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        ''' <summary>
        ''' Writes a value (text is converted, empty text is no value) into a row and reports it with
        ''' CellValueChanged, an unchanged value only when always is set (a value set by the view's own
        ''' methods); returns False when the row's field takes no such value.
        ''' </summary>
        Protected Function WriteValue(rowHandle As Integer, column As GridColumn, value As Object, Optional always As Boolean = False) As Boolean
            Dim p As PropertyDescriptor = [Property](column.FieldName)
            If Not IsDataRow(rowHandle) OrElse p Is Nothing OrElse p.IsReadOnly Then Return False
            If value Is Nothing OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0 AndAlso p.PropertyType IsNot GetType(String)) Then value = DBNull.Value
            Try
                If Not always AndAlso Object.Equals(p.GetValue(_list(rowHandle)), value) Then Return True
                p.SetValue(_list(rowHandle), value)
            Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                Return False
            End Try
            _raising = True
            Try
                RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, p.GetValue(_list(rowHandle))))
            Finally
                _raising = False
            End Try
            Return True
        End Function

        ''' <summary>Reports a value being typed into a cell.</summary>
        Protected Sub OnCellValueChanging(column As GridColumn, value As Object)
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(_focused, column, value))
        End Sub

        ''' <summary>Asks whether the focused cell's editor may open.</summary>
        Protected Function OnShowingEditor() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        ''' <summary>The focused column (Nothing when none).</summary>
        Public MustOverride ReadOnly Property FocusedColumn As GridColumn

        ''' <summary>Writes a value into the focused cell (into its editor while one is open).</summary>
        Public Overridable Sub SetFocusedValue(value As Object)
            If FocusedColumn IsNot Nothing Then WriteValue(_focused, FocusedColumn, value, True)
        End Sub

        ''' <summary>Ends the cell editor, keeping its value.</summary>
        Public Sub CloseEditor()
            If Not _raising Then EndEditing()
        End Sub

        ''' <summary>Ends the cell editor and commits the focused row's edits to its data row.</summary>
        Public Sub UpdateCurrentRow()
            CloseEditor()
            If _manager IsNot Nothing Then _manager.EndCurrentEdit()
        End Sub

        ''' <summary>Deletes the focused data row from the data source.</summary>
        Public Sub DeleteSelectedRows()
            Dim item As Object = GetRow(_focused)
            If TypeOf item Is DataRowView Then
                CType(item, DataRowView).Delete()
            ElseIf item IsNot Nothing Then
                _list.RemoveAt(_focused)
            End If
        End Sub

        Public Overrides Sub SaveLayoutToStream(stream As Stream)
            Dim writer As New StreamWriter(stream)
            For Each c As GridColumn In Columns
                writer.WriteLine(String.Join("|", c.FieldName, c.Visible.ToString(), c.VisibleIndex.ToString(), c.Width.ToString()))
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
