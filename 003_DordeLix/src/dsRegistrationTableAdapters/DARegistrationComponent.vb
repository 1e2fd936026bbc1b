Namespace DordeLix.dsRegistrationTableAdapters

    '''<summary>
    '''Reads and saves a registration's components in tblRegistrationComponent, in the way of daUserRegistration.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DARegistrationComponent
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Reads and writes tblRegistrationComponent rows through an adapter built on first use,
        ''' whose select, insert, update and delete procedures share one connection. Fill loads a
        ''' registration's components for a product. Update sends the table's added, changed and
        ''' deleted rows back; each insert returns its new ID, and each insert or update returns its
        ''' new row version, which delete then sends with the ID. This field holds the adapter and
        ''' is Nothing until Adapter is first read.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private ReadOnly Property Adapter() As SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Private Sub InitAdapter()
            ' The data adapter opens this shared connection around each Fill or Update when it is
            ' closed, and closes it again afterwards.
            Dim connection As New SqlClient.SqlConnection(My.MySettings.Default.DBConnection)
            Me._adapter = New SqlClient.SqlDataAdapter("[sproc_tblRegistrationComponentSelect]", connection)
            Me._adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            Me._adapter.SelectCommand.Parameters.Add("@UserRegistrationID", SqlDbType.Int, 4)
            Me._adapter.SelectCommand.Parameters.Add("@ProductID", SqlDbType.Int, 4)
            'The dataset names these columns from its string table: each database column goes to its typed column.
            Dim columns As New dsRegistration.tblRegistrationComponentDataTable
            With Me._adapter.TableMappings.Add("Table", "tblRegistrationComponent").ColumnMappings
                .Add("ID", columns.IDColumn.ColumnName)
                .Add("ComponentID", columns.ComponentIDColumn.ColumnName)
                .Add("UserRegistrationID", columns.UserRegistrationIDColumn.ColumnName)
                .Add("DateRegistered", columns.DateRegisteredColumn.ColumnName)
                .Add("TimeStamp", columns.tsColumn.ColumnName)
            End With
            ' On insert, ID is InputOutput so the ID the procedure assigns flows back into the
            ' row. On update it is input only, because the row already has its ID.
            Me._adapter.InsertCommand = Me.RowCommand("[sproc_tblRegistrationComponentInsert]", connection, ParameterDirection.InputOutput)
            Me._adapter.UpdateCommand = Me.RowCommand("[sproc_tblRegistrationComponentUpdate]", connection, ParameterDirection.Input)
            Me._adapter.DeleteCommand = New SqlClient.SqlCommand("[sproc_tblRegistrationComponentDelete]", connection) With {.CommandType = CommandType.StoredProcedure}
            ' Parameter source columns use the database names (ID, TimeStamp). Update resolves
            ' them through the column mappings above to the typed columns, so these names and the
            ' mappings must stay in step.
            Me._adapter.DeleteCommand.Parameters.Add("@ID", SqlDbType.Int, 4, "ID")
            Me._adapter.DeleteCommand.Parameters.Add("@TimeStamp", SqlDbType.Timestamp, 8, "TimeStamp")
        End Sub

        'Insert and update take every column; the new ID (insert) and the row version come back.
        Private Function RowCommand(ByVal procedure As String, ByVal connection As SqlClient.SqlConnection, ByVal idDirection As ParameterDirection) As SqlClient.SqlCommand
            Dim command As New SqlClient.SqlCommand(procedure, connection) With {.CommandType = CommandType.StoredProcedure}
            command.Parameters.Add("@ID", SqlDbType.Int, 4, "ID").Direction = idDirection
            command.Parameters.Add("@ComponentID", SqlDbType.Int, 4, "ComponentID")
            command.Parameters.Add("@UserRegistrationID", SqlDbType.Int, 4, "UserRegistrationID")
            command.Parameters.Add("@DateRegistered", SqlDbType.DateTime, 8, "DateRegistered")
            ' Goes in as the row version the row was read with and comes back holding the version
            ' after the change.
            command.Parameters.Add("@TimeStamp", SqlDbType.Timestamp, 8, "TimeStamp").Direction = ParameterDirection.InputOutput
            Return command
        End Function

        Public Function Fill(ByVal dataTable As dsRegistration.tblRegistrationComponentDataTable, ByVal UserRegistrationID As Global.System.Nullable(Of Integer), ByVal ProductID As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand.Parameters(0).Value = If(UserRegistrationID.HasValue, CObj(UserRegistrationID.Value), DBNull.Value)
            Me.Adapter.SelectCommand.Parameters(1).Value = If(ProductID.HasValue, CObj(ProductID.Value), DBNull.Value)
            ' Clearing first leaves only this query's rows; a missing registration or product ID
            ' is sent as DBNull.
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As dsRegistration.tblRegistrationComponentDataTable) As Integer
            ' Returns the number of rows affected, and unchanged rows send nothing. A row whose
            ' command affects no records raises DBConcurrencyException, which stops the remaining
            ' rows.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

End Namespace
