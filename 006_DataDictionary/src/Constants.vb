Option Strict On

''' <summary>
''' Table, column and command names shared by the data access layer and the screens.
''' </summary>
Public NotInheritable Class Constants

    Private Sub New()
    End Sub

#Region "   NettWorth"

    ' Columns of the NettWorth and NettWorthValues tables.
    Public Const _ID As String = "ID"
    Public Const _NetWorthType As String = "Type"
    Public Const TypeColumnName As String = "Type"
    Public Const _ValueYear As String = "ValueYear"
    Public Const _YearlyIncrease As String = "DefaultGrowthRate"
    Public Const COL_PurchasePrice As String = "LoanSetupValue"
    Public Const COL_LoanDuration As String = "LoanTermYears"
    Public Const COL_MortgageAmount As String = "LoanAmount"
    Public Const COL_LoanType As String = "LoanType"
    Public Const COL_StartDate As String = "LoanBeginsYear"

    ' The nett worth grid: a copy of NettWorth with a column per year and the loan's total payment,
    ' which Mortgage.AnnualResults keeps under the same name.
    Public Const Grid_NetWorth As String = "NettWorthGrid"
    Public Const _TotalLiability As String = "Total Payment"

    ' Pieces of the filter and aggregate expressions; a year column's name is a number, so it goes
    ' into brackets.
    Public Const SQL_NETWORTHID As String = "NettWorthID = "
    Public Const SQL_AND As String = " AND "
    Public Const SQL_EQUALS As String = " = "
    Public Const SQL_Sum As String = "SUM(["
    Public Const SQL_Brace_Close As String = "])"

#End Region

#Region "   Screens"

    ' The viewers of InformationItemDefinition.DefaultViewType.
    Public Const viewGrid As String = "Grid"
    Public Const viewCard As String = "Card"

    Public Const PIM_SCHEDULED_TASK_TABLE As String = "ScheduledTask"

    ' The Tag of the main menu's bar items.
    Public Const Menu_LogOff As String = "LogOff"
    Public Const Menu_Exit As String = "Exit"
    Public Const Menu_PrintScreen As String = "PrintScreen"
    Public Const Menu_Calculator As String = "Calculator"
    Public Const Menu_PIMHelp As String = "PIMHelp"
    Public Const Menu_Tips As String = "Tips"
    Public Const Menu_About As String = "About"
    Public Const Menu_Web As String = "Web"
    Public Const Menu_Tutorial As String = "Tutorial"

#End Region

End Class

''' <summary>
''' Names of the tables added to the PIMDataSet at run time.
''' </summary>
Public NotInheritable Class TableNames

    Private Sub New()
    End Sub

    ' The attribute table of the open record screen, built by DataAccess.DAtmpDataTable.
    Public Const MeasurementData As String = "PropertyTable"

End Class
