Namespace DordeLix.dsRegistrationTableAdapters

    '''<summary>
    '''Reads a product into tblProduct, in the way of daUserRegistration.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DAProduct
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Fills tblProduct with one product by ID through an adapter built on first use. The
        ''' connection is held apart so a caller can replace it, and setting Connection pushes the
        ''' new one onto the select command. Adapter and Connection can be read in either order:
        ''' building the adapter reads Connection, which makes one from the DBConnection setting
        ''' when none is held.
        ''' </summary>
        Private _adapter As SqlClient.SqlDataAdapter

        Private _connection As SqlClient.SqlConnection

        Private ReadOnly Property Adapter() As SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me._adapter = New SqlClient.SqlDataAdapter("[sproc_tblProductSelect]", Me.Connection)
                    Me._adapter.SelectCommand.CommandType = CommandType.StoredProcedure
                    Me._adapter.SelectCommand.Parameters.Add("@ID", SqlDbType.Int, 4)
                    Me._adapter.TableMappings.Add("Table", "tblProduct").ColumnMappings.Add("TimeStamp", "ts")
                End If
                Return Me._adapter
            End Get
        End Property

        'UserRegistration sets Nothing before it fills: the connection is then made afresh from DBConnection.
        Friend Property Connection() As SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me._connection = New SqlClient.SqlConnection(My.MySettings.Default.DBConnection)
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Reading Connection back here, rather than using value, means an assigned Nothing
                ' is at once replaced by a new connection from the setting, so the command never
                ' holds Nothing.
                Me.Adapter.SelectCommand.Connection = Me.Connection
            End Set
        End Property

        Public Function Fill(ByVal dataTable As dsRegistration.tblProductDataTable, ByVal ID As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand.Parameters(0).Value = If(ID.HasValue, CObj(ID.Value), DBNull.Value)
            ' Clearing first keeps the table to the one product asked for; Fill returns the number
            ' of rows added. A missing ID is sent as DBNull.
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class

End Namespace
