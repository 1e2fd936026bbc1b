Imports DataAccess
Imports DataDictionary
Imports Xunit

Public Class MortgageTests

    Private Shared Function LoanRow(ByVal amount As Decimal, ByVal rate As Decimal, ByVal years As Integer, ByVal loanType As String, ByVal startYear As Integer) As DataRow
        ' Each row sits in a fresh store as its one liability entry, and Mortgage reads the loan
        ' columns from it.
        Dim ds As New XMLData
        Dim r As XMLData.NettWorthRow = ds.NettWorth.NewNettWorthRow
        r.ID = 1
        r.Type = "Liability"
        r("LoanAmount") = amount
        r("LoanInterestRatePA") = rate
        r("LoanTermYears") = years
        r("LoanType") = loanType
        r("LoanBeginsYear") = startYear
        ds.NettWorth.AddNettWorthRow(r)
        Return r
    End Function

    <Fact>
    Public Sub TableRepayment_PaysTheAnnuityForExactlyTheTerm()
        ' 50,000 at 7.25 % a year over 5 years, starting in 2020.
        Dim m As New Mortgage(LoanRow(50000D, 7.25D, 5, "Table Repayment", 2020))
        Assert.True(m.Validated)
        ' Monthly rate r = 0.0725 / 12 ≈ 0.006042; the annuity P·r / (1 − (1 + r)^−60) comes to
        ' about 996 a month, nearly 59,760 over the 60 payments.
        Dim r As Double = 0.0725 / 12
        Dim payment As Double = 50000 * (r / (1 - (1 + r) ^ -60))
        ' Year keys hold the balance: the full principal in the first year, zero five years on in
        ' 2025, and no key past that year.
        Assert.Equal(50000.0, CDbl(m.AnnualResults(2020)), 6)
        Assert.Equal(0.0, CDbl(m.AnnualResults(2025)), 6)
        Assert.False(m.AnnualResults.ContainsKey(2026))
        Assert.Equal(payment * 60, CDbl(m.AnnualResults("Total Payment")), 4)

        ' Without interest the principal is repaid in equal parts.
        Dim free As New Mortgage(12000, 1, 0, 2020, Mortgage.LoanType.Table)
        Assert.Equal(0.0, CDbl(free.AnnualResults(2021)), 6)
        Assert.Equal(12000.0, CDbl(free.AnnualResults("Total Payment")), 6)
    End Sub

    <Fact>
    Public Sub InterestOnly_KeepsThePrincipalAndChargesInterestForTheTerm()
        Dim m As New Mortgage(LoanRow(100000D, 5D, 10, "Interest Only", 2020))
        ' The balance stays at the principal up to the term's last year, 2029.
        Assert.Equal(100000.0, CDbl(m.AnnualResults(2020)), 6)
        Assert.Equal(100000.0, CDbl(m.AnnualResults(2029)), 6)
        ' Principal plus ten years of 5 % interest: 100,000 + 10 × 5,000 = 150,000.
        Assert.Equal(150000.0, CDbl(m.AnnualResults("Total Payment")), 6)
    End Sub

    <Fact>
    Public Sub InterestReducing_RepaysEqualPartsOfThePrincipal()
        Dim m As New Mortgage(LoanRow(12000D, 6D, 1, "Interest Reducing", 2020))
        Assert.Equal(12000.0, CDbl(m.AnnualResults(2020)), 6)
        Assert.Equal(0.0, CDbl(m.AnnualResults(2021)), 6)
        ' Interest on the balances 12000, 11000, ... 1000 at 0.5 % a month.
        Assert.Equal(12390.0, CDbl(m.AnnualResults("Total Payment")), 6)
    End Sub

    <Fact>
    Public Sub IncompleteOrUnknownLoan_IsNotValidated()
        ' "Balloon" is not a loan type Mortgage knows, so validation fails; a missing term fails
        ' too and leaves AnnualResults empty.
        Dim row As DataRow = LoanRow(10000D, 5D, 5, "Balloon", 2020)
        Assert.False(New Mortgage(row).Validated)
        row("LoanType") = "Table Repayment"
        row("LoanTermYears") = DBNull.Value
        Dim m As New Mortgage(row)
        Assert.False(m.Validated)
        Assert.Empty(m.AnnualResults)
    End Sub

End Class

