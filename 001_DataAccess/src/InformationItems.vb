' Builds a comma-separated list of InformationItem IDs that match both an item definition and a
' family member; with no match, or on an error passed to WriteEvent, it returns an empty string.
Option Strict On

Imports DataDictionary.PIMDataSet
Imports Framework.ELNEDORServices

Public Class InformationItems

#Region "   Methods"

#Region "   Misc Methods"

    Public Function GetInformationItems(ByRef dsXML As DataDictionary.XMLData, ByVal itemDefID As Integer, ByVal familyMemberFilter As Integer) As String
        GetInformationItems = ""
        Try
            Dim dvInformationItems As New DataView(dsXML.InformationItem)
            dvInformationItems.RowFilter = String.Format("InformationItemDefinitionID = {0} AND FamilyMemberID = {1}", itemDefID, familyMemberFilter)
            If dvInformationItems.Count > 0 Then
                For Each rv As DataRowView In dvInformationItems
                    ' Each item ID gets a "," prefix, so items 12 and 15 build ",12,15" before
                    ' the Substring below.
                    GetInformationItems = GetInformationItems & "," & rv.Item("ID").ToString
                Next
                ' Only reached after at least one ID was added, so dropping the first character
                ' removes the leading comma and leaves "12,15" in that example.
                GetInformationItems = GetInformationItems.Substring(1)
            End If
        Catch ex As Exception
            WriteEvent(ex, "")
        End Try
    End Function

#End Region
#End Region
End Class
