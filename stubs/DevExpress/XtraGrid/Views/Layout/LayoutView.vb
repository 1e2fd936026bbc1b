' Stand-in for DevExpress.XtraGrid.Views.Layout of the DevExpress WinForms controls: the card view of
' a grid (its main view or a detail level) and its card template.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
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

    ''' <summary>
    ''' Nothing here reads these view options, so cards get no caption or expand button, no header
    ''' or filter panel, and no alignment. In DevExpress these options switch those parts on and
    ''' off. The sort and filter switches in OptionsCustomization are likewise ignored.
    ''' </summary>
    Public Class LayoutViewOptionsView
        Public Property CardsAlignment As CardsAlignment
        Public Property ShowCardCaption As Boolean = True
        Public Property ShowCardExpandButton As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowHeaderPanel As Boolean = True
    End Class

    Public Class LayoutViewField
        Inherits BaseLayoutItem
        Implements System.ComponentModel.ISupportInitialize

        Public Property EditorPreferredWidth As Integer

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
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
        Implements System.ComponentModel.ISupportInitialize

        Public Property ExpandButtonLocation As GroupElementLocation
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property Items As New LayoutItemCollection()
        Public ReadOnly Property OptionsItemText As New LayoutViewOptionsItemText()

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The card view: one card per row, each showing a caption and an editor per visible column; a
    ''' value typed into a card goes into its row when the editor is left (or the editor is closed).
    ''' </summary>
    Public Class LayoutView
        Inherits ColumnView

        Private ReadOnly _cards As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.ControlLight}
        Private _active As TextBox

        Public Sub New()
            AddHandler _cards.HandleCreated, Sub() ShowPending()
        End Sub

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

        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return _cards
            End Get
        End Property

        Public Overrides ReadOnly Property FocusedColumn As GridColumn
            Get
                Return If(_active Is Nothing, Nothing, CType(_active.Tag, GridColumn))
            End Get
        End Property

        ''' <summary>The columns shown on a card: the visible ones and those the card template has a field for.</summary>
        Friend Overrides Function ShownColumns() As List(Of GridColumn)
            ' The template card's fields only fix the order here, by their Location.Y, so the
            ' cards show one field per line. DevExpress places the fields in rows and columns from
            ' the template card's layout.
            Return Columns.Where(Function(c) c.Visible OrElse TryCast(c, LayoutViewColumn)?.LayoutViewField IsNot Nothing).
                OrderBy(Function(c) If(TryCast(c, LayoutViewColumn)?.LayoutViewField?.Location.Y, c.VisibleIndex)).ToList()
        End Function

        Protected Overrides Sub ShowRows()
            Dim focus As Integer = RowToFocus()
            _active = Nothing
            _cards.SuspendLayout()
            For Each card As Control In _cards.Controls.Cast(Of Control).ToList()
                card.Dispose()
            Next
            Dim columns As List(Of GridColumn) = ShownColumns()
            Dim captionFont As Font = If(Appearance.FieldCaption.Font, _cards.Font)
            Dim captionWidth As Integer = columns.Select(Function(c) TextRenderer.MeasureText(c.Caption, captionFont).Width).DefaultIfEmpty(0).Max() + Math.Max(OptionsItemText.TextToControlDistance, 8)
            For h As Integer = 0 To RowCount - 1
                ' A card is 360 pixels wide unless CardMinSize sets a width, and no caption is
                ' drawn on it.
                Dim card As New Panel With {.Tag = h, .BorderStyle = BorderStyle.FixedSingle, .Width = If(CardMinSize.Width > 0, CardMinSize.Width, 360), .Margin = New Padding(6)}
                Appearance.Card.ApplyTo(card)
                Dim y As Integer = 4
                For Each c As GridColumn In columns
                    Dim caption As New Label With {.Text = c.Caption, .Location = New Point(4, y + 3), .AutoSize = True}
                    Appearance.FieldCaption.ApplyTo(caption)
                    ' Every field is edited in a plain TextBox, whatever the column's editor, so
                    ' there are no check boxes, lookups or masks. DevExpress uses each column's
                    ' own repository editor.
                    Dim box As New TextBox With {.Tag = c, .Location = New Point(4 + captionWidth, y), .Width = card.Width - captionWidth - 12,
                        .ReadOnly = Not CanEdit(c), .Text = c.DisplayFormat.Format(GetRowCellValue(h, c.FieldName))}
                    Appearance.FieldValue.ApplyTo(box)
                    AddHandler box.Enter, Sub(s, e) Activate(CType(s, TextBox))
                    AddHandler box.Validated, Sub(s, e) Commit(CType(s, TextBox))
                    card.Controls.Add(caption)
                    card.Controls.Add(box)
                    y += box.Height + 4
                Next
                card.Height = Math.Max(y + 4, CardMinSize.Height)
                AddHandler card.Click, Sub(s, e) CType(s, Control).Controls.OfType(Of TextBox).FirstOrDefault()?.Focus()
                _cards.Controls.Add(card)
            Next
            _cards.ResumeLayout()
            If Not IsDataRow(focus) Then focus = If(RowCount > 0, 0, NoRow)
            Highlight(focus)
            NoteFocus(focus)
        End Sub

        Private Sub Highlight(rowHandle As Integer)
            For Each card As Control In _cards.Controls
                card.BackColor = If(CInt(card.Tag) = rowHandle, SystemColors.Info, If(Appearance.Card.BackColor.IsEmpty, SystemColors.Window, Appearance.Card.BackColor))
            Next
        End Sub

        Private Sub Activate(box As TextBox)
            _active = box
            Highlight(CInt(box.Parent.Tag))
            NoteFocus(CInt(box.Parent.Tag))
        End Sub

        ''' <summary>Writes what the user typed into an editor into its row (text the field cannot take is undone).</summary>
        Private Sub Commit(box As TextBox)
            If box.IsDisposed OrElse Not box.Modified OrElse box.Parent Is Nothing Then Return
            box.Modified = False
            Dim rowHandle As Integer = CInt(box.Parent.Tag), column As GridColumn = CType(box.Tag, GridColumn)
            If Not WriteValue(rowHandle, column, box.Text) Then box.Text = column.DisplayFormat.Format(GetRowCellValue(rowHandle, column.FieldName))
        End Sub

        Protected Overrides Sub ShowValues()
            For Each box As TextBox In _cards.Controls.Cast(Of Control).SelectMany(Function(card) card.Controls.OfType(Of TextBox))
                Dim column As GridColumn = CType(box.Tag, GridColumn)
                If Not box.Focused Then box.Text = column.DisplayFormat.Format(GetRowCellValue(CInt(box.Parent.Tag), column.FieldName))
            Next
        End Sub

        Protected Overrides Sub EndEditing()
            If _active IsNot Nothing Then Commit(_active)
        End Sub

        Friend Overrides Function PrintLines() As List(Of String())
            Dim columns As List(Of GridColumn) = ShownColumns()
            Dim lines As New List(Of String()) From {columns.Select(Function(c) c.Caption).ToArray()}
            For h As Integer = 0 To RowCount - 1
                Dim row As Integer = h
                lines.Add(columns.Select(Function(c) c.DisplayFormat.Format(GetRowCellValue(row, c.FieldName))).ToArray())
            Next
            Return lines
        End Function
    End Class

End Namespace