Public Class IncomeAndExpenditureTests

    Private Shared Function BudgetTable() As DataTable
        ' Only the columns the data access reads: ID, type, order, description and one value per
        ' period.
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Integer))
        dt.Columns.Add("FinanceType", GetType(String))
        dt.Columns.Add("DisplayOrder", GetType(Integer))
        dt.Columns.Add("Description", GetType(String))
        For Each c As String In {"WeeklyValue", "FortnightlyValue", "MonthlyValue", "AnnualValue"}
            dt.Columns.Add(c, GetType(Decimal))
        Next
        Return dt
    End Function

    <Fact>
    Public Sub AddCalculateTotalAndDeleteLines()
        Dim da As New DAIncomeAndExpenditures
        Dim dt As DataTable = BudgetTable()
        ' AddNewRow returns the new line's ID, counting up from 1, and writes the type's name into
        ' FinanceType.
        Assert.Equal(1, da.AddNewRow(dt, DAIncomeAndExpenditures.FinanceType.Income))
        Assert.Equal(2, da.AddNewRow(dt, DAIncomeAndExpenditures.FinanceType.Expenditure))
        Assert.Equal(New Object() {1, 2}, dt.AsEnumerable.Select(Function(r) r("ID")).ToArray)
        Assert.Equal("Income", dt.Rows(0)("FinanceType"))
        Assert.Equal("Expenditure", dt.Rows(1)("FinanceType"))

        dt.Rows(0)("MonthlyValue") = 1300D
        ' 1,300 a month is 15,600 a year; the other periods come from the annual figure: 15,600 /
        ' 52 = 300 a week and 600 a fortnight.
        Assert.True(da.CalculateRow(dt, 1, "MonthlyValue", 1300D))
        Assert.Equal(300D, CDec(dt.Rows(0)("WeeklyValue")))
        Assert.Equal(600D, CDec(dt.Rows(0)("FortnightlyValue")))
        Assert.Equal(15600D, CDec(dt.Rows(0)("AnnualValue")))

        dt.Rows(1)("WeeklyValue") = 100D
        da.CalculateRow(dt, 2, "WeeklyValue", 100D)
        ' 100 a week × 52 = 5,200 a year.
        Assert.Equal(5200D, CDec(dt.Rows(1)("AnnualValue")))

        ' Each total adds up the chosen column over the lines of one finance type.
        Assert.Equal(15600D, da.GetTotalIncome(dt, "AnnualValue"))
        Assert.Equal(5200D, da.GetTotalExpenditure(dt, "AnnualValue"))

        ' Zero clears every period of the line.
        da.CalculateRow(dt, 2, "WeeklyValue", 0D)
        Assert.True(IsDBNull(dt.Rows(1)("WeeklyValue")))
        Assert.Equal(0D, da.GetTotalExpenditure(dt, "AnnualValue"))

        ' DeleteRow removes the row from the table outright, so the count drops to 1 and the
        ' income total becomes 0.
        Assert.True(da.DeleteRow(dt, 1))
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(0D, da.GetTotalIncome(dt, "AnnualValue"))
    End Sub

End Class

