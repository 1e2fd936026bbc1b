' Copies the value of each Countries row of the XML data, in table order, into a string array; an
' empty table yields an empty array.
Option Strict On

Public Class DACountries

#Region "   Methods"

#Region "   Misc Methods"

    Shared Function FillCountryList(ByVal dsXML As DataDictionary.XMLData) As String()
        Dim listCountries As New List(Of String)
        For Each row As DataDictionary.XMLData.CountriesRow In dsXML.Countries.Rows()
            listCountries.Add(row.value)
        Next
        Return listCountries.ToArray
    End Function

#End Region
#End Region

End Class
