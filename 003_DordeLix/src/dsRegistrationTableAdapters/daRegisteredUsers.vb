Namespace DordeLix.dsRegistrationTableAdapters

    '''<summary>
    '''Reads and saves tblRegisteredUsers, in the way of daUserRegistration.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class daRegisteredUsers
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Reads and saves tblRegisteredUsers rows by ID through an adapter built on first use,
        ''' whose four stored procedures share one connection. Fill loads one user into the given
        ''' table. Update sends a single row back, choosing insert, update or delete from that row's
        ''' state, and writes the returned ID and row version into it. This field holds the adapter
        ''' and is Nothing until first read.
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
            Dim connection As New SqlClient.SqlConnection(My.MySettings.Default.DBConnection)
            Me._adapter = New SqlClient.SqlDataAdapter("[sproc_tblRegisteredUsersSelect]", connection)
            Me._adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            Me._adapter.SelectCommand.Parameters.Add("@ID", SqlDbType.Int, 4)
            ' Only TimeStamp is renamed, to TS. The commands' source columns still say TimeStamp,
            ' and Update maps that name to TS through this mapping.
            Me._adapter.TableMappings.Add("Table", "tblRegisteredUsers").ColumnMappings.Add("TimeStamp", "TS")
            ' Insert takes ID as InputOutput so the ID the procedure assigns lands in the row;
            ' update only sends it.
            Me._adapter.InsertCommand = Me.RowCommand("[sproc_tblRegisteredUsersInsert]", connection, ParameterDirection.InputOutput)
            Me._adapter.UpdateCommand = Me.RowCommand("[sproc_tblRegisteredUsersUpdate]", connection, ParameterDirection.Input)
            Me._adapter.DeleteCommand = New SqlClient.SqlCommand("[sproc_tblRegisteredUsersDelete]", connection) With {.CommandType = CommandType.StoredProcedure}
            Me._adapter.DeleteCommand.Parameters.Add("@ID", SqlDbType.Int, 4, "ID")
            Me._adapter.DeleteCommand.Parameters.Add("@TimeStamp", SqlDbType.Timestamp, 8, "TimeStamp")
        End Sub

        'Insert and update take every column; the new ID (insert) and the row version come back.
        Private Function RowCommand(ByVal procedure As String, ByVal connection As SqlClient.SqlConnection, ByVal idDirection As ParameterDirection) As SqlClient.SqlCommand
            Dim command As New SqlClient.SqlCommand(procedure, connection) With {.CommandType = CommandType.StoredProcedure}
            command.Parameters.Add("@ID", SqlDbType.Int, 4, "ID").Direction = idDirection
            ' The sizes bound what is sent, so a longer text value is cut to the size given.
            command.Parameters.Add("@RegisteredUser", SqlDbType.VarChar, 150, "RegisteredUser")
            command.Parameters.Add("@UserPin", SqlDbType.VarChar, 16, "UserPin")
            command.Parameters.Add("@Address", SqlDbType.VarChar, 200, "Address")
            command.Parameters.Add("@Email", SqlDbType.VarChar, 50, "Email")
            command.Parameters.Add("@OtherUserInfo", SqlDbType.VarChar, 200, "OtherUserInfo")
            command.Parameters.Add("@DateCreated", SqlDbType.DateTime, 8, "DateCreated")
            ' Comes back holding the new row version after an insert or update.
            command.Parameters.Add("@TimeStamp", SqlDbType.Timestamp, 8, "TimeStamp").Direction = ParameterDirection.InputOutput
            Return command
        End Function

        Public Function Fill(ByVal dataTable As dsRegistration.tblRegisteredUsersDataTable, ByVal ID As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand.Parameters(0).Value = If(ID.HasValue, CObj(ID.Value), DBNull.Value)
            ' Clearing first leaves only the user asked for; a missing ID is sent as DBNull.
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataRow As DataRow) As Integer
            ' Wrapping the one row in an array saves that row alone and no other changes in its
            ' table. An unchanged row sends nothing and returns 0.
            Return Me.Adapter.Update(New DataRow() {dataRow})
        End Function
    End Class

End Namespace
