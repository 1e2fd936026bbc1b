Option Strict On

''' <summary>
''' The columns of the income and expenditure budget's attribute table (Finances).
''' </summary>
Public NotInheritable Class ZeroIncomeExpenditure

    Private Sub New()
    End Sub

    Public Const ID As String = "ID"
    Public Const IncomeExpenditureID As String = "DisplayOrder"
    Public Const IncomeExpenditureType As String = "FinanceType"
    Public Const PerDay As String = "WeeklyValue"
    Public Const PerFortnight As String = "FortnightlyValue"
    Public Const PerMonth As String = "MonthlyValue"
    Public Const PerWeek As String = "AnnualValue"

End Class
