''' <summary>
''' A grid control that shows an income and expenditure budget for one info item and family member,
''' and keeps its totals current. The constructor only stores the parent data sets, the item and the
''' member. The Load handler builds and fills a temporary table in the parent data set, binds the
''' grid to it and restores a saved layout. Edits, new lines and deletes go through the grid, and
''' changed amounts are passed to the data-access object to recalculate their row. The grouping
''' stays fixed: group rows cannot collapse, their buttons are not drawn, and Ungroup is ignored.
''' </summary>
Public Class Finances
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements PimView.IView

    '' 
    '' the private data on this class
    ''
    Private mDA As DataAccess.DAIncomeAndExpenditures = New DataAccess.DAIncomeAndExpenditures
    Private mDS As DataDictionary.PIMDataSet  '' the parent DS
    Private mXMLDS As DataDictionary.XMLData  '' the parent XML DS
    Private miInfoItem As InfoItemDef
    ''' <summary>
    ''' Temporary budget table held inside mDS and bound to the grid; it stays Nothing until Load
    ''' has run.
    ''' </summary>
    Private mdtBudget As DataTable
    Private miFamilyMember As Integer

    ''
    ''   essential constructor regime
    ''
    Public Sub New(ByRef DS As DataDictionary.PIMDataSet, _
    ByRef dsXMLData As DataDictionary.XMLData, _
    ByVal infoItem As InfoItemDef, _
    ByVal familyMember As Integer)

        ''
        '' To remain compatible with IView we need to do some essential stuff
        ''
        MyBase.New()

        InitializeComponent()

        ' sets appearance
        SetAppearance()

        Me.Visible = False

        ' Default view
        Me.Dock = DockStyle.Fill

        ''
        '' finally, save the parent data  
        ''
        mDS = DS  '' the parent DS
        ' Only references are stored and nothing is read here, so the tables need not be filled
        ' until Load.
        mXMLDS = dsXMLData  '' the parent XML DS
        miInfoItem = infoItem
        miFamilyMember = familyMember

    End Sub

    Private Sub SetAppearance()
        ' The user font is read once and applied to the control, four grid appearances and the
        ' main menu; each UseFont flag is set so the font is not ignored.
        Dim userFont As Font = My.Application.GetUserData().Font
        Appearance.Font = userFont
        Appearance.Options.UseFont = True

        For Each viewAppearance As DevExpress.Utils.AppearanceObject In FinanceView.Appearance
            Select Case viewAppearance.Name
                ' Only these four appearances take the user font; every other grid appearance
                ' keeps its designer font.
                Case "FooterPanel", "GroupFooter", "GroupRow", "OddRow"
                    viewAppearance.Font = userFont
                    viewAppearance.Options.UseFont = True
            End Select
        Next

        Me.BarManager.MainMenu.Appearance.Font = userFont
        Me.BarManager.MainMenu.Appearance.Options.UseFont = True
    End Sub

    Private Sub AddNewRow(ByVal lineType As DataAccess.DAIncomeAndExpenditures.FinanceType)
        mDA.AddNewRow(Me.mdtBudget, lineType)

    End Sub

    Private Sub FinanceView_CellValueChanged(ByVal sender As Object, _
                ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
                Handles FinanceView.CellValueChanged

        ' Commits the edit to the bound row before CalculateRow works on the table.
        Me.FinanceView.UpdateCurrentRow()

        ' Columns with no Tag, and the Description column, are skipped; every other tagged column
        ' is treated as an amount. A cleared cell is recalculated as 0. The row is found by its ID
        ' value, not by its grid handle.
        If Not e.Column.Tag Is Nothing AndAlso CType(e.Column.Tag, String) <> "Description" Then
            If IsDBNull(e.Value) Then
                mDA.CalculateRow(mdtBudget, CType(FinanceView.GetRowCellValue(e.RowHandle, "ID"), Integer), e.Column.FieldName, 0)
            Else
                mDA.CalculateRow(mdtBudget, CType(FinanceView.GetRowCellValue(e.RowHandle, "ID"), Integer), e.Column.FieldName, CDec(e.Value))
            End If
        End If
    End Sub

    Private Sub FinanceView_CellValueChanging(ByVal sender As Object, _
                ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
                Handles FinanceView.CellValueChanging
        ' An empty string is turned into DBNull, so CellValueChanged recalculates with 0 rather
        ' than passing "" to CDec.
        If Not IsDBNull(e.Value) AndAlso String.IsNullOrEmpty(CStr(e.Value)) Then
            Me.FinanceView.SetFocusedValue(System.DBNull.Value)
        End If
    End Sub

    Private Sub FinanceView_CustomDrawGroupRow(ByVal sender As Object, _
                ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) _
                Handles FinanceView.CustomDrawGroupRow
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = CType(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)

        ' Empty button bounds stop the expand and collapse button from being drawn, which matches
        ' the collapse block further down.
        info.ButtonBounds = Rectangle.Empty

    End Sub


    Private Sub NewExpenseItem_ItemClick(ByVal sender As Object, _
                ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                Handles NewExpenseItem.ItemClick
        ' Commits any pending cell edit before the table gains a row.
        Me.FinanceView.UpdateCurrentRow()
        AddNewRow(DataAccess.DAIncomeAndExpenditures.FinanceType.Expenditure)
    End Sub

    Private Sub NewIncomeItem_ItemClick(ByVal sender As Object, _
                ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                Handles NewIncomeItem.ItemClick
        Me.FinanceView.UpdateCurrentRow()
        AddNewRow(DataAccess.DAIncomeAndExpenditures.FinanceType.Income)
    End Sub

    Private Sub FinanceView_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles FinanceView.CustomSummaryCalculate
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' The summary item's Tag picks the branch, and its field name picks between a caption and
        ' a value.
        Dim fieldName As String = CType(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName
        Dim tag As String = CType(CType(e.Item, DevExpress.XtraGrid.GridSummaryItem).Tag, String)

        Select Case tag
            Case "Description"
                ' process summary
                If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                    ' The group label relies on FinanceType holding the text "Expenditure". Any
                    ' other value, including null, is labelled as income.
                    ' Once the table is there, the label ends with the number of lines of its type in it.
                    If CType(view.GetRowCellValue(e.RowHandle, "FinanceType"), String) = "Expenditure" Then
                        e.TotalValue = "Expense count: "
                        ' The count covers the whole table, not just the rows in the group. For
                        ' example, three Expenditure rows give "Expense count: 3".
                        If mdtBudget IsNot Nothing Then e.TotalValue = CStr(e.TotalValue) & mdtBudget.Select("FinanceType = 'Expenditure'").Length
                    Else
                        e.TotalValue = "Income count: "
                        If mdtBudget IsNot Nothing Then e.TotalValue = CStr(e.TotalValue) & mdtBudget.Select("FinanceType = 'Income'").Length
                    End If
                End If

            ' Only the Finalize stage sets a value, because totals come from the whole table
            ' through mDA. For example, income 500 and expenditure 320 in MonthlyValue give 180; a
            ' summary on FinanceType shows the caption "Total".
            Case "WeeklyValue", "FortnightlyValue", "MonthlyValue", "AnnualValue"
                ' process summary
                If fieldName = "FinanceType" Then
                    If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                        e.TotalValue = "Total"

                    End If
                Else
                    If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                        e.TotalValue = mDA.GetTotalIncome(mdtBudget, fieldName) - mDA.GetTotalExpenditure(mdtBudget, fieldName)
                    End If
                End If
        End Select
    End Sub

    Private Sub FinanceView_FocusedRowChanged(ByVal sender As Object, _
                    ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) _
                    Handles FinanceView.FocusedRowChanged

        ' If no row is selected, hide the delete menu item.
        If Me.FinanceView.FocusedRowHandle < 0 Then
            Me.DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            Me.DeleteItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub


    ''' <summary>
    ''' Create must run before Load, and mdtBudget must be set before any new-row or calculation call.
    ''' Until then mdtBudget is Nothing.
    ''' </summary>
    Private Sub Finances_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dbOps As New DataAccess.DAtmpDataTable

        dbOps.Create(Me.mXMLDS, Me.mDS, Me.miInfoItem, Me.miFamilyMember)
        dbOps.Load(Me.mXMLDS, Me.mDS, Me.miInfoItem)
        ' The table name comes from dbOps, so the grid binds to the table that Create added to
        ' mDS.
        mdtBudget = mDS.Tables(dbOps.TempTableName)
        Me.IncomeGrid.DataSource = mdtBudget

        ' The layout is restored after binding, so saved columns match the bound fields.
        My.Application.GetUserData().GetGridLayout(InfoItemDef.Income_and_Expenditure_Budget, PanelDisplayName.Income_and_Expenditure_Budget, FinanceView)
    End Sub

    Private Sub FinanceView_GridMenuItemClick(ByVal sender As Object, _
      ByVal e As DevExpress.XtraGrid.Views.Grid.GridMenuItemClickEventArgs) _
      Handles FinanceView.GridMenuItemClick
        ' Ignore "Ungroup" on the context menu
        If e.DXMenuItem.Caption.ToLower = "ungroup" Then
            e.Handled = True
        End If

    End Sub

    Private Sub FinanceView_GroupRowCollapsing(ByVal sender As Object, _
        ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) _
        Handles FinanceView.GroupRowCollapsing
        ' Prevent the group rows from collapsing.
        e.Allow = False
    End Sub

    ''
    '' saves the grid layout whenever it changes
    ''
    Private Sub FinanceView_Layout(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinanceView.Layout
        ' Writes the whole view layout under the same keys that Load reads, so the next load
        ' restores it.
        My.Application.GetUserData().SaveGridLayout(InfoItemDef.Income_and_Expenditure_Budget, PanelDisplayName.Income_and_Expenditure_Budget, Me.FinanceView)
    End Sub

    ''
    '' interface
    ''
#Region "implements interface IView"
    Public Sub PrintPreview() Implements PimView.IView.PrintPreview
        Try
            ' Errors are logged and not rethrown, so the caller sees no failure.
            Me.IncomeGrid.ShowPrintPreview()
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing; edits stay in the temporary table inside mDS.
    ''' </summary>
    Public Sub SaveData() Implements PimView.IView.SaveData
        'not required
    End Sub

    Public Sub ChangeFamilyMember(ByVal familyMemberID As Integer) Implements PimView.IView.ChangeFamilyMember
        'not required
    End Sub

#End Region

    Private Sub DeleteRecord(ByVal sender As Object, _
                ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                Handles DeleteItem.ItemClick
        Try
            If Framework.ELNEDORServices.MessageBox("Delete the select row?", _
                    My.Settings.ApplicationName, _
                    MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = _
                    Windows.Forms.DialogResult.OK Then
                ' Removes the grid's selected rows from the bound table, and mdtBudget changes
                ' with it. Cancel leaves the data untouched, and errors are only logged.
                Me.FinanceView.DeleteSelectedRows()
            End If
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Sub

    Private Sub ReminderItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReminderItem.ItemClick
        ' Only the parent data sets are passed, so the reminder is not tied to the focused row.
        MyReminders.AddNewReminder(Me.mXMLDS, Me.mDS)
    End Sub
End Class
