' A docked view that lists assets and liabilities as rows of a DevExpress grid, with one currency
' column per year. Rows are grouped by type, each group has its own footer, and a total footer
' shows assets minus liabilities for each column. The grid table is built from the XML data when
' the control loads, and year columns are then recognised only by the tag NEWTYEARVALUE, so
' EarliestYear and LatestYear return real years only after BindGrid has run. Each cell edit passes
' the row ID and year, together with the XML data, to the data-access helpers and recalculates the
' row, while SaveData writes the grid table back. A popup editor gathers loan details and stays
' open until the required loan fields are present.
Imports DataAccess
Imports DataDictionary
Imports Framework
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars

''' <summary>
''' Implementing IView lets the host form drive printing, saving and family-member changes without
''' knowing this control's grid.
''' </summary>
Public Class NettWorth
    Implements PimView.IView

#Region "Constructor"

    ''' <summary>
    ''' The order matters: InitializeComponent must run before SetFormatting, because SetFormatting
    ''' reads FinanceView and BarManager. The grid itself is not bound here but in the Load event,
    ''' so _nettWorthDataTable is still Nothing when the constructor returns.
    ''' </summary>
    Public Sub New(ByRef dsXMLData As DataDictionary.XMLData, ByVal dsPim As PIMDataSet)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Keep a ref to the client dataset
        _dsPim = dsPim

        'set format options for grid
        SetFormatting()

        ' The view starts hidden and fills its container once it is shown.
        Me.Visible = False
        Me.Dock = DockStyle.Fill

        ' Add any initialization after the InitializeComponent() call.
        _dsXMLData = dsXMLData

    End Sub

#End Region

#Region "Private Property"

    ''' <summary>
    ''' Helper that builds the grid table, recalculates rows, adds and deletes rows, gives
    ''' per-column totals and saves the table back to the XML data.
    ''' </summary>
    Private NettWorthData As DANettWorth = New DANettWorth
    ''' <summary>
    ''' Helper for the stored value of each row and year, keyed by the row ID and the year number.
    ''' </summary>
    Private NettWorthValues As NettWorthValues = New NettWorthValues
    ''' <summary>
    ''' Table produced by GenerateGrid and bound to the grid in BindGrid. Every handler that passes
    ''' it on assumes the Load event has already filled it.
    ''' </summary>
    Private _nettWorthDataTable As DataTable
    Private _dsXMLData As DataDictionary.XMLData
    Private _dsPim As DataDictionary.PIMDataSet
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Copies the main form's font onto the control, the grid's appearance objects and the main
    ''' menu, so this view matches the rest of the application.
    ''' </summary>
    Private Sub SetFormatting()

        'use the main form's font
        Dim f As Font = My.Application.GetMainForm().Font
        Me.Appearance.Font = f
        Me.Appearance.Options.UseFont = True

        'alter grids appearance object font (main grid, footer and summary grids
        With Me.FinanceView.Appearance
            For Each app As DevExpress.Utils.AppearanceObject In Me.FinanceView.Appearance
                ' Group, preview, group-footer and footer-panel appearances are skipped, so those
                ' areas keep whatever font they already had.
                If Not (app.Name = "GridView.Group" Or app.Name = "GridView.Preview" Or app.Name = "GridView.GroupFooter" Or app.Name = "GridView.FooterPanel") Then
                    app.Font = f
                    app.Options.UseFont = True
                End If

            Next
        End With

        'set main menu appearance fonts
        Me.BarManager.MainMenu.Appearance.Font = f
        Me.BarManager.MainMenu.Appearance.Options.UseFont = True

    End Sub


    ''' <summary>
    ''' The helper gets both the XML data and the bound grid table, so the new row can appear in the
    ''' grid without a rebind; newRowType picks asset or liability.
    ''' </summary>
    Private Sub AddNewRow(ByVal newRowType As DANettWorth.NettWorthType)

        NettWorthData.AddNewRow(_dsXMLData, _nettWorthDataTable, newRowType)

    End Sub

    ''' <summary>
    ''' Any answer other than OK leaves the store untouched. Only the XML data is changed here; the
    ''' caller removes the grid row.
    ''' </summary>
    Private Sub DeleteRow(ByVal nettWorthID As Integer)

        If Framework.ELNEDORServices.MessageBox("Are you sure you want to delete the selected row", "Delete Row", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.OK Then Exit Sub

        NettWorthData.DeleteRow(_dsXMLData, nettWorthID)

    End Sub

    ''' <summary>
    ''' Each column's Tag, set in BindGrid, picks the branch: year cells, the growth rate and the
    ''' loan amount each recalculate differently, and untagged columns do nothing.
    ''' </summary>
    Private Sub FinanceView_CellValueChanged(ByVal sender As Object, ByVal e As Views.Base.CellValueChangedEventArgs) Handles FinanceView.CellValueChanged

        ' Commits the edit to the bound DataRow first, so the recalculation below reads the new
        ' value and not the old one.
        Me.FinanceView.UpdateCurrentRow()

        Dim nettWorthID As Integer
        Dim strType As String = ""

        If Not e.Column.Tag Is Nothing Then strType = CStr(e.Column.Tag)
        ' The hidden ID column links the grid row to its record in the XML data.
        nettWorthID = CInt(FinanceView.GetRowCellValue(e.RowHandle, "ID"))

        Dim nettWorthYear As Integer

        Select Case strType
            Case "NEWTYEARVALUE"

                ' Year columns are named by the year itself, so a column named "2030" gives the
                ' year 2030.
                nettWorthYear = CType(e.Column.FieldName, Integer)

                ' An empty or zero cell removes the stored value rather than keeping a zero.
                If (IsDBNull(e.Value)) OrElse CType(e.Value, Decimal) = 0 Then
                    NettWorthValues.DeleteRow(_dsXMLData, nettWorthID, nettWorthYear)
                    ' The cleared year and those after it are projected again from the year
                    ' before it (from the cleared year itself in the first year).
                    nettWorthYear = Math.Max(nettWorthYear - 1, EarliestYear)
                Else
                    NettWorthValues.AddUpdateRow(_dsXMLData, nettWorthID, nettWorthYear, CType(e.Value, Decimal))
                End If

                ' Recalculates from nettWorthYear through the last year column. For example, with
                ' columns 2025 to 2035, entering a value in 2027 recalculates 2027 to 2035, and
                ' clearing 2027 recalculates 2026 to 2035.
                NettWorthData.CalculateRow(_dsXMLData, _nettWorthDataTable, nettWorthID, nettWorthYear, LatestYear)

            Case "DEFAULTGROWTHRATE"

                ' A change in growth rate affects every projected year, so the whole span from the
                ' first to the last year column is recalculated.
                NettWorthData.CalculateRow(_dsXMLData, _nettWorthDataTable, nettWorthID, EarliestYear, LatestYear)

            Case "LOANAMOUNT"

                ' A blank or zero loan amount removes every stored year value for the row, then
                ' blanks each numeric-named (year) column and LoanSetupValue directly in the grid
                ' row.
                If (IsDBNull(e.Value)) OrElse CType(e.Value, Integer) = 0 Then
                    NettWorthValues.DeleteByParentRow(_dsXMLData, nettWorthID)
                    Dim dr As DataRow = FinanceView.GetDataRow(e.RowHandle)
                    For Each dc As DataColumn In _nettWorthDataTable.Columns
                        If IsNumeric(dc.ColumnName) Then
                            dr(dc.ColumnName) = DBNull.Value
                        End If
                    Next
                    dr("LoanSetupValue") = DBNull.Value
                Else
                    ' Any other loan amount recalculates the row with both year bounds set to 0,
                    ' unlike the year-ranged calls above.
                    NettWorthData.CalculateRow(_dsXMLData, _nettWorthDataTable, nettWorthID, 0, 0)
                End If

        End Select

    End Sub

    Private Sub FinanceView_CustomDrawGroupRow(ByVal sender As Object, ByVal e As Views.Base.RowObjectCustomDrawEventArgs) Handles FinanceView.CustomDrawGroupRow
        ' An empty button rectangle hides the expand/collapse button on group rows; together with
        ' GroupRowCollapsing, this keeps both groups open at all times.
        CType(e.Info, GridGroupRowInfo).ButtonBounds = Rectangle.Empty
    End Sub

    Private Sub NewLiabilityItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewLiabilityItem.ItemClick
        AddNewRow(DANettWorth.NettWorthType.Liability)
    End Sub

    Private Sub NewAssetItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NewAssetItem.ItemClick
        AddNewRow(DANettWorth.NettWorthType.Asset)
    End Sub

    Private Sub DeleteRecordItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles DeleteRecordItem.ItemClick
        ' The focused row's ID is read both before and after the prompt in DeleteRow.
        DeleteRow(CInt(FinanceView.GetRowCellValue(FinanceView.FocusedRowHandle, "ID")))
        ' A cancelled delete leaves the row in the store, so it stays in the grid too.
        If Not IsNothing(_dsXMLData.NettWorth.FindByID(CInt(FinanceView.GetRowCellValue(FinanceView.FocusedRowHandle, "ID")))) Then Exit Sub
        ' Removes the grid row only once the record is gone from the XML data, so the grid and the
        ' store stay in step.
        FinanceView.DeleteSelectedRows()
    End Sub

#Region "Grid"

    ''' <summary>
    ''' The grid calls this for each custom summary item, and the item's Tag set in BindGrid picks
    ''' the result. Values are set only at the Finalize stage, so nothing is summed row by row:
    ''' labels are fixed strings and totals come from the helper over the whole table.
    ''' </summary>
    Private Sub FinanceView_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles FinanceView.CustomSummaryCalculate

        Try

            'calculate custom total and group footer summary items
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            Dim summItemTag As String = CStr(CType(e.Item, DevExpress.XtraGrid.GridSummaryItem).Tag)
            Dim columnName As String = CType(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName

            Select Case summItemTag

                Case "LOANSETUP"

                    If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                        ' The Type value read at the summary's row handle decides the label:
                        ' "Asset" gives APPRECIATION, anything else gives LOAN COST.
                        If CStr(view.GetRowCellValue(e.RowHandle, "Type")) = "Asset" Then
                            e.TotalValue = "APPRECIATION"
                        Else
                            e.TotalValue = "LOAN COST"
                        End If
                    End If

                Case "TOTALASSETLIABILITY"

                    If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                        ' The Description footer cell carries the label for the net worth
                        ' figures beside it.
                        If columnName = "Description" Then
                            e.TotalValue = "TOTAL NETT WORTH"  'specify total nett worth on this cell
                        Else
                            ' For a year column this is total assets minus total liabilities for
                            ' that column. For example, 500,000 of assets and 320,000 of
                            ' liabilities show 180,000, formatted with "{0:c2}".
                            e.TotalValue = NettWorthData.GetTotalAssets(_nettWorthDataTable, columnName) - NettWorthData.GetTotalLiability(_nettWorthDataTable, columnName)
                        End If
                    End If

                Case "TOTALNETTWORTH"

            End Select

        Catch ex As Exception
            ' Exceptions are logged and swallowed, so a failing summary leaves its footer cell
            ' without a value instead of the exception leaving the grid event.
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Group rows have negative handles, so the delete button appears only while a data row is
    ''' focused; this gives DeleteRecordItem a real ID to read.
    ''' </summary>
    Private Sub FinanceView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles FinanceView.FocusedRowChanged
        'manage visibility of delete row button
        If FinanceView.FocusedRowHandle < 0 Then  'group row selected
            DeleteRecordItem.Visibility = BarItemVisibility.Never
        Else
            DeleteRecordItem.Visibility = BarItemVisibility.Always
        End If
    End Sub

    Private Sub NettWorth_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        BindGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: it clears the columns, regenerates the table, binds it,
    ''' creates one column per table column, then sets up each column by field name. The Tags set in
    ''' the loop are what EarliestYear, LatestYear, the summaries and CellValueChanged rely on, so
    ''' the year dropdown below must be filled after the loop.
    ''' </summary>
    Private Sub BindGrid()

        Try

            'set up columns for view
            FinanceView.Columns.Clear()
            _nettWorthDataTable = NettWorthData.GenerateGrid(_dsXMLData)

            NetWorthBindingSource.DataSource = _nettWorthDataTable

            FinanceView.PopulateColumns(_nettWorthDataTable)


            'disable grouping on type column & attach footer summary totals
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In FinanceView.Columns
                Select Case col.FieldName
                    Case "ID"
                        col.Visible = False
                        col.Fixed = FixedStyle.Left
                    Case "Type"
                        col.Visible = False
                        ' GroupIndex 0 groups the rows by type even though the column is hidden,
                        ' and an ascending sort on display text orders the groups alphabetically
                        ' by type.
                        col.GroupIndex = 0
                        col.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
                        col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        col.Fixed = FixedStyle.Left
                    Case "Description"
                        col.Width = 200
                        col.Fixed = FixedStyle.Left

                        'setup summery bar for group footer
                        col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
                        col.SummaryItem.Tag = "TOTALASSETLIABILITY"

                        'create group footer summary item
                        Dim sumGroupFooter As New DevExpress.XtraGrid.GridGroupSummaryItem
                        With sumGroupFooter
                            .SummaryType = DevExpress.Data.SummaryItemType.Custom
                            .FieldName = col.FieldName
                            .ShowInGroupColumnFooter = col
                            .Tag = "LOANSETUP"
                        End With
                        Me.FinanceView.GroupSummary.Add(sumGroupFooter)

                    Case "DefaultGrowthRate"
                        col.Caption = "Default Growth Rate %"
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "n2"
                        col.Fixed = FixedStyle.Left
                        col.Width = 70
                        col.OptionsColumn.FixedWidth = True
                        col.Tag = "DEFAULTGROWTHRATE"
                    Case "LoanAmount"
                        col.Caption = "Loan Amount"
                        col.Fixed = FixedStyle.Left
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "c2"
                        col.Tag = "LOANAMOUNT"
                        ' Editing the loan amount opens the popup editor where the loan details
                        ' are entered and checked.
                        col.ColumnEdit = LoanAmountPopupEdit
                        col.BestFit()

                        'hide year columns for columns with loan types
                    Case "LoanTermYears"
                        col.Visible = False

                    Case "LoanInterestRatePA"
                        col.Visible = False

                    Case "LoanType"
                        col.Visible = False

                    Case "NO_OF_LOAN_YEARS"
                        col.Visible = False

                    Case "LoanBeginsYear"
                        col.Visible = False

                    ' The total-liability column is shown as currency and can't be edited.
                    Case Constants._TotalLiability
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "c2"
                        col.OptionsColumn.AllowEdit = False

                    Case "LoanSetupValue"
                        col.Caption = "Loan Amount"
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "c2"
                        col.Tag = "LOANSETUPVALUE"
                        col.OptionsColumn.AllowEdit = False

                        col.BestFit()

                    ' Every field name not matched above is treated as a year column. The
                    ' NEWTYEARVALUE tag sends its edits to the year branch of CellValueChanged,
                    ' and the field name is converted to an Integer there and in
                    ' EarliestYear/LatestYear, so any column reaching this case must be named by a
                    ' year.
                    Case Else
                        col.Width = 100
                        col.OptionsColumn.FixedWidth = True
                        col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "n2"
                        col.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.GroupFormat.FormatString = "n2"
                        col.Tag = "NEWTYEARVALUE"

                        'setup summery bar for group footer
                        col.SummaryItem.DisplayFormat = "{0:c2}"
                        col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
                        col.SummaryItem.Tag = "TOTALASSETLIABILITY"

                        'create group footer summary item
                        Dim sumGroupFooter As New DevExpress.XtraGrid.GridGroupSummaryItem
                        With sumGroupFooter
                            .SummaryType = DevExpress.Data.SummaryItemType.Sum
                            .FieldName = col.FieldName
                            .ShowInGroupColumnFooter = col
                            .DisplayFormat = "{0:c2}"
                            .Tag = "CALCTOTALASSET"
                        End With
                        Me.FinanceView.GroupSummary.Add(sumGroupFooter)


                        ' Replaces the n2 formats set a few lines above, so year cells and group
                        ' values show as currency.
                        col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.DisplayFormat.FormatString = "c2"
                        col.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                        col.GroupFormat.FormatString = "c2"

                End Select
            Next

            ' The loan type choices come from application settings.
            LoanTypeEdit.Properties.Items.AddRange(My.Settings.LoanTypes)

            ' The starting-year dropdown lists each year from the first to the last year column;
            ' columns 2025 to 2035 give 11 entries.
            Dim firstYear As Integer = EarliestYear()
            Dim lastYear As Integer = LatestYear()
            Dim i As Integer
            For i = firstYear To lastYear
                LoanStartingYearEdit.Properties.Items.Add(i)
            Next
            HighlightCurrentYear()

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Shades the column whose field name is the current year as text; if the grid has no such
    ''' column, nothing is highlighted.
    ''' </summary>
    Private Sub HighlightCurrentYear()

        Try

            Dim currentYear As Integer = Year(Today)

            Dim thisColumn As GridColumn = FinanceView.Columns.ColumnByFieldName(CStr(currentYear))
            If Not IsNothing(thisColumn) Then
                With thisColumn
                    .AppearanceCell.BackColor = Color.Wheat
                End With
            End If

        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Returns the smallest field name among columns tagged NEWTYEARVALUE, or -1 if there are none.
    ''' The value -1 also marks "nothing found yet" during the scan, which works because years are
    ''' positive.
    ''' </summary>
    Private ReadOnly Property EarliestYear() As Integer
        Get

            Dim earliest As Integer = -1
            For Each col As GridColumn In FinanceView.Columns
                If Not col.Tag Is Nothing Then
                    If CType(col.Tag, String) = "NEWTYEARVALUE" Then

                        If earliest = -1 Then
                            earliest = CType(col.FieldName, Integer)
                        Else
                            If CType(col.FieldName, Integer) < earliest Then earliest = CType(col.FieldName, Integer)
                        End If
                    End If
                End If
            Next

            Return earliest

        End Get
    End Property

    ''' <summary>
    ''' Returns the largest field name among columns tagged NEWTYEARVALUE, or -1 if there are
    ''' none.
    ''' </summary>
    Private ReadOnly Property LatestYear() As Integer
        Get

            Dim latest As Integer = -1
            For Each col As GridColumn In FinanceView.Columns
                If Not col.Tag Is Nothing Then
                    If CType(col.Tag, String) = "NEWTYEARVALUE" Then

                        If latest = -1 Then
                            latest = CType(col.FieldName, Integer)
                        Else
                            If CType(col.FieldName, Integer) > latest Then latest = CType(col.FieldName, Integer)
                        End If
                    End If
                End If
            Next

            Return latest

        End Get
    End Property
#End Region

#Region "Grid Control Events"

    ''' <summary>
    ''' Clears every loan error mark, then writes the popup's amount into the focused cell. Closing
    ''' the editor commits that value, so CellValueChanged can run its LOANAMOUNT branch.
    ''' </summary>
    Private Sub LoanAmountPopupEdit_CloseUp(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles LoanAmountPopupEdit.CloseUp

        ErrorProvider.SetError(LoanInterestRateEdit, "")
        ErrorProvider.SetError(LoanTermYearsEdit, "")
        ErrorProvider.SetError(LoanTypeEdit, "")
        ErrorProvider.SetError(LoanStartingYearEdit, "")

        Try
            FinanceView.SetFocusedValue(LoanAmountEdit.EditValue)
            FinanceView.CloseEditor()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs before the popup closes and keeps it open while loan details are missing. The checks
    ''' apply only to a data row that already holds a positive loan amount. Each check sets its own
    ''' error mark, so the user sees all missing fields at once. If an exception occurs, it is
    ''' logged and the popup closes unless a check had already failed.
    ''' </summary>
    Private Sub LoanAmountPopupEdit_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles LoanAmountPopupEdit.QueryCloseUp

        Dim cancelClose As Boolean = False

        Try

            Dim thisRowHandle As Integer = FinanceView.FocusedRowHandle
            If FinanceView.IsDataRow(thisRowHandle) Then

                Dim thisRow As DataDictionary.XMLData.NettWorthRow = CType(FinanceView.GetDataRow(thisRowHandle), DataDictionary.XMLData.NettWorthRow)

                ErrorProvider.SetError(LoanInterestRateEdit, "")
                ErrorProvider.SetError(LoanTermYearsEdit, "")
                ErrorProvider.SetError(LoanTypeEdit, "")
                ErrorProvider.SetError(LoanStartingYearEdit, "")

                With thisRow

                    If Not .IsLoanAmountNull AndAlso .LoanAmount > 0 Then

                        'if interest rate is null or 0, show error 
                        If .IsLoanInterestRatePANull OrElse .LoanInterestRatePA = 0 Then
                            ErrorProvider.SetError(LoanInterestRateEdit, "Interest Rate Required")
                            cancelClose = True
                        End If

                        'if loan terms is null or 0, show error 
                        If .IsLoanTermYearsNull OrElse .LoanTermYears = 0 Then
                            ErrorProvider.SetError(LoanTermYearsEdit, "Loan Terms Required")
                            cancelClose = True
                        End If

                        'if loan type is null , show error 
                        If .IsLoanTypeNull Then
                            ErrorProvider.SetError(LoanTypeEdit, "Loan Type Required")
                            cancelClose = True
                        End If

                        ' The starting year is checked through the dropdown's selection, not the
                        ' row's LoanBeginsYear.
                        If LoanStartingYearEdit.SelectedIndex < 0 Then
                            ErrorProvider.SetError(LoanStartingYearEdit, "Select loan starting year")
                            cancelClose = True
                        End If


                    End If

                End With


            End If
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
        e.Cancel = cancelClose
    End Sub

    ''' <summary>
    ''' Returns False if the loan amount, interest rate, term, type or start year is missing or
    ''' zero, and True otherwise. Unlike QueryCloseUp, it sets no error marks and also checks the
    ''' row's LoanBeginsYear.
    ''' </summary>
    Private Function TestForLoanSetup(ByVal rowLoanSetup As DataDictionary.XMLData.NettWorthRow) As Boolean

        Dim valid As Boolean = True

        With rowLoanSetup
            If .IsLoanAmountNull OrElse .LoanAmount = 0 Then
                valid = False
            End If

            'if interest rate is null or 0, show error 
            If .IsLoanInterestRatePANull OrElse .LoanInterestRatePA = 0 Then
                valid = False
            End If

            'if loan terms is null or 0, show error 
            If .IsLoanTermYearsNull OrElse .LoanTermYears = 0 Then
                valid = False
            End If

            'if loan type is null , show error 
            If .IsLoanTypeNull Then
                valid = False
            End If

            If .IsLoanBeginsYearNull OrElse .LoanBeginsYear = 0 Then
                valid = False
            End If
        End With

        Return valid

    End Function

    Private Sub SetupMortgageButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetupMortgageButton.Click
        ' Closes the popup through its owning editor, so the same QueryCloseUp validation and
        ' CloseUp commit run as for any other close.
        CType(LoanSetupPopup.OwnerEdit, DevExpress.XtraEditors.PopupBaseEdit).ClosePopup()
    End Sub

#End Region

#Region "Right Mouse Menu"

    Private Sub FinanceView_GridMenuItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.GridMenuItemClickEventArgs) Handles FinanceView.GridMenuItemClick
        ' Marking the grid menu's delete item as handled stops its default action, so rows are
        ' deleted only through DeleteRecordItem and its confirmation.
        If e.DXMenuItem.Caption.ToLower = "delete" Then
            e.Handled = True
        End If
    End Sub

#End Region

    Private Sub FinanceView_GroupRowCollapsing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles FinanceView.GroupRowCollapsing
        ' Group rows can never collapse, so both type groups and their footers stay visible.
        e.Allow = False
    End Sub

    ''' <summary>
    ''' Shades LoanSetupValue on every data row, and appreciationrate on asset rows. Group rows have
    ''' no DataRow and are skipped.
    ''' </summary>
    Private Sub FinanceView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles FinanceView.RowCellStyle

        Dim columnName As String = e.Column.FieldName
        Dim row As DataRow = FinanceView.GetDataRow(e.RowHandle)
        If Not row Is Nothing Then
            If CStr(row("Type")) = "Asset" Then
                If columnName = "appreciationrate" Or columnName = "LoanSetupValue" Then
                    e.Appearance.BackColor = Color.WhiteSmoke
                End If
            Else
                If columnName = "LoanSetupValue" Then
                    e.Appearance.BackColor = Color.WhiteSmoke
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Blocks editing of appreciationrate on asset rows and of LoanSetupValue on all other rows;
    ''' group rows have no DataRow and are not checked.
    ''' </summary>
    Private Sub FinanceView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FinanceView.ShowingEditor

        Dim row As DataRow = FinanceView.GetDataRow(FinanceView.FocusedRowHandle)
        If Not row Is Nothing Then

            If CStr(row("Type")) = "Asset" Then
                If FinanceView.FocusedColumn.FieldName = "appreciationrate" Then
                    e.Cancel = True
                End If
            Else
                If FinanceView.FocusedColumn.FieldName = "LoanSetupValue" Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub


#End Region

#Region "Public Property"

    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
        Try
            ' Previews the whole grid control, including its groups and footers; any failure is
            ' logged, not raised.
            Me.NettWorthGrid.ShowPrintPreview()
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub

#End Region

#Region "Public Sub"

    Public Sub SaveData() Implements PimView.IView.SaveData

        ' Commits any edit still in progress, so the save below includes it.
        Me.FinanceView.UpdateCurrentRow()

        'save the dataset back into xml data
        NettWorthData.Save(_dsXMLData, _nettWorthDataTable)

        'update pim form menu image
        MenuImageHandler.UpdateMenuImage(_dsXMLData, _dsPim, InfoItemDef.Nett_Worth)

    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember

    End Sub

    Private Sub ReminderItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReminderItem.ItemClick
        ' Opens a new reminder, passing both datasets along.
        MyReminders.AddNewReminder(_dsXMLData, _dsPim)
    End Sub
#End Region

End Class
