''' <summary>
''' Reports whether a side bar has restricted access: True only when exactly one SideBarRestricted
''' row matches the ID and its HasRestrictedAccess flag is set, so zero or duplicate rows give
''' False.
''' </summary>
Public Class DARestrictedAccess


#Region "   Methods"

#Region "   Misc Methods"

    Public Function GetRestrictedAccess(ByVal dsRestricted As DataDictionary.XMLData.SideBarRestrictedDataTable, ByVal SideBarID As Integer) As Boolean
        Dim dvRestrictedAccess As New DataView(dsRestricted)
        dvRestrictedAccess.RowFilter = "SideBarID = " & CStr(SideBarID)
        Return (dvRestrictedAccess.Count = 1 AndAlso CBool(dvRestrictedAccess.Item(0).Item("HasRestrictedAccess")))
    End Function

#End Region
#End Region

End Class
