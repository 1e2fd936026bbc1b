' Maintains the yearly values of NettWorth records, where each row is keyed by the pair of
' NettWorth ID and year. AddUpdateRow inserts or overwrites one year's value, DeleteRow removes
' one year, and DeleteByParentRow removes every year of one parent.
Imports DataDictionary
Imports DataDictionary.Constants
Imports Framework.ELNEDORServices
Public Class NettWorthValues
    Public Function AddUpdateRow(ByRef dsXML As XMLData, _
                                ByVal ID As Integer, _
                                ByVal valueyear As Integer, _
            ByVal value As Decimal) As Integer
        Dim vreturn As Integer = -1
        Try
            Dim r As XMLData.NettWorthValuesRow
            ' Looking up by the key pair first keeps at most one row per ID and year. A repeated
            ' call with the same pair overwrites NettValue instead of adding a row.
            r = dsXML.NettWorthValues.FindByNettWorthIDValueYear(ID, valueyear)
            If r Is Nothing Then
                r = dsXML.NettWorthValues.NewNettWorthValuesRow
                r.NettWorthID = ID
                r.ValueYear = valueyear
                r.NettValue = value

                dsXML.NettWorthValues.AddNettWorthValuesRow(r)
            Else
                r.NettValue = value
            End If


        Catch ex As Exception
            WriteEvent(ex, "")
        Finally
        End Try
        Return vreturn
    End Function

    ''' <summary>
    ''' A missing pair is not treated as an error, and False comes back only when an exception is
    ''' caught.
    ''' </summary>
    Public Function DeleteRow(ByRef dsXML As XMLData, ByVal ID As Integer, ValueYear As Integer) As Boolean
        Dim returnvalue As Boolean = True
        Try
            Dim r As XMLData.NettWorthValuesRow
            r = dsXML.NettWorthValues.FindByNettWorthIDValueYear(ID, ValueYear)
            If Not IsNothing(r) Then
                dsXML.NettWorthValues.RemoveNettWorthValuesRow(r)
            End If
        Catch ex As Exception
            WriteEvent(ex, "")
            returnvalue = False
        Finally
        End Try
        Return returnvalue
    End Function

    Public Sub DeleteByParentRow(ByRef dsXML As XMLData, ByVal NetWorthID As Integer)
        Try
            Dim rws() As System.Data.DataRow = dsXML.NettWorthValues.Select(SQL_NETWORTHID & CStr(NetWorthID))

            Dim r As DataRow
            For Each r In rws
                dsXML.NettWorthValues.Rows.Remove(r)
            Next
            dsXML.NettWorthValues.AcceptChanges()
        Catch ex As Exception
            ' Unlike the other methods, this one rethrows instead of only logging. Only the
            ' original message is carried into the new exception, so callers must handle it.
            Throw New Exception("NettWorthValues - DeleteByParentRowError: " & ex.Message)

        End Try
    End Sub
End Class
