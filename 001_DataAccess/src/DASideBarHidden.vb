' Records the hidden state of a side bar title in the SideBarHidden table, updating the first
' matching row or adding one only when hiding, then commits the data set with AcceptChanges.
Option Strict On

Public Class DASideBarHidden


#Region "   Methods"

#Region "   Misc Methods"

    Public Function HideSideBarItem(ByVal dsxml As DataDictionary.XMLData, ByVal sidebartitleid As Integer, ByVal ishidden As Boolean) As Boolean
        If dsxml.SideBarHidden.Select("SideBarTitleID = " & CStr(sidebartitleid)).Length > 0 Then
            CType(dsxml.SideBarHidden.Select("SideBarTitleID = " & CStr(sidebartitleid))(0), DataDictionary.XMLData.SideBarHiddenRow).IsHidden = ishidden
            ' AcceptChanges commits every pending change in the whole data set, not just this row.
            dsxml.AcceptChanges()
        Else
            If ishidden Then
                Dim newRow As DataDictionary.XMLData.SideBarHiddenRow = dsxml.SideBarHidden.NewSideBarHiddenRow
                newRow.SideBarTitleID = sidebartitleid
                newRow.IsHidden = ishidden
                dsxml.SideBarHidden.AddSideBarHiddenRow(newRow)
                dsxml.AcceptChanges()
            End If
        End If
    End Function

#End Region
#End Region

End Class
