Imports DevExpress.XtraEditors
Imports UserInterface
Imports Xunit

''' <summary>The Nett Worth screen on a logged-in main window.</summary>
Public Class NettWorthScreenTests

    Private ReadOnly Y As Integer = Today.Year

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Shared Function Open(ByVal main As frmMain) As NettWorth
        main.SelectMenuNodeItem(InfoItemDef.Nett_Worth)
        System.Windows.Forms.Application.DoEvents()
        Return Program.Panel(Of NettWorth)(main)
    End Function

    Private Shared Sub Click(ByVal screen As NettWorth, ByVal caption As String)
        All(screen).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = caption).PerformClick()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Shared Function Grid(ByVal screen As NettWorth) As DataGridView
        Return All(screen).OfType(Of DataGridView).Single
    End Function

    ''' <summary>Types a cell's text as the user does. Lines: asset group, asset, its footer, liability group, liability, its footer.</summary>
    Private Shared Sub Type(ByVal screen As NettWorth, ByVal line As Integer, ByVal field As String, ByVal text As String)
        Dim table As DataGridView = Grid(screen)
        table.CurrentCell = table(table.Columns(field).Index, line)
        table.BeginEdit(True)
        table.EditingControl.Text = text
        table.EndEdit()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Shared Function Cell(ByVal screen As NettWorth, ByVal id As Integer, ByVal field As String) As Object
        Return CType(screen.NetWorthBindingSource.DataSource, DataTable).Rows.Find(id)(field)
    End Function

    Private Shared Function Amounts(ByVal screen As NettWorth, ByVal id As Integer, ByVal ParamArray fields As Object()) As Decimal()
        Return fields.Select(Function(f) CDec(Cell(screen, id, CStr(f)))).ToArray
    End Function

    ''' <summary>The lines the grid shows (and prints): captions, groups, rows, group footers, total footer.</summary>
    Private Shared Function Shown(ByVal screen As NettWorth) As List(Of String())
        Return CType(GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetMethod("PrintLines", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(screen.FinanceView, Nothing), List(Of String()))
    End Function

    ''' <summary>Answers the dialogs an action opens: types the answers into their text boxes and presses OK.</summary>
    Private Shared Sub Answering(ByVal action As Action, ByVal ParamArray answers As String())
        Dim count As Integer = 0
        Program.WithDialogs(action, Sub(f)
                                        For Each box As TextBox In All(f).OfType(Of TextBox)()
                                            box.Text = answers(count)
                                        Next
                                        count += 1
                                        All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                    End Sub)
    End Sub

    <Fact>
    Public Sub AssetsAreProjected_LoansWorkedOut_AndTheFootersTotalled()
        Dim main As frmMain = Program.LoggedInMainWindow()
        Dim screen As NettWorth = Open(main)
        Click(screen, "Add New Asset")
        Click(screen, "Add New Liability")
        Type(screen, 1, "Description", "House")
        Type(screen, 1, CStr(Y), "1000")
        Type(screen, 1, "DefaultGrowthRate", "10")
        Assert.Equal({1100D, 1210D}, Amounts(screen, 1, Y + 1, Y + 2))
        ' A value entered later restarts the growth; clearing it projects that year again.
        Type(screen, 1, CStr(Y + 2), "2000")
        Assert.Equal({2200D}, Amounts(screen, 1, Y + 3))
        Type(screen, 1, CStr(Y + 2), "")
        Assert.Equal({1210D, 1331D}, Amounts(screen, 1, Y + 2, Y + 3))
        Assert.Equal(Color.Wheat, screen.FinanceView.Columns.ColumnByFieldName(CStr(Y)).AppearanceCell.BackColor)

        ' The loan is set up in the popup of its Loan Amount cell; it closes only once complete.
        Dim table As DataGridView = Grid(screen)
        table.CurrentCell = table(table.Columns("LoanAmount").Index, 4)
        table.BeginEdit(True)
        table.Controls.OfType(Of PopupBaseEdit).Single.ShowPopup()
        screen.LoanAmountEdit.Text = "20000"
        screen.LoanInterestRateEdit.Text = "5"
        screen.LoanTermYearsEdit.Text = "2"
        screen.LoanTypeEdit.SelectedIndex = screen.LoanTypeEdit.Properties.Items.IndexOf("Interest Only")
        screen.SetupMortgageButton.PerformClick()
        Assert.NotNull(screen.LoanSetupPopup.OwnerEdit)
        screen.LoanStartingYearEdit.SelectedIndex = screen.LoanStartingYearEdit.Properties.Items.IndexOf(Y)
        screen.SetupMortgageButton.PerformClick()
        Assert.Null(screen.LoanSetupPopup.OwnerEdit)
        System.Windows.Forms.Application.DoEvents()
        ' Interest only: the balance stays until it is repaid after the term; 2 x 1000 interest + 20000.
        Assert.Equal({20000D, 20000D, 22000D}, Amounts(screen, 2, Y, Y + 1, "Total Payment"))
        Assert.True(IsDBNull(Cell(screen, 2, CStr(Y + 2))))
        ' Only the type changed, the popup closed by the cell's combo button: the row is worked out again.
        table.CurrentCell = table(0, 1)
        table.CurrentCell = table(table.Columns("LoanAmount").Index, 4)
        table.BeginEdit(True)
        Dim loanCell As PopupBaseEdit = table.Controls.OfType(Of PopupBaseEdit).Single
        Dim comboButton As Button = loanCell.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of Button)).Single
        comboButton.PerformClick()
        screen.LoanTypeEdit.SelectedIndex = screen.LoanTypeEdit.Properties.Items.IndexOf("Interest Reducing")
        comboButton.PerformClick()
        Assert.Null(screen.LoanSetupPopup.OwnerEdit)
        System.Windows.Forms.Application.DoEvents()
        Assert.Equal({20000D, 10000D}, Amounts(screen, 2, Y, Y + 1))

        Dim lines As List(Of String()) = Shown(screen)
        Dim at As Integer = Array.IndexOf(lines(0), CStr(Y))
        Assert.Equal({"APPRECIATION", String.Format("{0:c2}", 1000D)}, {lines(3)(0), lines(3)(at)})
        Assert.Equal({"LOAN COST", String.Format("{0:c2}", 20000D)}, {lines(6)(0), lines(6)(at)})
        Assert.Equal({"TOTAL NETT WORTH", String.Format("{0:c2}", -19000D), String.Format("{0:c2}", 1210D)}, {lines(7)(0), lines(7)(at), lines(7)(at + 2)})
        main.Dispose()
    End Sub

    <Fact>
    Public Sub Rows_AreKeptOverARestart_AndDeletedAfterConfirming()
        Dim main As frmMain = Program.LoggedInMainWindow()
        Dim screen As NettWorth = Open(main)
        Click(screen, "Add New Asset")
        Type(screen, 1, "Description", "Car")
        Type(screen, 1, CStr(Y), "5000")
        Answering(Sub() Click(screen, "Reminder"), "Sell the car", Today.AddDays(7).ToShortDateString)
        ' The preview prints the columns at the width of their text: the year columns go on further pages.
        Dim pages As Integer = 0
        Program.WithDialogs(Sub() screen.PrintPreview(), Sub(f)
                                                             pages = All(f).OfType(Of PictureBox).Count
                                                             f.Close()
                                                         End Sub)
        Assert.InRange(pages, 2, 10)
        ' Cancelling the confirmation keeps the row.
        Program.WithDialogs(Sub() Click(screen, "Delete Selected Row"))
        Assert.Equal(1, screen.FinanceView.RowCount)
        ' A row added later leaves the unsaved edits as they are.
        Click(screen, "Add New Liability")

        ' Closing the window saves the store; the next login shows the row again.
        main = Program.Restart(main)
        Assert.Equal("Sell the car", main.XMLData.MyReminder.Single.Description)
        screen = Open(main)
        Assert.Equal("Car", Cell(screen, 1, "Description"))
        Assert.Equal({5000D, 5000D}, Amounts(screen, 1, Y, Y + 1))

        Grid(screen).CurrentCell = Grid(screen)(0, 1)
        Answering(Sub() Click(screen, "Delete Selected Row"))
        Assert.Equal(1, screen.FinanceView.RowCount)
        Assert.Equal(1, main.XMLData.NettWorth.Rows.Count + main.XMLData.NettWorthValues.Rows.Count)
        main.Dispose()
    End Sub

End Class
