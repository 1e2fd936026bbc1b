Namespace DordeLix.dsRegistrationTableAdapters

    '''<summary>
    '''Single-value queries on the registration database, in the way of daUserRegistration.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class daQuery
        Inherits Global.System.ComponentModel.Component

        'Result comes back True when no registered user has the pin yet.
        Public Function PinUnique(ByVal Pin As String, ByRef Result As Boolean) As Integer
            Dim command As New SqlClient.SqlCommand("[sproc_tblRegisteredUsersPinUnique]", New SqlClient.SqlConnection(My.MySettings.Default.DBConnection))
            command.CommandType = CommandType.StoredProcedure
            command.Parameters.Add("@Pin", SqlDbType.VarChar, 16).Value = Pin
            command.Parameters.Add("@Result", SqlDbType.Bit).Direction = ParameterDirection.Output
            command.Connection.Open
            Try
                Dim returnValue As Integer = command.ExecuteNonQuery
                Result = (TypeOf command.Parameters(1).Value Is Boolean AndAlso CBool(command.Parameters(1).Value))
                Return returnValue
            Finally
                command.Connection.Close
            End Try
        End Function
    End Class

End Namespace
