' Reads display metadata for item attributes. Column names and combo-box list settings come from
' the XML data's ItemAttributeDefinition table, while format and visibility settings come from a
' DataColumn's extended properties. The format methods turn the stored words into DevExpress
' format types and .NET standard format strings. Errors in lookup or conversion go to WriteEvent,
' and the function falls back to its initial empty or None result.
Option Strict On

Imports Framework
Imports Framework.ELNEDORServices
Imports DataDictionary.PIMDataSet

Public Class DAItemAttributeDefinitions

#Region "   Methods"

#Region "   Misc Methods"

    ''' <summary>
    ''' Filters the definitions by ID and takes SourceColumnName from the first match; with no
    ''' match, or if the lookup throws, the result stays the empty string set first.
    ''' </summary>
    Public Function GetColumnName(ByRef dsXML As DataDictionary.XMLData, ByVal itemAttributeDefinitionID As Integer) As String
        GetColumnName = ""
        Try
            If dsXML.ItemAttributeDefinition.Select("ItemAttributeDefinitionID = " & CStr(itemAttributeDefinitionID)).Length > 0 Then
                GetColumnName = CStr(dsXML.ItemAttributeDefinition.Select("ItemAttributeDefinitionID = " & CStr(itemAttributeDefinitionID))(0).Item("SourceColumnName"))
            End If
        Catch ex As Exception
            WriteEvent(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' Returns False for a column whose IsHidden flag is set. A column without that property gives True.
    ''' </summary>
    Public Function GetColumnVisibility(ByVal Column As DataColumn) As Boolean
        If Column.ExtendedProperties.Contains("IsHidden") Then
            Return Not CBool(Column.ExtendedProperties.Item("IsHidden"))
        Else
            Return True
        End If
    End Function

    Public Function GetFormatType(ByVal column As DataColumn) As DevExpress.Utils.FormatType
        GetFormatType = DevExpress.Utils.FormatType.None
        Try
            Dim formatType As String
            ' A missing FormatType property reads as Nothing, which CStr turns into an empty
            ' string, so the Case Else gives None.
            formatType = CStr(column.ExtendedProperties.Item("FormatType"))
            Select Case formatType
                Case "Numeric", "Number", "Integer"
                    GetFormatType = DevExpress.Utils.FormatType.Numeric
                Case "DateTime", "Date"
                    GetFormatType = DevExpress.Utils.FormatType.DateTime
                Case Else
                    GetFormatType = DevExpress.Utils.FormatType.None
            End Select
        Catch ex As Exception
            WriteEvent(ex, "")
        End Try

    End Function

    Public Function GetFormatString(ByVal column As DataColumn) As String
        GetFormatString = ""
        Try
            Dim formatType As String
            ' The FormatString property holds a word that is mapped to a .NET standard format
            ' specifier: for example 'Currency' becomes 'c' and 'DateTime' becomes 'g'; unknown or
            ' missing words give an empty string.
            formatType = CStr(column.ExtendedProperties.Item("FormatString"))
            Select Case formatType
                Case "Date"
                    GetFormatString = "d"
                Case "DateTime"
                    GetFormatString = "g"
                Case "Currency"
                    GetFormatString = "c"
                Case "Percent"
                    GetFormatString = "p"
                Case Else
                    GetFormatString = ""
            End Select
        Catch ex As Exception
            WriteEvent(ex, "")
        End Try

    End Function

    Public Function GetComboBoxDetails(ByRef dsXML As DataDictionary.XMLData, ByVal infoItemDefID As Integer) As vwComboBoxDetailsDataTable
        GetComboBoxDetails = New vwComboBoxDetailsDataTable
        Dim comboRow As vwComboBoxDetailsRow
        Dim dvAttributeDefinitions As New DataView(dsXML.ItemAttributeDefinition)
        ' Only combo-box attributes of this item definition that allow list assignment are kept;
        ' with none, the returned table is empty but not Nothing.
        dvAttributeDefinitions.RowFilter = "InformationItemDefinitionID = " & CStr(infoItemDefID) & " AND ControlType = 'CBO' AND AllowListAssignment = 1"
        If dvAttributeDefinitions.Count > 0 Then
            For Each rv As DataRowView In dvAttributeDefinitions
                comboRow = GetComboBoxDetails.NewvwComboBoxDetailsRow
                comboRow.ColumnName = CStr(rv.Item("SourceColumnName"))
                comboRow.ListValues = CStr(rv.Item("ListValues"))
                GetComboBoxDetails.AddvwComboBoxDetailsRow(comboRow)
            Next
        End If
    End Function

#End Region
#End Region

End Class
