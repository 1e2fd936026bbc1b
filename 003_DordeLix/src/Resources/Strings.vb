Namespace Resources

    ''' <summary>
    ''' The hidden string table that dsRegistration's tblRegistrationComponent reads its column names
    ''' from. It is not decoded here: each entry stands as its own number, e.g. "#3090".
    ''' </summary>
    Friend NotInheritable Class Strings

        Friend Shared Function GetString(ByVal index As Integer) As String
            Return "#" & index
        End Function
    End Class
End Namespace
