' Keeps a data set's NettWorth records (assets and liabilities) and their per-year NettWorthValues
' in step with a grid DataTable built from them. GenerateGrid copies the NettWorth table and adds
' one Decimal column per year plus a total-liability column. It fills in the stored yearly values,
' then projects asset growth through CalculateRow and fills liability schedules from
' Mortgage.AnnualResults. AddNewRow writes a new ID into both the data set and the grid, and Save
' copies edited grid rows back through Update. Most methods catch exceptions, log them with
' WriteEvent and signal failure with -1, False or Nothing.
Imports DataDictionary
Imports DataDictionary.Constants
Imports Framework.ELNEDORServices
Public Class DANettWorth
    ''' <summary>
    ''' The ID comes from BaseFunctions.GetNextValue over the NettWorth ID column. The same ID and
    ''' type text go into the data set row and the grid row, so later lookups by ID work in both. dt
    ''' must already have the ID and net-worth-type columns.
    ''' </summary>
    Public Function AddNewRow(ByRef dsXML As XMLData, ByRef dt As DataTable, ByVal worthType As NettWorthType) As Integer
        Dim id As Integer
        Dim returnvalue As Integer = -1
        Try
            Dim dr As DataRow
            Dim r As XMLData.NettWorthRow
            Try
                r = dsXML.NettWorth.NewNettWorthRow
                id = BaseFunctions.GetNextValue(dsXML.NettWorth, _ID)
                r.ID = id
                r.Type = worthType.ToString
                dsXML.NettWorth.AddNettWorthRow(r)

                dr = dt.NewRow
                dr.Item(_ID) = id
                dr.Item(_NetWorthType) = worthType.ToString
                dt.Rows.Add(dr)

                ' Accepting just the new rows makes the new grid row Unchanged, so later edits show as
                ' Modified, which is the state Save passes on to Update. On an error -1 is
                ' returned, and rows added before the failure stay in place.
                r.AcceptChanges()
                dr.AcceptChanges()
                returnvalue = id

            Catch ex As Exception
                WriteEvent(ex, "")
            End Try
        Finally
        End Try
        Return returnvalue
    End Function

    ''' <summary>
    ''' The child yearly values are removed before the parent row, selected with the NETWORTHID
    ''' filter text followed by the ID. A missing parent is not treated as an error, and False comes
    ''' back only when an exception is caught.
    ''' </summary>
    Public Function DeleteRow(ByRef dsXML As DataDictionary.XMLData, ByVal ID As Integer) As Boolean
        Dim returnvalue As Boolean = True
        Try
            Dim r As XMLData.NettWorthRow
            Dim rws() As DataRow
            Dim rw As DataRow
            Try

                rws = dsXML.NettWorthValues.Select(SQL_NETWORTHID & CStr(ID))
                For Each rw In rws
                    dsXML.NettWorthValues.RemoveNettWorthValuesRow(rw)
                Next
                r = dsXML.NettWorth.FindByID(ID)
                If Not IsNothing(r) Then
                    dsXML.NettWorth.Rows.Remove(r)
                End If
                ' Committing both tables leaves no pending deletions to show up in later change
                ' sets.
                dsXML.NettWorthValues.AcceptChanges()
                dsXML.NettWorth.AcceptChanges()

            Catch ex As Exception
                WriteEvent(ex, "")
                returnvalue = False
            End Try
        Finally
        End Try
        Return returnvalue
    End Function

    ''' <summary>
    ''' Members are stored as text in the Type column and compared through ToString, so renaming a
    ''' member stops it matching existing rows.
    ''' </summary>
    Public Enum NettWorthType
        Asset
        Liability
    End Enum


    Public Function GenerateGrid(ByVal dsXML As XMLData) As DataTable
        Dim grid As XMLData.NettWorthDataTable
        Try
            grid = dsXML.NettWorth.Copy
            grid.TableName = Grid_NetWorth
            Dim minYear As Integer = BaseFunctions.GetMinValue(dsXML.NettWorthValues, _ValueYear)
            ' The grid runs at least 25 years past both the latest stored year and the current
            ' year. With current year Y and a latest stored year of Y+40, the last column is Y+65.
            ' If the latest stored year is earlier, the last column is Y+25.
            Dim maxyear As Integer = Math.Max(BaseFunctions.GetMaxValue(dsXML.NettWorthValues, _ValueYear) + 25, Date.Today.Year + 25)
            ' A minimum of 0, or one later than last year, is pulled back to Y-1. For example, an
            ' earliest stored year of Y+2 becomes Y-1, so the grid never starts after last year.
            If minYear = 0 Or minYear > Date.Today.Year - 1 Then
                minYear = Date.Today.Year - 1
            End If
            Dim i As Integer
            For i = minYear To maxyear
                grid.Columns.Add(CStr(i), GetType(Decimal))
            Next
            grid.Columns.Add(_TotalLiability, GetType(Decimal))
            Dim rw As XMLData.NettWorthValuesRow
            Dim r As XMLData.NettWorthRow
            Dim loan As Mortgage
            Dim resultKey As String
            Dim result As System.Collections.DictionaryEntry
            ' Each stored value goes into its year column. For an asset, CalculateRow then
            ' projects the following years from that value. Projection stops resetting at years
            ' that have their own stored value, so each stored year in turn becomes the base for
            ' the years after it.
            For Each rw In dsXML.NettWorthValues
                r = grid.FindByID(rw.NettWorthID)
                r.Item(CStr(rw.ValueYear)) = rw.NettValue
                If r.Type = NettWorthType.Asset.ToString Then
                    CalculateRow(dsXML, grid, rw.NettWorthID, rw.ValueYear, maxyear)
                End If
            Next


            ' The entered values are already in place before this loop runs. A schedule value only
            ' fills a cell that is still DBNull, so entered figures win over computed ones. Result
            ' keys with no matching column, such as years outside the grid range, are ignored.
            For Each r In grid.Rows
                With r
                    If .Type = NettWorthType.Liability.ToString Then
                        'loop trough calculated values and set it in the datatable
                        loan = New Mortgage(r)
                        If loan.Validated Then
                            For Each result In loan.AnnualResults
                                resultKey = CStr(result.Key)
                                If r.Table.Columns.Contains(resultKey) Then
                                    If .Item(resultKey) Is DBNull.Value Then
                                        .Item(resultKey) = result.Value
                                    End If
                                End If
                            Next
                        End If
                    End If
                End With
            Next
            ' Marking every cell Unchanged means Save's GetChanges later sees only the user's
            ' edits, not the generated projections.
            grid.AcceptChanges()
        Catch ex As Exception
            WriteEvent(ex, "")
            grid = Nothing
        End Try
        Return grid
    End Function

    ''' <summary>
    ''' Only these three exact display texts map to a loan type. Any other text gives Unknown.
    ''' </summary>
    Private Function ParseLoanType(ByVal s As String) As Mortgage.LoanType
        Dim vreturn As Mortgage.LoanType
        Select Case s
            Case "Interest Only"
                vreturn = Mortgage.LoanType.Interest_Only
            Case "Interest Reducing"
                vreturn = Mortgage.LoanType.Interest_Reducing
            Case "Table Repayment"
                vreturn = Mortgage.LoanType.Table
            Case Else
                vreturn = Mortgage.LoanType.Unknown
        End Select
        Return vreturn
    End Function


    ''' <summary>
    ''' All five checks run, and any failure makes the row invalid. Purchase price, duration,
    ''' mortgage amount and start date must be non-null and nonzero after CInt, which rounds, so 0.4
    ''' counts as zero. Start date must therefore hold a number. Loan type must parse to a known
    ''' type.
    ''' </summary>
    Private Function IsValidMortgageRow(ByVal r As DataRow) As Boolean
        Dim vreturn As Boolean = True

        With r
            'First purchase price
            If IsDBNull(.Item(COL_PurchasePrice)) OrElse CInt(.Item(COL_PurchasePrice)) = 0 Then
                vreturn = False
            End If
            'Then the duration of the loan
            If IsDBNull(.Item(COL_LoanDuration)) OrElse CInt(.Item(COL_LoanDuration)) = 0 Then
                vreturn = False
            End If
            If IsDBNull(.Item(COL_MortgageAmount)) OrElse CInt(.Item(COL_MortgageAmount)) = 0 Then
                vreturn = False
            End If
            If IsDBNull(.Item(COL_LoanType)) OrElse ParseLoanType(CStr(.Item(COL_LoanType))) = Mortgage.LoanType.Unknown Then
                vreturn = False
            End If
            If IsDBNull(.Item(COL_StartDate)) OrElse CInt(.Item(COL_StartDate)) = 0 Then
                vreturn = False
            End If
        End With
        Return vreturn
    End Function

    ''' <summary>
    ''' Joins the type column name, the equality constant and the quoted enum name into a filter
    ''' expression for DataTable.Compute.
    ''' </summary>
    Private Function TypeFilter(ByVal worthType As NettWorthType) As String
        Return TypeColumnName & SQL_EQUALS & "'" & worthType.ToString & "'"
    End Function

    ''' <summary>
    ''' Sums the given year column over asset rows. Compute gives DBNull when no row matches or
    ''' every value is null, and that is mapped to 0. An unknown column name raises inside Compute;
    ''' the error is logged and the initial 0 is returned.
    ''' </summary>
    Function GetTotalAssets(ByVal dt As DataTable, ByVal year As String) As Decimal
        GetTotalAssets = 0
        Try
            GetTotalAssets = IIf(IsDBNull(dt.Compute(SQL_Sum & year & SQL_Brace_Close, TypeFilter(NettWorthType.Asset))), 0, dt.Compute(SQL_Sum & year & SQL_Brace_Close, TypeFilter(NettWorthType.Asset)))
        Catch ex As Exception
            WriteEvent(ex, "")
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Same as GetTotalAssets, but over liability rows.
    ''' </summary>
    Function GetTotalLiability(ByVal dt As DataTable, ByVal year As String) As Decimal
        GetTotalLiability = 0
        Try
            GetTotalLiability = IIf(IsDBNull(dt.Compute(SQL_Sum & year & SQL_Brace_Close, TypeFilter(NettWorthType.Liability))), 0, dt.Compute(SQL_Sum & year & SQL_Brace_Close, TypeFilter(NettWorthType.Liability)))
        Catch ex As Exception
            WriteEvent(ex, "")
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Fills projected values into row ID of dt from startyear+1 through endyear. Returns False if
    ''' an exception is caught, for example when dt has no primary key or no row with that ID.
    ''' </summary>
    Public Function CalculateRow(ByRef dsXML As XMLData, ByVal dt As DataTable, ByVal ID As Integer, ByVal startyear As Integer, ByVal endyear As Integer) As Boolean
        Dim i As Integer
        Dim returnvalue As Boolean = True
        Try
            Dim r As DataRow
            Dim c As DataColumn
            Dim cn As String
            Dim rws() As DataRow
            r = dt.Rows.Find(ID)
            If CStr(r.Item(TypeColumnName)) = NettWorthType.Asset.ToString Then
                Dim growthRate As Decimal = IIf(IsDBNull(r.Item(_YearlyIncrease)), 0, r.Item(_YearlyIncrease))
                If growthRate <> 0 Then
                    ' The yearly increase is a percentage. For example, 5 becomes 0.05.
                    growthRate = growthRate * 0.01
                End If
                Dim assetValue As Decimal = IIf(IsDBNull(r.Item(startyear.ToString)), 0, r.Item(startyear.ToString))
                ' Compounding example: a value of 1000 at startyear with rate 5 gives 1050 and
                ' then 1102.5. Years without a column are skipped and do not add a growth step.
                For i = startyear + 1 To endyear
                    If dt.Columns.Contains(i.ToString) Then
                        rws = dsXML.NettWorthValues.Select(SQL_NETWORTHID & CStr(ID) & SQL_AND & _ValueYear & SQL_EQUALS & CStr(i))
                        If rws.Length = 0 Then
                            assetValue = assetValue + (assetValue * growthRate)
                            r.Item(i.ToString) = assetValue
                        Else
                            ' A year with its own stored value resets the base, and growth
                            ' continues from that figure.
                            assetValue = IIf(IsDBNull(r.Item(i.ToString)), 0, r.Item(i.ToString))
                        End If
                    End If
                Next
            Else
                ' Every year column without a stored value is recomputed from a Mortgage built
                ' from this row. Year results are looked up by integer key, while the
                ' total-liability column is looked up by its column name. A Nothing result is
                ' written as DBNull.
                Dim loan As New Mortgage(r)
                Dim value As Object
                For Each c In dt.Columns
                    cn = c.ColumnName
                    If IsNumeric(cn) Then
                        rws = dsXML.NettWorthValues.Select(SQL_NETWORTHID & CStr(ID) & SQL_AND & _ValueYear & SQL_EQUALS & cn)
                        If rws.Length = 0 Then
                            ' Clearing first means a year the schedule does not cover ends up
                            ' empty instead of keeping an older computed value.
                            r.Item(cn) = DBNull.Value 'Remove the first the value first 
                            If loan.AnnualResults.ContainsKey(CInt(cn)) Then
                                value = loan.AnnualResults(CInt(cn))
                                If value Is Nothing Then
                                    value = DBNull.Value
                                End If
                                r.Item(cn) = value
                            End If
                        End If
                    ElseIf cn = _TotalLiability Then
                        value = loan.AnnualResults(cn)
                        If value Is Nothing Then
                            value = DBNull.Value
                        End If
                        r.Item(cn) = value
                    End If
                Next
            End If
        Catch ex As Exception
            WriteEvent(ex, "")
            returnvalue = False
        Finally
        End Try
        Return returnvalue
    End Function

    ''' <summary>
    ''' Only Modified rows are copied back. Added rows were already written to the data set by
    ''' AddNewRow, and Deleted rows fall through with no action. Accepting the grid afterwards
    ''' resets row states so the same edits are not copied twice.
    ''' </summary>
    Public Function Save(ByVal dsXML As XMLData, ByVal dt As DataTable) As Boolean
        Dim dtt As DataTable = dt.GetChanges
        Dim row As DataRow
        Try
            If Not dtt Is Nothing Then
                For Each row In dtt.Rows
                    With row
                        Select Case row.RowState
                            Case DataRowState.Added
                            Case DataRowState.Deleted
                            Case DataRowState.Modified
                                Update(row, dsXML)
                        End Select
                    End With
                Next
            End If
            dt.AcceptChanges()
            Save = True
        Catch ex As Exception
            WriteEvent(ex, "")
            Save = False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Copies every NettWorth column except ID, by name, from the grid row into the matching data
    ''' set row. Year columns are not copied because they do not exist in NettWorth. If the ID is
    ''' not found, the resulting exception is logged and False is returned.
    ''' </summary>
    Public Function Update(ByVal dr As DataRow, ByRef dsXML As XMLData) As Boolean
        Dim nettWorthRow As XMLData.NettWorthRow
        Dim c As DataColumn
        Try
            nettWorthRow = dsXML.NettWorth.FindByID(CInt(dr.Item(_ID)))
            For Each c In dsXML.NettWorth.Columns
                If Not c.ColumnName = _ID Then
                    nettWorthRow.Item(c.ColumnName) = dr.Item(c.ColumnName)
                End If
            Next
            dsXML.NettWorth.AcceptChanges()
            Update = True

        Catch ex As Exception
            WriteEvent(ex, "")
            Update = False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Creates one InformationItem and one ItemAttribute for each non-null, non-ID column of dr.
    ''' Each attribute is linked to its definition through that column's ExtendedProperties entry
    ''' under the ID key.
    ''' </summary>
    Public Function Insert(ByVal dr As DataRow, ByRef dsXML As XMLData) As Boolean
        Dim informationItemRow As XMLData.InformationItemRow
        Dim itemID As Integer
        Dim itemAttributeRow As XMLData.ItemAttributeRow
        Dim i As Integer
        Try
            informationItemRow = dsXML.InformationItem.NewInformationItemRow
            ' The ID is read from the new row before it is added to the table.
            itemID = informationItemRow.ID
            dsXML.InformationItem.Rows.Add(informationItemRow)
            dsXML.InformationItem.AcceptChanges()

            Dim values() As Object = dr.ItemArray
            For i = 0 To values.Length - 1
                If Not IsDBNull(values(i)) AndAlso Not dr.Table.Columns(i).ColumnName = _ID Then

                    itemAttributeRow = dsXML.ItemAttribute.NewItemAttributeRow
                    With itemAttributeRow
                        .InformationItemID = itemID
                        .ItemAttributeDefinitionID = dr.Table.Columns(i).ExtendedProperties(_ID)
                        .AttributeValue = values(i)
                    End With
                    dsXML.ItemAttribute.AddItemAttributeRow(itemAttributeRow)
                End If

            Next
            dsXML.ItemAttribute.AcceptChanges()
            Insert = True
        Catch ex As Exception
            WriteEvent(ex, "")
            Insert = False
        Finally
        End Try
    End Function

End Class
