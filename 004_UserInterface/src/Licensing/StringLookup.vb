Namespace Global.Licensing

    ''' <summary>
    ''' The program's hidden string table is not part of this build: a lookup returns the number
    ''' it was asked for, as text.
    ''' </summary>
    Public NotInheritable Class StringLookup

        Private Sub New()
        End Sub

        Public Shared Function IPLContent(ByVal index As Integer) As String
            Return "#" & index
        End Function

    End Class

End Namespace
