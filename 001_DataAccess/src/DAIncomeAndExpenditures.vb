Imports System.Data.SqlClient
Imports Framework
Imports DataDictionary
''' <summary>
''' Works on the caller's DataTable in place; a line is found by its ZeroIncomeExpenditure.ID value.
''' </summary>
Public Class DAIncomeAndExpenditures

#Region " Public Enumarations "
    Public Enum FinanceType
        Income = 1
        Expenditure = 2
    End Enum
#End Region

    Public Function AddNewRow(ByRef dt As DataTable, ByVal FType As DAIncomeAndExpenditures.FinanceType) As Integer
        Dim ID As Integer = -1
        Try

            Dim dr As DataRow = dt.NewRow
            dr(ZeroIncomeExpenditure.IncomeExpenditureID) = BaseFunctions.GetNextValue(dt, ZeroIncomeExpenditure.IncomeExpenditureID)
            ' Stores the enum name, "Income" or "Expenditure", which the total filters match as
            ' text.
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
                drArr = dt.Select(ZeroIncomeExpenditure.ID & "=" & ID)
                For Each dr As DataRow In drArr
                    ' Loops over the array from Select rather than dt.Rows, so removing rows is
                    ' allowed here; when no row matches, the table is unchanged and True is
                    ' returned.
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

    Public Function GetTotalIncome(ByVal dt As DataTable, ByVal columnname As String) As Decimal
        Dim result As Decimal = 0D
        Try
            ' Compute returns DBNull when no Income row has a value in the column, which becomes
            ' 0.
            result = CDec(IIf(IsDBNull(dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Income'")), 0, dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Income'")))
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
        Return result

    End Function

    Public Function GetTotalExpenditure(ByVal dt As DataTable, ByVal columnname As String) As Decimal
        Dim result As Decimal = 0D
        Try
            ' With no Expenditure values, DBNull becomes 0.
            result = CDec(IIf(IsDBNull(dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Expenditure'")), 0, dt.Compute("Sum(" & columnname & ")", ZeroIncomeExpenditure.IncomeExpenditureType & "='Expenditure'")))
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
        End Try
        Return result

    End Function

    Public Function CalculateRow(ByRef dt As DataTable, ByVal ID As Integer, ByVal column As String, ByVal value As Decimal) As Boolean
        Dim res As Boolean = True
        Try

            Dim drArr() As DataRow
            Dim dr As DataRow

            Try
                drArr = dt.Select(ZeroIncomeExpenditure.ID & "=" & ID)
                For Each row As DataRow In drArr
                    dr = dt.Rows(dt.Rows.IndexOf(row))
                    ' Zero clears all four columns, including the one just edited.
                    If value = 0 Then
                        dr(ZeroIncomeExpenditure.PerDay) = DBNull.Value
                        dr(ZeroIncomeExpenditure.PerFortnight) = DBNull.Value
                        dr(ZeroIncomeExpenditure.PerMonth) = DBNull.Value
                        dr(ZeroIncomeExpenditure.PerWeek) = DBNull.Value
                    Else
                        ' The edited column itself is not written here; an unknown column name
                        ' changes nothing and still returns True.
                        Select Case column
                            ' For example, 10 gives PerFortnight 20, PerMonth 43.33 and PerWeek
                            ' 520.
                            Case ZeroIncomeExpenditure.PerDay
                                dr(ZeroIncomeExpenditure.PerFortnight) = value * 2
                                dr(ZeroIncomeExpenditure.PerMonth) = value * 52 / 12
                                dr(ZeroIncomeExpenditure.PerWeek) = value * 52
                            Case ZeroIncomeExpenditure.PerFortnight
                                dr(ZeroIncomeExpenditure.PerDay) = value / 2
                                dr(ZeroIncomeExpenditure.PerMonth) = value * 26 / 12
                                dr(ZeroIncomeExpenditure.PerWeek) = value * 26
                            ' For example, 1200 gives PerDay 276.92, PerFortnight 553.85 and
                            ' PerWeek 14400.
                            Case ZeroIncomeExpenditure.PerMonth
                                dr(ZeroIncomeExpenditure.PerDay) = value * 12 / 52
                                dr(ZeroIncomeExpenditure.PerFortnight) = value * 12 / 26
                                dr(ZeroIncomeExpenditure.PerWeek) = value * 12
                            Case ZeroIncomeExpenditure.PerWeek
                                dr(ZeroIncomeExpenditure.PerDay) = value / 52
                                dr(ZeroIncomeExpenditure.PerFortnight) = value / 26
                                dr(ZeroIncomeExpenditure.PerMonth) = value / 12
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
