Imports System.Reflection
Imports System.Windows.Forms
Imports UserInterface
Imports Xunit

''' <summary>The income and expenditure budget (Finances), opened from the navigation tree.</summary>
Public Class FinancesTests

    Private Shared Function Find(Of T As Control)(ByVal root As Control) As IEnumerable(Of T)
        Return {root}.Concat(root.Controls.Cast(Of Control).SelectMany(Function(c) Find(Of Control)(c))).OfType(Of T)()
    End Function

    ''' <summary>What the grid shows: the captions, then its rows (groups, lines, group footers), then the total footer.</summary>
    Private Shared Function Shown(ByVal screen As Finances) As String()
        System.Windows.Forms.Application.DoEvents()
        Dim lines As List(Of String()) = CType(GetType(DevExpress.XtraGrid.Views.Base.ColumnView).GetMethod("PrintLines", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(screen.FinanceView, Nothing), List(Of String()))
        Return lines.Select(Function(l) String.Join("|", l)).ToArray
    End Function

    Private Shared Sub Click(ByVal screen As Finances, ByVal caption As String)
        Find(Of ToolStrip)(screen).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Text = caption).PerformClick()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>Types a value into a cell of the grid's shown row.</summary>
    Private Shared Sub Type(ByVal screen As Finances, ByVal row As Integer, ByVal field As String, ByVal value As String)
        Dim table As DataGridView = Find(Of DataGridView)(screen).Single
        table.CurrentCell = table(field, row)
        table.CurrentCell.Value = value
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Shared Function Open(ByVal main As frmMain, ByVal node As PanelDisplayName) As Finances
        main.tlstNavigation.FocusedNode = main.tlstNavigation.FindNodeByKeyID(node)
        main.ChangeMenuItem()
        Return Program.Panel(Of Finances)(main)
    End Function

    ''' <summary>Does something that asks for a confirmation, answering OK.</summary>
    Private Shared Sub Confirm(ByVal action As Action)
        Program.WithDialogs(action, Sub(f) f.AcceptButton.PerformClick())
        System.Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Amounts_AreConvertedAndTotalled_AndALineIsDeletedOnlyAfterOK()
        Dim main As frmMain = Program.LoggedInMainWindow()
        ' Opening the budget logs nothing: its grid works out no summaries before its table is bound.
        Dim log As New IO.FileInfo(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "IPL", "EventLog.txt"))
        Dim logged As Long = If(log.Exists, log.Length, 0)
        Dim screen As Finances = Open(main, PanelDisplayName.Income_and_Expenditure_Budget)
        System.Windows.Forms.Application.DoEvents()
        log.Refresh()
        Assert.Equal(logged, If(log.Exists, log.Length, 0))
        Click(screen, "New Income")
        Click(screen, "New Income")
        Click(screen, "New Expense")
        ' Grid rows: the Income group, its two lines and footer, the Expenditure group, its line and footer.
        Type(screen, 1, "Description", "Salary")
        Type(screen, 1, "MonthlyValue", "1200")
        Type(screen, 2, "Description", "Interest")
        Type(screen, 2, "WeeklyValue", "10")
        Type(screen, 5, "Description", "Rent")
        Type(screen, 5, "FortnightlyValue", "500")
        Dim lines As String() = Shown(screen)
        Assert.Equal(String.Format("Salary|{0:c}|{1:c}|{2:c}|{3:c}", 276.92D, 553.85D, 1200D, 14400D), lines(2))
        Assert.Equal(String.Format("Interest|{0:c}|{1:c}|{2:c}|{3:c}", 10D, 20D, 43.33D, 520D), lines(3))
        Assert.Equal(String.Format("Income count: 2|$ {0:f2}|$ {1:f2}|$ {2:f2}|$ {3:f2}", 286.92D, 573.85D, 1243.33D, 14920D), lines(4))
        Assert.Equal(String.Format("Expense count: 1|$ {0:f2}|$ {1:f2}|$ {2:f2}|$ {3:f2}", 250D, 500D, 1083.33D, 13000D), lines(7))
        ' The total footer shows the net: income less expenditure.
        Assert.Equal(String.Format("Income count: 2|{0:c}|{1:c}|{2:c}|{3:c}", 36.92D, 73.85D, 160D, 1920D), lines(8))

        ' Clearing an amount clears the line's other periods.
        Type(screen, 2, "WeeklyValue", "")
        Assert.Equal("Interest||||", Shown(screen)(3))

        ' The focused line goes only when the confirmation is answered with OK.
        Assert.Single(Program.WithDialogs(Sub() Click(screen, "Delete record")))
        Assert.Equal("Interest||||", Shown(screen)(3))
        Confirm(Sub() Click(screen, "Delete record"))
        Assert.DoesNotContain("Interest||||", Shown(screen))
        Assert.Single(Program.WithDialogs(Sub() screen.PrintPreview()))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub LinesEnteredUnderMyFinances_AreKeptUnderTheBudget_SurviveARestart_AndCanBeDeleted()
        Dim main As frmMain = Program.LoggedInMainWindow()
        Dim screen As Finances = Open(main, PanelDisplayName.My_Finances)
        Click(screen, "New Expense")
        Type(screen, 1, "Description", "Rent")
        Type(screen, 1, "AnnualValue", "5200")
        Dim rent As String = String.Format("Rent|{0:c}|{1:c}|{2:c}|{3:c}", 100D, 200D, 433.33D, 5200D)

        ' Switching panel saves the lines; the budget's own item finds them.
        screen = Open(main, PanelDisplayName.Income_and_Expenditure_Budget)
        Assert.Equal(rent, Shown(screen)(2))
        Assert.Equal(1, main.XMLData.InformationItem.Select("InformationItemDefinitionID = 25").Length)

        ' Closing the window saves the store; after the next login My Finances shows the line.
        main = Program.Restart(main)
        screen = Open(main, PanelDisplayName.My_Finances)
        Assert.Equal(rent, Shown(screen)(2))

        ' A deleted line is taken out of the store at the next save.
        Confirm(Sub() Click(screen, "Delete record"))
        Assert.DoesNotContain(rent, Shown(Open(main, PanelDisplayName.Income_and_Expenditure_Budget)))
        Assert.Empty(main.XMLData.InformationItem.Select("InformationItemDefinitionID = 25"))
        main.Dispose()
    End Sub

End Class
