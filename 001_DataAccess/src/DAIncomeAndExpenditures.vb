' Maintains a DataTable of income and expenditure lines, each row tagged with a type string and
' holding weekly, fortnightly, monthly and annual amounts. AddNewRow and DeleteRow add and remove
' rows by ID, and CalculateRow fills a row's other three period columns from the one just entered.
' GetTotalIncome and GetTotalExpenditure sum one column over rows of one type. Failures are logged
' through ELNEDORServices.WriteEvent, and the caller gets -1, False or 0 instead of an exception.
Imports Framework
Imports DataDictionary
Public Class DAIncomeAndExpenditures

#Region " Public Enumarations "
    ''' <summary>
    ''' Rows store these names as text, not numbers, and the totals filter on 'Income' and
    ''' 'Expenditure'.
    ''' </summary>
    Public Enum FinanceType
        Income = 1
        Expenditure = 2
    End Enum
#End Region

    ''' <summary>
    ''' Takes DisplayOrder and ID from BaseFunctions.GetNextValue over the same table, adds the row,
    ''' and returns its ID.
    ''' </summary>
    Public Function AddNewRow(ByRef dt As DataTable, ByVal FType As DAIncomeAndExpenditures.FinanceType) As Integer
        ' Stays -1 when building or adding the row throws.
        Dim ID As Integer = -1
        Try

            Dim dr As DataRow = dt.NewRow
            dr(ZeroIncomeExpenditure.DisplayOrder) = BaseFunctions.GetNextValue(dt, ZeroIncomeExpenditure.DisplayOrder)
            ' ToString gives "Income" or "Expenditure", the exact strings the two total functions
            ' filter on.
            dr(ZeroIncomeExpenditure.IncomeExpenditureType) = FType.ToString
            dr(ZeroIncomeExpenditure.ID) = BaseFunctions.GetNextValue(dt, ZeroIncomeExpenditure.ID)
            dt.Rows.Add(dr)
            ID = CInt(dr(ZeroIncomeExpenditure.ID))
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try

        Return ID
    End Function

    Public Function DeleteRow(ByRef dt As DataTable, ByVal ID As Integer) As Boolean
        Dim res As Boolean = True
        Try

            Dim drArr() As DataRow
            Try
                ' Removes every row with this ID; if none match, nothing changes and the result is
                ' still True.
                drArr = dt.Select(ZeroIncomeExpenditure.ID & "=" & ID)
                For Each dr As DataRow In drArr
                    dt.Rows.Remove(dr)
                Next
            Catch ex As Exception
                ELNEDORServices.WriteEvent(ex, "")
                res = False
            End Try
        Finally

        End Try
        Return res

    End Function

    ''' <summary>
    ''' Compute returns DBNull when no row matches or every value is null, so the total becomes 0.
    ''' The column name is pasted into the expression, so it must be a real column.
    ''' </summary>
    Public Function GetTotalIncome(ByVal dt As DataTable, ByVal columnname As String) As Decimal
        Dim result As Decimal = 0D
        Try
            result = CDec(IIf(IsDBNull(dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Income'")), 0, dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Income'")))
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Same as GetTotalIncome, but over rows whose type is 'Expenditure'.
    ''' </summary>
    Public Function GetTotalExpenditure(ByVal dt As DataTable, ByVal columnname As String) As Decimal
        Dim result As Decimal = 0D
        Try
            result = CDec(IIf(IsDBNull(dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Expenditure'")), 0, dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Expenditure'")))
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Only the three period columns other than the one entered are written here, using 52 weeks,
    ''' 26 fortnights or 12 months a year.
    ''' </summary>
    Public Function CalculateRow(ByRef dt As DataTable, ByVal ID As Integer, ByVal column As String, ByVal value As Decimal) As Boolean
        Dim res As Boolean = True
        Try

            Dim drArr() As DataRow

            Try
                drArr = dt.Select(ZeroIncomeExpenditure.ID & "=" & ID)
                For Each dr As DataRow In drArr
                    ' A zero clears all four columns, the entered one included, so the row then
                    ' adds nothing to the totals.
                    If value = 0 Then
                        dr(ZeroIncomeExpenditure.WeeklyValue) = DBNull.Value
                        dr(ZeroIncomeExpenditure.FortnightlyValue) = DBNull.Value
                        dr(ZeroIncomeExpenditure.MonthlyValue) = DBNull.Value
                        dr(ZeroIncomeExpenditure.AnnualValue) = DBNull.Value
                    Else
                        ' A column not matched below leaves the row unchanged, and the result is
                        ' still True.
                        Select Case column
                            ' For example, 10 gives FortnightlyValue 20, MonthlyValue 43.33 and AnnualValue
                            ' 520.
                            Case ZeroIncomeExpenditure.WeeklyValue
                                dr(ZeroIncomeExpenditure.FortnightlyValue) = value * 2
                                dr(ZeroIncomeExpenditure.MonthlyValue) = value * 52 / 12
                                dr(ZeroIncomeExpenditure.AnnualValue) = value * 52
                            ' For example, 100 gives WeeklyValue 50, MonthlyValue 216.67 and
                            ' AnnualValue 2600.
                            Case ZeroIncomeExpenditure.FortnightlyValue
                                dr(ZeroIncomeExpenditure.WeeklyValue) = value / 2
                                dr(ZeroIncomeExpenditure.MonthlyValue) = value * 26 / 12
                                dr(ZeroIncomeExpenditure.AnnualValue) = value * 26
                            ' For example, 1200 gives WeeklyValue 276.92, FortnightlyValue 553.85 and
                            ' AnnualValue 14400.
                            Case ZeroIncomeExpenditure.MonthlyValue
                                dr(ZeroIncomeExpenditure.WeeklyValue) = value * 12 / 52
                                dr(ZeroIncomeExpenditure.FortnightlyValue) = value * 12 / 26
                                dr(ZeroIncomeExpenditure.AnnualValue) = value * 12
                            ' For example, 5200 gives WeeklyValue 100, FortnightlyValue 200 and
                            ' MonthlyValue 433.33.
                            Case ZeroIncomeExpenditure.AnnualValue
                                dr(ZeroIncomeExpenditure.WeeklyValue) = value / 52
                                dr(ZeroIncomeExpenditure.FortnightlyValue) = value / 26
                                dr(ZeroIncomeExpenditure.MonthlyValue) = value / 12
                        End Select
                    End If
                Next
            Catch ex As Exception
                ELNEDORServices.WriteEvent(ex, "")
                res = False
            End Try
        Finally

        End Try
        Return res
    End Function

End Class
