Imports DataDictionary
Imports UserInterface
Imports Xunit

''' <summary>
''' Drives the goals and property screens of a logged-in main window and checks the XMLData store
''' rather than what is drawn. Menu clicks add goals, each paired with a SMARTR card keyed by
''' GoalID. Deleting takes effect only on OK, and edits survive Program.Restart. Property items are
''' seeded through DAtmpDataTable and then read back from the grouped grid. ClickMenu searches
''' nested menus depth first, and Column flattens a table column into strings for array comparisons.
''' </summary>
Public Class GoalsAndPropertyTests

    <Fact>
    Public Sub Goals_AreAddedWithTheirCards_DeletedOnConfirming_AndFoundAfterARestart()
        Dim main As frmMain = Program.LoggedInMainWindow()
        main.SelectMenuNodeItem(InfoItemDef.My_Goals)
        Dim goals As FinancialGoals = Program.Panel(Of FinancialGoals)(main)
        ClickMenu(goals, "Custom Goal")
        ClickMenu(goals, "Save for travel")
        ClickMenu(goals, "Save for retirement")
        ' The custom goal is stored with the description "..."; goals keep the order of the
        ' clicks.
        Assert.Equal({"...", "Save for travel", "Save for retirement"}, Column(main.XMLData.GoalDetails, "Description"))
        ' One card per goal, so GoalIDs 1 to 3 follow the three goals.
        Assert.Equal({"1", "2", "3"}, Column(main.XMLData.GoalSMARTR, "GoalID"))

        ' Deleting asks first; the focused goal goes with its card only when confirmed.
        Program.WithDialogs(Sub() ClickMenu(goals, "Delete"))
        ' No answer was given to the dialog, so nothing is confirmed and all three goals stay.
        Assert.Equal(3, main.XMLData.GoalDetails.Rows.Count)
        ' Setting DialogResult to OK confirms the delete; the focused goal is ID 1, so that goal
        ' and card 1 go, leaving 2 and 3.
        Program.WithDialogs(Sub() ClickMenu(goals, "Delete"), Sub(f) f.DialogResult = DialogResult.OK)
        Assert.Equal({"2", "3"}, Column(main.XMLData.GoalDetails, "ID"))
        Assert.Equal({"2", "3"}, Column(main.XMLData.GoalSMARTR, "GoalID"))

        ' The card shown is the focused goal's; leaving the screen marks the goals' node as holding data.
        System.Windows.Forms.Application.DoEvents()
        ' This writes through the layout view's focused row; after the restart the value belongs
        ' to the first remaining goal.
        goals.layoutSMARTR.GetDataRow(goals.layoutSMARTR.FocusedRowHandle)("Specific") = "Ten thousand"
        main.SelectMenuNodeItem(InfoItemDef.My_Property)
        Assert.Equal(MenuImageHandler.DataImage, main.PIMDataSet1.vwSideBar.Select("SideBarID = 46")(0)("ImageIndex"))

        main = Program.Restart(main)
        Assert.Equal({"Save for travel", "Save for retirement"}, Column(main.XMLData.GoalDetails, "Description"))
        ' The second card's Specific was never set, and Column's ToString turns its null into an
        ' empty string.
        Assert.Equal({"Ten thousand", ""}, Column(main.XMLData.GoalSMARTR, "Specific"))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub Property_ListsTheEnteredItemsByCategory_WithTheirTotals()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' Expected group totals: 350000 + 120000 = 470000 for residences and 15000 for vehicles.
        AddItem(main.XMLData, InfoItemDef.My_Residences, "Home", 350000D)
        AddItem(main.XMLData, InfoItemDef.My_Residences, "Cabin", 120000D)
        AddItem(main.XMLData, InfoItemDef.My_Vehicles, "Car", 15000D)
        main.SelectMenuNodeItem(InfoItemDef.My_Property)
        Dim summary As MyProperty = Program.Panel(Of MyProperty)(main)
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = summary.MyPropertyGridView
        System.Windows.Forms.Application.DoEvents()
        ' Handles 0 to RowCount - 1 are data rows; the negative handles -1 and -2 used below are
        ' group rows in the grid view.
        Dim rows = Enumerable.Range(0, view.RowCount).Select(Function(h) New With {.Title = CStr(view.GetRowCellValue(h, "Title")),
            .Description = CStr(view.GetRowCellValue(h, "Description")), .Valuation = CDec(view.GetRowCellValue(h, "CurrentValuation"))}).ToList
        Assert.Equal({"Home", "Cabin", "Car"}, rows.Select(Function(r) r.Description))

        ' The grid groups by category title; each group's total is its items' valuations.
        Assert.Equal({"My Residences", "My Vehicles"}, {view.GetRowCellValue(-1, "Title"), view.GetRowCellValue(-2, "Title")})
        ' Totals are recomputed from the data rows, so 470000 must come from the two residence
        ' valuations.
        Assert.Equal({"My Residences:470000", "My Vehicles:15000"}, rows.GroupBy(Function(r) r.Title).Select(Function(g) g.Key & ":" & g.Sum(Function(r) r.Valuation)))
        ' Print preview must open exactly one dialog.
        Assert.Single(Program.WithDialogs(Sub() summary.PrintPreview()))
        main.Dispose()
    End Sub

    ''' <summary>Enters a property item as the grid screen saves it.</summary>
    Private Shared Sub AddItem(ByVal data As XMLData, ByVal category As InfoItemDef, ByVal description As String, ByVal valuation As Decimal)
        Dim views As New PIMDataSet
        Dim items As New DataAccess.DAtmpDataTable
        ' Create builds a temporary table inside views for the category; TempTableName locates it.
        items.Create(data, views, category, 1)
        Dim table As DataTable = views.Tables(items.TempTableName)
        Dim row As DataRow = table.NewRow
        row("Description") = description
        row("CurrentValuation") = valuation
        table.Rows.Add(row)
        ' Save writes the temporary table's rows back into data under the category.
        items.Save(table, category, data)
    End Sub

    Private Shared Function Column(ByVal table As DataTable, ByVal name As String) As String()
        ' ToString makes a null cell compare as an empty string.
        Return table.Rows.Cast(Of DataRow).Select(Function(r) r(name).ToString).ToArray
    End Function

    ''' <summary>Clicks an entry of a screen's menu bar (sub-menus open as they would for the user).</summary>
    Private Shared Sub ClickMenu(ByVal screen As Control, ByVal caption As String)
        ' The stack starts with the top-level items of the tool strips in the bar dock controls;
        ' popping makes the search depth first, last item first.
        Dim items As New Stack(Of ToolStripItem)(screen.Controls.OfType(Of DevExpress.XtraBars.BarDockControl).SelectMany(Function(d) d.Controls.OfType(Of ToolStrip)).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)))
        While items.Count > 0
            Dim item As ToolStripItem = items.Pop
            ' The first matching caption is clicked and the search ends.
            If item.Text = caption Then item.PerformClick() : Return
            If TypeOf item Is ToolStripDropDownItem Then
                ' The drop-down is opened as the user would open it before its children are
                ' searched.
                CType(item, ToolStripDropDownItem).ShowDropDown()
                For Each child As ToolStripItem In CType(item, ToolStripDropDownItem).DropDownItems
                    items.Push(child)
                Next
            End If
        End While
        ' A caption that matches nothing fails the test.
        Throw New ArgumentException("No menu entry " & caption)
    End Sub

End Class
