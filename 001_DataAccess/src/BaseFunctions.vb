#Region "Imports directives"

Imports Framework

#End Region

''' <summary>
''' Base functions to use for different tasks of retrieving the daata from the database.
''' </summary>
Public Class BaseFunctions

#Region "Public Methods"

    ''' <summary>
    ''' This method is used to return the next number in the sequence according to the existing values in the database.
    ''' </summary>
    ''' <param name="dt">the DataTable object containing the data in the database that represents the column to check.</param>
    ''' <param name="columnName">The column name for which this function will compute a new value.</param>
    ''' <returns>the next sequence value.</returns>
    Public Shared Function GetNextValue(ByRef dt As DataTable, ByVal columnName As String) As Integer

        Try

            ' The iduser column counts downward. Its next value is one below the smallest
            ' existing value and is never above -1. For example, a smallest value of -4 gives
            ' -5, and an empty table gives 0 - 1 = -1.
            If columnName.ToLower = "iduser" Then

                GetNextValue = GetMinValue(dt, columnName) - 1

                If GetNextValue > -1 Then

                    GetNextValue = -1

                End If

            Else

                ' All other columns count upward from the largest value, so an empty table
                ' gives 0 + 1 = 1.
                GetNextValue = GetMaxValue(dt, columnName) + 1


            End If


        Catch ex As Exception

            ' On any failure the error is logged and the value assigned so far is returned,
            ' which is 0 if nothing was assigned.
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try

    End Function

    ''' <summary>
    ''' This method is used to return the maximum value according to the existing values in the database of a specific column.
    ''' </summary>
    ''' <param name="dt">the DataTable object containing the data in the database that represents the column to check.</param>
    ''' <param name="columnname">The column name for which this function will compute the value.</param>
    ''' <returns>the maximum value, or 0 when there is none.</returns>
    Public Shared Function GetMaxValue(ByRef dt As DataTable, ByVal columnname As String) As Integer

        Try

            ' Compute returns DBNull when the column has no non-null value, and that case is
            ' mapped to 0. The name goes into the expression unbracketed, so it must be a
            ' plain column name.
            GetMaxValue = IIf(IsDBNull(dt.Compute("MAX(" + columnname + ")", "")) = True, 0, dt.Compute("MAX(" + columnname + ")", ""))


        Catch ex As Exception

            ' On failure the error is logged and 0 is returned.
            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try

    End Function


    ''' <summary>
    ''' This method is used to return the minimum value according to the existing values in the database of a specific column.
    ''' </summary>
    ''' <param name="dt">the DataTable object containing the data in the database that represents the column to check.</param>
    ''' <param name="columnname">The column name for which this function will compute the value.</param>
    ''' <returns>the minimum value, or 0 when there is none.</returns>
    Public Shared Function GetMinValue(ByRef dt As DataTable, ByVal columnname As String) As Integer

        Try

            GetMinValue = IIf(IsDBNull(dt.Compute("MIN(" + columnname + ")", "")) = True, 0, dt.Compute("MIN(" + columnname + ")", ""))


        Catch ex As Exception

            ELNEDORServices.WriteEvent(ex, "")
        Finally

        End Try

    End Function

#End Region

End Class
