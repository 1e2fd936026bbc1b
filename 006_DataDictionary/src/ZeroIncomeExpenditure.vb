Option Strict On

''' <summary>
''' The columns of the income and expenditure budget's attribute table (Finances).
''' </summary>
Public NotInheritable Class ZeroIncomeExpenditure

    Private Sub New()
    End Sub

    Public Const ID As String = "ID"
    Public Const DisplayOrder As String = "DisplayOrder"
    Public Const IncomeExpenditureType As String = "FinanceType"
    Public Const WeeklyValue As String = "WeeklyValue"
    Public Const FortnightlyValue As String = "FortnightlyValue"
    Public Const MonthlyValue As String = "MonthlyValue"
    Public Const AnnualValue As String = "AnnualValue"

End Class
