' Rebuilds the vwSideBar table of the PIM data set from the XML data, turning each
' ItemClassification row with selected = 0 into a side bar row. Its display order and title come
' from the matching SideBarTitle row, and its hidden flag comes from SideBarHidden when a row is
' present. Its definition ID, default view type and image index come from
' InformationItemDefinition when one has the same ID as the classification. Hidden rows are added
' only when LoadHidden is True.
Option Strict On

Imports System.Data
Imports DataDictionary.PIMDataSet
Imports Framework.ELNEDORServices

Public Class vwSideBars

#Region "   Methods"

#Region "   Misc Methods"

    Public Function Load(ByRef dsXML As DataDictionary.XMLData, ByRef dsData As DataDictionary.PIMDataSet, Optional ByVal LoadHidden As Boolean = False) As Integer
        Dim dvItemClassification As DataView
        Try
            ' Clearing first means each call replaces the side bars rather than appending to them.
            dsData.vwSideBar.Clear()
            dvItemClassification = New DataView(dsXML.ItemClassification)
            dvItemClassification.RowFilter = "selected = 0"
            For Each rowView As DataRowView In dvItemClassification
                Dim newRow As vwSideBarRow = dsData.vwSideBar.NewvwSideBarRow
                newRow.SideBarID = CInt(rowView.Item("ItemClassificationsID"))
                ' Select(...)(0) assumes a SideBarTitle row exists; if none does, the index
                ' throws, the Catch below ends the loop and rows added so far stay in the table.
                newRow.DisplayOrder = CInt(dsXML.SideBarTitle.Select("SideBarTitleID = " & CStr(CInt(rowView.Item("SideBarTitleID"))))(0).Item("DisplayOrder"))
                newRow.Title = CStr(dsXML.SideBarTitle.Select("SideBarTitleID = " & CStr(CInt(rowView.Item("SideBarTitleID"))))(0).Item("SideBarTitle"))
                If newRow.Title = "SortInfo" Then
                    newRow.Title = "Sort Info"
                End If
                If dsXML.SideBarHidden.Select("SidebarTitleID = " & CStr(CInt(rowView.Item("SideBarTitleID")))).Length > 0 Then
                    newRow.IsHidden = CBool(dsXML.SideBarHidden.Select("SidebarTitleID = " & CStr(CInt(rowView.Item("SideBarTitleID"))))(0).Item("IsHidden"))
                End If
                newRow.ItemClassificationID = CInt(rowView.Item("ItemClassificationsID"))
                newRow.ParentID = CInt(rowView.Item("ParentID"))
                ' The classification ID doubles as the InformationItemDefinitionID for this
                ' lookup.
                If dsXML.InformationItemDefinition.Select("InformationItemDefinitionID = " & CStr(CInt(rowView.Item("ItemClassificationsID")))).Length > 0 Then
                    newRow.InformationItemDefinitionID = CInt(dsXML.InformationItemDefinition.Select("InformationItemDefinitionID = " & CStr(CInt(rowView.Item("ItemClassificationsID"))))(0).Item("InformationItemDefinitionID"))
                    newRow.DefaultViewType = dsXML.InformationItemDefinition.Select("InformationItemDefinitionID = " & CStr(CInt(rowView.Item("ItemClassificationsID"))))(0).Item("DefaultViewType").ToString
                    If Not IsDBNull(dsXML.InformationItemDefinition.Select("InformationItemDefinitionID = " & CStr(CInt(rowView.Item("ItemClassificationsID"))))(0).Item("ImageIndex")) Then
                        newRow.ImageIndex = CInt(dsXML.InformationItemDefinition.Select("InformationItemDefinitionID = " & CStr(CInt(rowView.Item("ItemClassificationsID"))))(0).Item("ImageIndex"))
                    End If
                End If
                If Not newRow.IsHidden Or LoadHidden Then
                    dsData.vwSideBar.AddvwSideBarRow(newRow)
                End If
            Next
            ' 1 signals success; after an exception the function ends without a Return and yields
            ' 0, the default Integer.
            Return 1
        Catch ex As Exception
            WriteEvent(ex, "")
        End Try
    End Function

#End Region
#End Region
End Class