Public Class NettWorthTests

    Private Shared Function StoreWithAssetAndLoan() As XMLData
        Dim ds As New XMLData
        Dim da As New DANettWorth
        ' The grid is a clone of NettWorth; AddNewRow adds each entry both to the store and to
        ' this grid and returns IDs 1 and 2.
        Dim grid As DataTable = ds.NettWorth.Clone
        Assert.Equal(1, da.AddNewRow(ds, grid, DANettWorth.NettWorthType.Asset))
        Assert.Equal(2, da.AddNewRow(ds, grid, DANettWorth.NettWorthType.Liability))
        Dim asset As XMLData.NettWorthRow = ds.NettWorth.FindByID(1)
        ' The asset grows at 10 % a year, and the loan is the same 12,000, 6 %, one-year
        ' interest-reducing loan as in MortgageTests.
        asset("DefaultGrowthRate") = 10D
        Dim loan As XMLData.NettWorthRow = ds.NettWorth.FindByID(2)
        loan("LoanAmount") = 12000D
        loan("LoanInterestRatePA") = 6D
        loan("LoanTermYears") = 1
        loan("LoanType") = "Interest Reducing"
        loan("LoanBeginsYear") = 2020
        Dim values As New NettWorthValues
        ' Stored values for 2020 and 2023 only; GenerateGrid has to project the years in between.
        values.AddUpdateRow(ds, 1, 2020, 1000D)
        values.AddUpdateRow(ds, 1, 2023, 5000D)
        Return ds
    End Function

    <Fact>
    Public Sub GenerateGrid_ProjectsAssetsFromStoredValuesAndFillsLoanBalances()
        Dim ds As XMLData = StoreWithAssetAndLoan()
        Dim da As New DANettWorth
        Dim grid As DataTable = da.GenerateGrid(ds)
        Assert.NotNull(grid)
        ' Rows.Find works, so the grid has the entry ID as its primary key, and each year is a
        ' column named by its number.
        Dim asset As DataRow = grid.Rows.Find(1)
        Assert.Equal(1000D, CDec(asset("2020")))
        Assert.Equal(1100D, CDec(asset("2021")))
        ' 1,000 × 1.1 = 1,100, then × 1.1 = 1,210.
        Assert.Equal(1210D, CDec(asset("2022")))
        ' A stored year restarts the growth from its own value.
        Assert.Equal(5000D, CDec(asset("2023")))
        ' 5,000 × 1.1 = 5,500.
        Assert.Equal(5500D, CDec(asset("2024")))
        ' The year columns run at least 25 years past the current year.
        Assert.True(grid.Columns.Contains(CStr(Date.Today.Year + 25)))

        Dim loan As DataRow = grid.Rows.Find(2)
        ' The loan's balances and total come from the mortgage calculation: 12,000 at the start, 0
        ' a year on, 12,390 paid.
        Assert.Equal(12000D, CDec(loan("2020")))
        Assert.Equal(0D, CDec(loan("2021")))
        Assert.Equal(12390D, CDec(loan("Total Payment")))

        ' Totals are taken per year column, assets and liabilities apart: 2020 has 1,000 against
        ' 12,000, and 2021 has 1,100 against 0.
        Assert.Equal(1000D, da.GetTotalAssets(grid, "2020"))
        Assert.Equal(12000D, da.GetTotalLiability(grid, "2020"))
        Assert.Equal(1100D, da.GetTotalAssets(grid, "2021"))
        Assert.Equal(0D, da.GetTotalLiability(grid, "2021"))
    End Sub

    <Fact>
    Public Sub SaveCopiesEditedEntriesBackAndDeleteRemovesTheirValues()
        Dim ds As XMLData = StoreWithAssetAndLoan()
        Dim da As New DANettWorth
        Dim grid As DataTable = da.GenerateGrid(ds)
        grid.Rows.Find(1)("Description") = "House"
        ' Save copies the grid's edits back into the store's NettWorth rows.
        Assert.True(da.Save(ds, grid))
        Assert.Equal("House", ds.NettWorth.FindByID(1)("Description"))

        ' Deleting an entry also removes its stored yearly values.
        Assert.True(da.DeleteRow(ds, 1))
        Assert.Null(ds.NettWorth.FindByID(1))
        Assert.Empty(ds.NettWorthValues.Select("NettWorthID = 1"))
    End Sub

    <Fact>
    Public Sub NettWorthValues_AddUpdateAndDelete()
        Dim ds As New XMLData
        Dim values As New NettWorthValues
        values.AddUpdateRow(ds, 3, 2024, 100D)
        ' Setting the same entry and year again updates the row instead of adding one: 2 rows, and
        ' 2024 holds 250.
        values.AddUpdateRow(ds, 3, 2024, 250D)
        values.AddUpdateRow(ds, 3, 2025, 300D)
        Assert.Equal(2, ds.NettWorthValues.Rows.Count)
        Assert.Equal(250D, ds.NettWorthValues.FindByNettWorthIDValueYear(3, 2024).NettValue)

        Assert.True(values.DeleteRow(ds, 3, 2024))
        Assert.Null(ds.NettWorthValues.FindByNettWorthIDValueYear(3, 2024))
        ' Deleting a year that was never stored still returns True.
        Assert.True(values.DeleteRow(ds, 3, 1999))

        ' Every value of entry 3 goes, whatever its year.
        values.DeleteByParentRow(ds, 3)
        Assert.Equal(0, ds.NettWorthValues.Rows.Count)
    End Sub

End Class
