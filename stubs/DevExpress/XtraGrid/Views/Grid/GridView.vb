' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView of the DevExpress WinForms controls: the table
' view of a grid, drawn in a WinForms DataGridView. It sorts by its sort columns and groups by one
' column (group rows with negative handles, group footers, collapsing as its events allow), shows a
' total footer with Sum and Custom summaries, formats and styles cells and edits them, with an
' in-cell popup editor for a column whose ColumnEdit is a RepositoryItemPopupContainerEdit.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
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

        Private Enum LineKind
            Data
            Group
            GroupFooter
        End Enum

        ''' <summary>A group: its rows' handles, its own handle, text and footer texts.</summary>
        Private Class RowGroup
            Public Handle As Integer
            Public Key As Object
            Public ReadOnly Rows As New List(Of Integer)
            Public Text As String = ""
            Public Button As Rectangle
            Public ReadOnly Footer As New Dictionary(Of GridColumn, String)
        End Class

        ''' <summary>A shown row: a data row (its handle), or a group's row or footer (the group's handle).</summary>
        Private Class Line
            Public Kind As LineKind
            Public Handle As Integer
            Public Group As RowGroup
        End Class

        Private ReadOnly _host As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly _table As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 24}
        Private ReadOnly _footer As New Panel With {.Dock = DockStyle.Bottom, .Visible = False}
        Private ReadOnly _footerTexts As New Dictionary(Of GridColumn, String)
        Private ReadOnly _lines As New List(Of Line)
        Private ReadOnly _groups As New List(Of RowGroup)
        Private ReadOnly _toggled As New HashSet(Of Object)
        Private _building As Boolean
        Private _pressed As Boolean
        Private _editor As Control
        Private _inplace As PopupBaseEdit
        Private _inplaceColumn As GridColumn
        Private _inplaceRow As Integer
        ' Whether SetFocusedValue gave the popup editor its value (reported even when unchanged).
        Private _inplaceSet As Boolean

        Public Sub New()
            _host.Controls.Add(_table)
            _host.Controls.Add(_footer)
            AddHandler _host.HandleCreated, Sub() ShowPending()
            AddHandler _table.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _table.CellFormatting, AddressOf FormatCell
            AddHandler _table.CellPainting, AddressOf PaintGroupCell
            AddHandler _table.RowPostPaint, AddressOf PaintGroupRow
            AddHandler _table.CellBeginEdit, AddressOf BeginEdit
            AddHandler _table.EditingControlShowing, Sub(s, e) WatchEditor(e.Control)
            AddHandler _table.CellValueChanged, AddressOf CellEdited
            AddHandler _table.CurrentCellChanged, Sub() If Not _building Then CloseInplace() : NoteFocus(CurrentHandle())
            AddHandler _table.MouseClick, AddressOf ClickGroupButton
            ' A press counts until its mouse-up is handled (Mono applies a dragged width after MouseUp).
            AddHandler _table.MouseDown, Sub() _pressed = True
            AddHandler _table.MouseUp, Sub() _table.BeginInvoke(New MethodInvoker(Sub() _pressed = False))
            AddHandler _table.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 AndAlso _lines(e.RowIndex).Kind = LineKind.Group Then Toggle(_lines(e.RowIndex).Group)
            AddHandler _table.ColumnWidthChanged, Sub() NoteLayout()
            AddHandler _table.ColumnDisplayIndexChanged, Sub() NoteLayout()
            AddHandler _table.Scroll, Sub() _footer.Invalidate()
            AddHandler _footer.Paint, AddressOf PaintFooter
        End Sub

        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return _host
            End Get
        End Property

        Protected Overrides ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable
            End Get
        End Property

        Protected Overrides ReadOnly Property FocusesNewRows As Boolean
            Get
                Return OptionsNavigation.AutoFocusNewRow
            End Get
        End Property

        ''' <summary>The grouping column: the first with a GroupIndex, else the first GroupCount sort column.</summary>
        Private Function GroupColumn() As GridColumn
            Dim grouped As GridColumn = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).FirstOrDefault()
            ' This stub groups by this one column only, so a second grouped column or a GroupCount
            ' above 1 adds no nested level, unlike DevExpress, where each grouped column gives its
            ' own level of group rows.
            If grouped Is Nothing AndAlso GroupCount > 0 AndAlso SortInfo.Count > 0 Then grouped = SortInfo(0).Column
            Return grouped
        End Function

        ''' <summary>The visible columns, without the grouping column (its value shows in the group rows).</summary>
        Friend Overrides Function ShownColumns() As List(Of GridColumn)
            Dim grouped As GridColumn = GroupColumn()
            Return MyBase.ShownColumns().Where(Function(c) c IsNot grouped).ToList()
        End Function

        Private Function ColumnOf(index As Integer) As GridColumn
            Return If(index >= 0 AndAlso index < _table.Columns.Count, TryCast(_table.Columns(index).Tag, GridColumn), Nothing)
        End Function

        Private Function CurrentHandle() As Integer
            Dim cell As DataGridViewCell = _table.CurrentCell
            Return If(cell Is Nothing OrElse cell.RowIndex >= _lines.Count, NoRow, _lines(cell.RowIndex).Handle)
        End Function

        Public Overrides ReadOnly Property FocusedColumn As GridColumn
            Get
                If _inplace IsNot Nothing Then Return _inplaceColumn
                Return If(_table.CurrentCell Is Nothing, Nothing, ColumnOf(_table.CurrentCell.ColumnIndex))
            End Get
        End Property

        ''' <summary>For a group row, its group's value of the grouping field; else the cell's value.</summary>
        Public Overrides Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If rowHandle < 0 AndAlso rowHandle >= -_groups.Count Then
                Dim grouped As GridColumn = GroupColumn()
                If grouped Is Nothing OrElse Not String.Equals(grouped.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return Nothing
                rowHandle = _groups(-rowHandle - 1).Rows(0)
            End If
            Return MyBase.GetRowCellValue(rowHandle, fieldName)
        End Function

#Region "Rows"

        Protected Overrides Sub ShowRows()
            CloseInplace()
            If _table.IsCurrentCellInEditMode Then _table.EndEdit()
            Dim focusRow As Integer = RowToFocus()
            Dim focusColumn As GridColumn = FocusedColumn
            _building = True
            Try
                ShowSettings()
                _table.Rows.Clear()
                _table.Columns.Clear()
                For Each c As GridColumn In ShownColumns()
                    Dim p As System.ComponentModel.PropertyDescriptor = [Property](c.FieldName)
                    ' Every column is NotSortable here, so clicking a column header never sorts.
                    ' In DevExpress, a header click sorts by that column when sorting is allowed.
                    Dim column As New DataGridViewTextBoxColumn With {.Name = c.FieldName, .HeaderText = c.Caption, .Tag = c, .CellTemplate = New TextCell(),
                        .SortMode = DataGridViewColumnSortMode.NotSortable, .ValueType = If(p Is Nothing, GetType(String), p.PropertyType),
                        .Width = Math.Max(c.Width, Math.Max(c.MinWidth, 5)), .FillWeight = Math.Max(c.Width, 1), .Frozen = (c.Fixed = FixedStyle.Left),
                        .ReadOnly = Not CanEdit(c)}
                    If p IsNot Nothing AndAlso IsNumber(p.PropertyType) Then column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    c.AppearanceCell.ApplyTo(column.DefaultCellStyle)
                    If c.OptionsColumn.FixedWidth Then
                        column.Resizable = DataGridViewTriState.False
                        column.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    End If
                    _table.Columns.Add(column)
                Next
                BuildLines()
                For Each line As Line In _lines
                    Dim row As DataGridViewRow = _table.Rows(_table.Rows.Add())
                    If line.Kind = LineKind.Data Then Continue For
                    Dim look As AppearanceObject = If(line.Kind = LineKind.Group, Appearance.GroupRow, Appearance.GroupFooter)
                    row.ReadOnly = True
                    row.Height = Math.Max(row.Height, If(look.Font, _table.Font).Height + 8)
                    row.DefaultCellStyle.BackColor = SystemColors.Control
                    look.ApplyTo(row.DefaultCellStyle)
                Next
                ShowCells()
                For Each column As DataGridViewColumn In _table.Columns
                    If CType(column.Tag, GridColumn).FitsContents Then _table.AutoResizeColumn(column.Index, DataGridViewAutoSizeColumnMode.AllCells)
                Next
            Finally
                _building = False
            End Try
            Dim index As Integer = _lines.FindIndex(Function(l) l.Kind = LineKind.Data AndAlso l.Handle = focusRow)
            If index < 0 Then index = _lines.FindIndex(Function(l) l.Kind = LineKind.Data)
            If index >= 0 AndAlso _table.Columns.Count > 0 Then
                Dim column As DataGridViewColumn = _table.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Tag Is focusColumn)
                _table.CurrentCell = _table(If(column, _table.Columns(0)).Index, index)
            End If
            NoteFocus(CurrentHandle())
        End Sub

        ''' <summary>A text cell whose empty text is no value, also in a column of numbers.</summary>
        Private Class TextCell
            Inherits DataGridViewTextBoxCell

            Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As System.ComponentModel.TypeConverter, valueTypeConverter As System.ComponentModel.TypeConverter) As Object
                If "".Equals(formattedValue) AndAlso ValueType IsNot GetType(String) Then Return DBNull.Value
                Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
            End Function
        End Class

        Private Shared Function IsNumber(type As Type) As Boolean
            Return {GetType(Decimal), GetType(Double), GetType(Single), GetType(Integer), GetType(Long), GetType(Short)}.Contains(type)
        End Function

        Private Sub ShowSettings()
            Appearance.Row.ApplyTo(_table.DefaultCellStyle)
            Appearance.OddRow.ApplyTo(_table.AlternatingRowsDefaultCellStyle)
            Appearance.HeaderPanel.ApplyTo(_table.ColumnHeadersDefaultCellStyle)
            _table.RowHeadersVisible = OptionsView.ShowIndicator
            _table.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            _table.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            _footer.Visible = OptionsView.ShowFooter
            _footer.Height = If(Appearance.FooterPanel.Font, _table.Font).Height + 8
        End Sub

        ''' <summary>Sorts the rows by the grouping column and the sort columns, and lays out groups, rows and footers.</summary>
        Private Sub BuildLines()
            _lines.Clear()
            _groups.Clear()
            Dim grouped As GridColumn = GroupColumn()
            Dim keys As New List(Of GridColumnSortInfo)
            If grouped IsNot Nothing Then
                Dim own As GridColumnSortInfo = SortInfo.FirstOrDefault(Function(s) s.Column Is grouped)
                keys.Add(If(own, New GridColumnSortInfo(grouped, If(grouped.SortOrder = ColumnSortOrder.Descending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending))))
            End If
            keys.AddRange(SortInfo.Where(Function(s) s.Column IsNot grouped))
            keys.AddRange(Columns.Where(Function(c) c.SortOrder <> ColumnSortOrder.None AndAlso keys.All(Function(k) k.Column IsNot c)).Select(Function(c) New GridColumnSortInfo(c, c.SortOrder)))
            Dim order As List(Of Integer) = Enumerable.Range(0, RowCount).ToList()
            order.Sort(Function(a, b)
                           For Each key As GridColumnSortInfo In keys
                               Dim result As Integer = DevExpress.Data.Values.Compare(SortValue(a, key.Column), SortValue(b, key.Column))
                               If result <> 0 Then Return If(key.SortOrder = ColumnSortOrder.Descending, -result, result)
                           Next
                           Return a.CompareTo(b)
                       End Function)
            If grouped Is Nothing Then
                _lines.AddRange(order.Select(Function(h) New Line With {.Kind = LineKind.Data, .Handle = h}))
                Return
            End If
            For Each h As Integer In order
                Dim value As Object = MyBase.GetRowCellValue(h, grouped.FieldName)
                If _groups.Count = 0 OrElse Not Object.Equals(_groups.Last().Key, value) Then _groups.Add(New RowGroup With {.Handle = -(_groups.Count + 1), .Key = value})
                _groups.Last().Rows.Add(h)
            Next
            For Each g As RowGroup In _groups
                _lines.Add(New Line With {.Kind = LineKind.Group, .Handle = g.Handle, .Group = g})
                If IsExpanded(g) Then _lines.AddRange(g.Rows.Select(Function(h) New Line With {.Kind = LineKind.Data, .Handle = h}))
                If GroupFooterShowMode = GroupFooterShowMode.VisibleAlways Then _lines.Add(New Line With {.Kind = LineKind.GroupFooter, .Handle = g.Handle, .Group = g})
            Next
        End Sub

        Private Function SortValue(rowHandle As Integer, column As GridColumn) As Object
            Dim value As Object = MyBase.GetRowCellValue(rowHandle, column.FieldName)
            Return If(column.SortMode = ColumnSortMode.DisplayText, column.DisplayFormat.Format(value), value)
        End Function

        Private Function IsExpanded(g As RowGroup) As Boolean
            Return OptionsBehavior.AutoExpandAllGroups Xor _toggled.Contains(g.Key)
        End Function

        ''' <summary>Expands or collapses a group (collapsing only if GroupRowCollapsing allows it).</summary>
        Private Sub Toggle(g As RowGroup)
            If IsExpanded(g) Then
                Dim e As New RowAllowEventArgs(g.Handle)
                RaiseEvent GroupRowCollapsing(Me, e)
                If Not e.Allow Then Return
            End If
            If Not _toggled.Remove(g.Key) Then _toggled.Add(g.Key)
            RefreshColumns()
        End Sub

        Protected Overrides Sub ShowValues()
            _building = True
            Try
                ShowCells()
            Finally
                _building = False
            End Try
        End Sub

        ''' <summary>Works out the summaries and puts the rows' values and the footers' texts into the cells.</summary>
        Private Sub ShowCells()
            Dim grouped As GridColumn = GroupColumn()
            For Each g As RowGroup In _groups
                g.Footer.Clear()
                Dim sums As New List(Of String)
                For Each item As GridSummaryItem In GroupSummary
                    Dim under As GridColumn = TryCast(item, GridGroupSummaryItem)?.ShowInGroupColumnFooter
                    Dim text As String = SummaryText(item, Summary(item, g.Rows, g.Handle), If(under, Columns.ColumnByFieldName(item.FieldName)))
                    If under IsNot Nothing Then
                        g.Footer(under) = text
                    ElseIf text.Length > 0 Then
                        sums.Add(If(item.DisplayFormat.Length > 0, text, item.SummaryType.ToString() & "=" & text))
                    End If
                Next
                Dim pattern As String = If(GroupFormat.Length > 0, GroupFormat, "{0}: {1} {2}").Replace("[#image]", "")
                Dim value As Object = MyBase.GetRowCellValue(g.Rows(0), grouped.FieldName)
                Dim valueText As String = If(grouped.GroupFormat.FormatString.Length > 0, grouped.GroupFormat, grouped.DisplayFormat).Format(value)
                g.Text = String.Format(pattern, grouped.Caption, valueText, If(sums.Count > 0, "(" & String.Join(", ", sums) & ")", "")).Trim()
            Next
            _footerTexts.Clear()
            Dim all As List(Of Integer) = Enumerable.Range(0, RowCount).ToList()
            For Each c As GridColumn In ShownColumns()
                If c.SummaryItem.SummaryType <> SummaryItemType.None Then _footerTexts(c) = SummaryText(c.SummaryItem, Summary(c.SummaryItem, all, NoRow), c)
            Next
            For i As Integer = 0 To _lines.Count - 1
                Dim line As Line = _lines(i)
                For Each column As DataGridViewColumn In _table.Columns
                    Dim c As GridColumn = CType(column.Tag, GridColumn)
                    Dim value As Object = Nothing, text As String = Nothing
                    If line.Kind = LineKind.Data Then
                        value = If(GetRowCellValue(line.Handle, c.FieldName), DBNull.Value)
                    ElseIf line.Kind = LineKind.GroupFooter AndAlso line.Group.Footer.TryGetValue(c, text) Then
                        value = text
                    End If
                    Dim cell As DataGridViewCell = _table(column.Index, i)
                    If Not (cell.IsInEditMode OrElse Object.Equals(cell.Value, value)) Then cell.Value = value
                Next
            Next
            _table.Invalidate()
            _footer.Invalidate()
        End Sub

        ''' <summary>A summary's value over some rows of bound data; a Custom one comes from CustomSummaryCalculate.</summary>
        Private Function Summary(item As GridSummaryItem, rows As List(Of Integer), groupHandle As Integer) As Object
            If Not IsBound Then Return Nothing
            If item.SummaryType = SummaryItemType.Sum Then
                Dim total As Decimal = 0
                For Each h As Integer In rows
                    Dim value As Object = MyBase.GetRowCellValue(h, item.FieldName)
                    If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso IsNumeric(value) Then total += CDec(value)
                Next
                Return total
            End If
            ' Only Sum and Custom give a value in this stub. Count, Min, Max and Average give
            ' Nothing and so show an empty text, whereas DevExpress calculates each of these
            ' summary types.
            If item.SummaryType <> SummaryItemType.Custom Then Return Nothing
            Dim e As New CustomSummaryEventArgs(item) With {.SummaryProcess = CustomSummaryProcess.Start, .RowHandle = groupHandle}
            RaiseEvent CustomSummaryCalculate(Me, e)
            e.SummaryProcess = CustomSummaryProcess.Calculate
            For Each h As Integer In rows
                e.RowHandle = h
                e.FieldValue = MyBase.GetRowCellValue(h, item.FieldName)
                RaiseEvent CustomSummaryCalculate(Me, e)
            Next
            e.SummaryProcess = CustomSummaryProcess.Finalize
            e.RowHandle = groupHandle
            e.FieldValue = Nothing
            RaiseEvent CustomSummaryCalculate(Me, e)
            Return e.TotalValue
        End Function

        ''' <summary>A summary value shown with the item's pattern (e.g. "{0:c2}"), else with the column's format.</summary>
        Private Shared Function SummaryText(item As GridSummaryItem, value As Object, column As GridColumn) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If item.DisplayFormat.Length > 0 Then
                Try
                    Return String.Format(item.DisplayFormat, value)
                Catch ex As FormatException
                End Try
            End If
            Return If(column Is Nothing, Convert.ToString(value), column.DisplayFormat.Format(value))
        End Function

#End Region

#Region "Drawing"

        ''' <summary>Formats a data cell, then lets RowCellStyle colour it; footer cells hold their text.</summary>
        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim column As GridColumn = ColumnOf(e.ColumnIndex)
            If column Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= _lines.Count Then Return
            Dim line As Line = _lines(e.RowIndex)
            If line.Kind <> LineKind.Data Then
                e.FormattingApplied = True
                Return
            End If
            If column.DisplayFormat.FormatString.Length > 0 AndAlso e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) Then
                e.Value = column.DisplayFormat.Format(e.Value)
                e.FormattingApplied = True
            End If
            Dim style As New AppearanceObject()
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(line.Handle, column, style))
            style.ApplyTo(e.CellStyle)
        End Sub

        Private Sub PaintGroupCell(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _lines.Count OrElse _lines(e.RowIndex).Kind <> LineKind.Group Then Return
            Dim look As AppearanceObject = Appearance.GroupRow
            Dim top As Color = If(look.BackColor.IsEmpty, SystemColors.Control, look.BackColor)
            Using brush As New LinearGradientBrush(e.CellBounds, top, If(look.BackColor2.IsEmpty, top, look.BackColor2), LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(brush, e.CellBounds)
            End Using
            e.Handled = True
        End Sub

        ''' <summary>Draws a group row's text (and its expand button, unless CustomDrawGroupRow clears it).</summary>
        Private Sub PaintGroupRow(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If e.RowIndex >= _lines.Count OrElse _lines(e.RowIndex).Kind <> LineKind.Group Then Return
            Dim g As RowGroup = _lines(e.RowIndex).Group
            Dim bounds As Rectangle = e.RowBounds
            Dim x As Integer = bounds.X + If(_table.RowHeadersVisible, _table.RowHeadersWidth, 0) + 4
            Dim info As New ViewInfo.GridGroupRowInfo With {.ButtonBounds = New Rectangle(x, bounds.Y + (bounds.Height - 9) \ 2, 9, 9)}
            RaiseEvent CustomDrawGroupRow(Me, New RowObjectCustomDrawEventArgs(g.Handle, info))
            g.Button = info.ButtonBounds
            If Not g.Button.IsEmpty Then
                e.Graphics.FillRectangle(Brushes.White, g.Button)
                e.Graphics.DrawRectangle(Pens.Gray, g.Button)
                Dim middle As Integer = g.Button.Y + g.Button.Height \ 2
                e.Graphics.DrawLine(Pens.Black, g.Button.X + 2, middle, g.Button.Right - 2, middle)
                If Not IsExpanded(g) Then e.Graphics.DrawLine(Pens.Black, g.Button.X + g.Button.Width \ 2, g.Button.Y + 2, g.Button.X + g.Button.Width \ 2, g.Button.Bottom - 2)
                x = g.Button.Right + 6
            End If
            Dim look As AppearanceObject = Appearance.GroupRow
            TextRenderer.DrawText(e.Graphics, g.Text, If(look.Font, _table.Font), New Rectangle(x, bounds.Y, Math.Max(0, bounds.Right - x), bounds.Height),
                                  If(look.ForeColor.IsEmpty, SystemColors.ControlText, look.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            If _table.CurrentCell IsNot Nothing AndAlso _table.CurrentCell.RowIndex = e.RowIndex Then ControlPaint.DrawFocusRectangle(e.Graphics, bounds)
        End Sub

        Private Sub ClickGroupButton(sender As Object, e As MouseEventArgs)
            Dim hit As DataGridView.HitTestInfo = _table.HitTest(e.X, e.Y)
            If hit.RowIndex >= 0 AndAlso hit.RowIndex < _lines.Count AndAlso _lines(hit.RowIndex).Kind = LineKind.Group AndAlso _lines(hit.RowIndex).Group.Button.Contains(e.Location) Then Toggle(_lines(hit.RowIndex).Group)
        End Sub

        ''' <summary>Draws the total footer, each text under its column.</summary>
        Private Sub PaintFooter(sender As Object, e As PaintEventArgs)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, 0, _footer.Width, 0)
            Dim look As AppearanceObject = Appearance.FooterPanel
            For Each column As DataGridViewColumn In _table.Columns
                Dim text As String = Nothing
                Dim r As Rectangle = _table.GetColumnDisplayRectangle(column.Index, False)
                If r.Width = 0 OrElse Not _footerTexts.TryGetValue(CType(column.Tag, GridColumn), text) Then Continue For
                Dim align As TextFormatFlags = If(column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight, TextFormatFlags.Right, TextFormatFlags.Left)
                TextRenderer.DrawText(e.Graphics, text, If(look.Font, _table.Font), New Rectangle(r.X + 2, 0, r.Width - 4, _footer.Height),
                                      If(look.ForeColor.IsEmpty, SystemColors.ControlText, look.ForeColor), align Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        ''' <summary>Takes the widths and order the user gave the columns, and reports them with Layout.</summary>
        Private Sub NoteLayout()
            If _building Then Return
            ' Widths the Fill mode gives when the grid is sized are not the user's: only a change made
            ' with the mouse (dragging a divider or a caption) counts, and becomes the fill weights.
            If Not _pressed Then _footer.Invalidate() : Return
            _building = True
            For Each column As DataGridViewColumn In _table.Columns
                CType(column.Tag, GridColumn).NoteLayout(column.Width, column.DisplayIndex)
                column.FillWeight = Math.Max(column.Width, 1)
            Next
            _building = False
            _footer.Invalidate()
            RaiseEvent Layout(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The rows as printed: captions, group rows (one text), data rows, group footers, total footer.</summary>
        Friend Overrides Function PrintLines() As List(Of String())
            Dim columns As List(Of DataGridViewColumn) = _table.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim lines As New List(Of String()) From {columns.Select(Function(c) c.HeaderText).ToArray()}
            For i As Integer = 0 To _lines.Count - 1
                Dim row As Integer = i
                lines.Add(If(_lines(i).Kind = LineKind.Group, {_lines(i).Group.Text}, columns.Select(Function(c) Convert.ToString(_table(c.Index, row).FormattedValue)).ToArray()))
            Next
            If _footer.Visible Then lines.Add(columns.Select(Function(c) If(_footerTexts.ContainsKey(CType(c.Tag, GridColumn)), _footerTexts(CType(c.Tag, GridColumn)), "")).ToArray())
            Return lines
        End Function

#End Region

#Region "Editing"

        ''' <summary>Opens a data cell's editor if ShowingEditor lets it: the cell's own, or the column's popup editor.</summary>
        Private Sub BeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If _lines(e.RowIndex).Kind <> LineKind.Data OrElse Not OnShowingEditor() Then
                e.Cancel = True
            ElseIf TypeOf ColumnOf(e.ColumnIndex).ColumnEdit Is RepositoryItemPopupContainerEdit Then
                e.Cancel = True
                Dim edit As New PopupBaseEdit(ColumnOf(e.ColumnIndex).ColumnEdit)
                edit.OnPropertiesChanged()
                edit.EditValue = GetRowCellValue(_lines(e.RowIndex).Handle, ColumnOf(e.ColumnIndex).FieldName)
                edit.Bounds = _table.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
                _inplace = edit
                _inplaceSet = False
                _inplaceColumn = ColumnOf(e.ColumnIndex)
                _inplaceRow = _lines(e.RowIndex).Handle
                _table.Controls.Add(edit)
                edit.Focus()
            End If
        End Sub

        ''' <summary>Closes the popup editor, writing its value into the row.</summary>
        Private Sub CloseInplace()
            If _inplace Is Nothing Then Return
            Dim edit As PopupBaseEdit = _inplace
            _inplace = Nothing
            _inplaceColumn.ColumnEdit.OwnerEdit = Nothing
            _table.Controls.Remove(edit)
            WriteValue(_inplaceRow, _inplaceColumn, edit.EditValue, _inplaceSet)
            If _table.IsHandleCreated Then _table.BeginInvoke(New MethodInvoker(AddressOf edit.Dispose)) Else edit.Dispose()
        End Sub

        Private Sub WatchEditor(editor As Control)
            If _editor IsNot Nothing Then RemoveHandler _editor.TextChanged, AddressOf EditorTextChanged
            _editor = editor
            AddHandler _editor.TextChanged, AddressOf EditorTextChanged
        End Sub

        Private Sub EditorTextChanged(sender As Object, e As EventArgs)
            If _table.CurrentCell IsNot Nothing AndAlso _table.IsCurrentCellInEditMode Then OnCellValueChanging(ColumnOf(_table.CurrentCell.ColumnIndex), _editor.Text)
        End Sub

        ''' <summary>A value the user entered in a cell goes into the row.</summary>
        Private Sub CellEdited(sender As Object, e As DataGridViewCellEventArgs)
            If _building OrElse e.RowIndex < 0 OrElse e.RowIndex >= _lines.Count OrElse _lines(e.RowIndex).Kind <> LineKind.Data Then Return
            WriteValue(_lines(e.RowIndex).Handle, ColumnOf(e.ColumnIndex), _table(e.ColumnIndex, e.RowIndex).Value)
        End Sub

        Public Overrides Sub SetFocusedValue(value As Object)
            If _inplace IsNot Nothing Then
                _inplace.EditValue = value
                _inplaceSet = True
            ElseIf _table.IsCurrentCellInEditMode AndAlso _editor IsNot Nothing Then
                _editor.Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            Else
                MyBase.SetFocusedValue(value)
            End If
        End Sub

        Protected Overrides Sub EndEditing()
            CloseInplace()
            If _table.IsCurrentCellInEditMode Then _table.EndEdit()
        End Sub

#End Region

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>What a group row is drawn with.</summary>
    Public Class GridGroupRowInfo
        Public Property ButtonBounds As Rectangle
    End Class

End Namespace
