Namespace DordeLix.dsRegistrationTableAdapters

    '''<summary>
    '''Reads a product's components into tblComponent, in the way of daUserRegistration.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DAComponent
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Fills tblComponent with a product's components through one stored procedure. The adapter
        ''' is built on the first read of Adapter and then kept, so each FillByProduct call reuses
        ''' the same command and only resets its one parameter. This field holds that adapter and is
        ''' Nothing until the first read.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private ReadOnly Property Adapter() As SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New SqlClient.SqlDataAdapter("[sproc_tblComponentSelectBy_ProductID]", My.MySettings.Default.DBConnection)
                    Me._adapter.SelectCommand.CommandType = CommandType.StoredProcedure
                    Me._adapter.SelectCommand.Parameters.Add("@ProductID", SqlDbType.Int, 4)
                    ' The database's TimeStamp column lands in the table's ts column; other
                    ' columns keep their own names.
                    Me._adapter.TableMappings.Add("Table", "tblComponent").ColumnMappings.Add("TimeStamp", "ts")
                End If
                Return Me._adapter
            End Get
        End Property

        Public Function FillByProduct(ByVal dataTable As dsRegistration.tblComponentDataTable, ByVal ProductID As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand.Parameters(0).Value = If(ProductID.HasValue, CObj(ProductID.Value), DBNull.Value)
            ' Clearing first leaves only this product's rows in the table; Fill returns the number
            ' of rows added. A ProductID without a value is sent as DBNull.
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
