' Turns the attribute rows stored per information item in an XMLData dataset into a flat
' tmpDataTable inside a PIMDataSet, with one row per item and one column per attribute definition,
' and writes edits back. Create must run first. It builds the columns for one item definition
' under the name in _tempTableName and tags each column with its ItemAttributeDefinitionID in
' ExtendedProperties. Load then finds that table by the same name and fills it with the family
' member's items. Save walks the row states of the edited table and hands each row to Insert,
' Delete or Update, which change the InformationItem and ItemAttribute tables of dsXML and accept
' those changes there.
Imports DataDictionary
Imports Framework

Public Class DAtmpDataTable
    ''' <summary>
    ''' Name used to find or replace the table in dsData. Create and Load both look the table up by
    ''' this name, so a table built under one name can't be loaded under another.
    ''' </summary>
    Private _tempTableName As String = "PropertyTable"
    'this str be the same 'cause db table be const
    Public Sub New()
    End Sub

    Public Sub New(ByVal tableName As String)
        MyBase.New()
        _tempTableName = tableName
    End Sub

    Public Property TempTableName() As String
        Get
            Return _tempTableName
        End Get
        Set(ByVal Value As String)
            _tempTableName = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds the column layout for itemdefID and familyMember and adds it to dsData, replacing any
    ''' table of the same name. It returns True when the build finishes, even if some attribute
    ''' columns were skipped. Any other exception is logged and the function ends without a value,
    ''' so it returns False and the new table is not added.
    ''' </summary>
    Public Function Create(ByRef dsXML As XMLData, ByRef dsData As PIMDataSet, ByVal itemdefID As Integer, ByVal familyMember As Integer) As Boolean
        Try
            'first delete existing data table -- this should not be needed, but just in case...
            If dsData.Tables.Contains(_tempTableName) Then
                ' Removing first keeps Tables.Add below from failing on a duplicate table name.
                dsData.Tables.Remove(_tempTableName)
            End If

            Dim dt As New tmpDataTable(_tempTableName, familyMember)
            Dim dv As New DataView(dsXML.ItemAttributeDefinition)
            ' Only this definition's attributes are kept, ordered by SortOrder, so column order
            ' follows SortOrder and the fallback reminder columns below are the first ones in that
            ' order.
            dv.RowFilter = "InformationItemDefinitionID=" & itemdefID
            dv.Sort = "SortOrder"

            'build a column definition for each item attribute
            If dv.Count > 0 Then
                ' This hidden key column holds the information item's ID and has no
                ' ItemAttributeDefinitionID. Update and Insert skip it by name.
                If Not (dt.Columns.Contains("InformationItemID")) Then
                    Dim column As New DataColumn("InformationItemID", Type.GetType("System.Int32"))
                    column.ExtendedProperties.Add("IsItemAttribute", 0)
                    column.ExtendedProperties.Add("Visibility", "Hide")
                    dt.Columns.Add(column)
                End If

                Dim reminderDescriptionAttributeDefID As Nullable(Of Integer) = Nothing
                Dim reminderDateAttributeDefID As Nullable(Of Integer) = Nothing
                ' Get the reminder attribute IDs
                Dim isReminder As Boolean = False
                ' Any failure while reading the reminder definition is swallowed, leaving
                ' isReminder and the two IDs as far as they got; column building then goes on with
                ' whatever was found.
                Try
                    Dim reminderDefinitions As DataDictionary.XMLData.MyReminderDefinitionDataTable = dsXML.MyReminderDefinition
                    Dim dr() As DataRow = reminderDefinitions.Select(String.Format("InformationItemDefinitionID={0}", itemdefID))
                    ' Only exactly one matching definition counts; none or several leave
                    ' isReminder False, so the first-column fallback below is used.
                    If dr IsNot Nothing AndAlso dr.Length = 1 Then
                        isReminder = True
                        Dim reminderRow As DataDictionary.XMLData.MyReminderDefinitionRow = CType(dr(0), XMLData.MyReminderDefinitionRow)
                        If Not reminderRow.IsDateAttributeDefinitionIDNull Then
                            reminderDateAttributeDefID = reminderRow.DateAttributeDefinitionID
                        End If
                        If Not reminderRow.IsDescriptionAttributeDefinitionIDNull Then
                            reminderDescriptionAttributeDefID = reminderRow.DescriptionAttributeDefinitionID
                        End If
                    End If
                Catch exp As Exception

                End Try

                For i As Integer = 0 To dv.Count - 1
                    Dim drv As DataRowView = dv.Item(i)
                    Dim attrDefName As String = CStr(drv.Item("SourceColumnName"))
                    Dim attrDefValueType As String = CStr(drv.Item("ValueType"))
                    Dim DType As String
                    ' Maps the stored value type to a .NET type name: Integer and Rate become
                    ' Int32; Decimal, Float and Money become Decimal; both date kinds become
                    ' DateTime. Any other value type yields an empty name.
                    Select Case attrDefValueType
                        Case "Integer"
                            DType = "System.Int32"
                        Case "Decimal", "Float"
                            DType = "System.Decimal"
                        Case "ShortDate", "LongDate"
                            DType = "System.DateTime"
                        Case "Money"
                            DType = "System.Decimal"
                        Case "Text"
                            DType = "System.String"
                        Case "Rate"
                            DType = "System.Int32"
                        Case Else
                            DType = String.Empty
                    End Select
                    ' An ArgumentNullException while building or adding this column is logged, and
                    ' only this attribute loses its column. Other exceptions, such as a
                    ' SourceColumnName already used, end Create through the outer handler.
                    Try
                        Dim dc As New DataColumn(attrDefName, Type.GetType(DType))
                        ' Update and Insert read these tags back to find the attribute definition
                        ' for each column.
                        dc.ExtendedProperties.Add("ItemAttributeDefinitionID", drv.Item("ItemAttributeDefinitionID"))
                        dc.ExtendedProperties.Add("IsItemAttribute", drv.Item("IsItemAttribute"))
                        dc.ExtendedProperties.Add("Visibility", drv.Item("Visibility"))

                        dt.Columns.Add(dc)

                        ' With a reminder definition, columns are picked by ID, and the date
                        ' column must also be DateTime; a matching ID on a non-date column leaves
                        ' ReminderDateColumn unset.
                        If isReminder Then
                            If reminderDescriptionAttributeDefID.HasValue AndAlso drv.Item("ItemAttributeDefinitionID").Equals(reminderDescriptionAttributeDefID.Value) Then
                                dt.ReminderDescriptionColumn = dc
                            End If
                            If reminderDateAttributeDefID.HasValue AndAlso drv.Item("ItemAttributeDefinitionID").Equals(reminderDateAttributeDefID.Value) AndAlso DType.Equals("System.DateTime") Then
                                dt.ReminderDateColumn = dc
                            End If
                        Else
                            ' Without a reminder definition, the first Text column and the first
                            ' date column in SortOrder are taken. For example, columns Name
                            ' (Text), Notes (Text) and Due (ShortDate) give Name as the
                            ' description column and Due as the date column.
                            If dt.ReminderDescriptionColumn Is Nothing AndAlso DType.Equals("System.String") Then
                                dt.ReminderDescriptionColumn = dc
                            End If
                            If dt.ReminderDateColumn Is Nothing AndAlso DType.Equals("System.DateTime") Then
                                dt.ReminderDateColumn = dc
                            End If
                        End If
                    Catch exp As ArgumentNullException
                        Framework.ELNEDORServices.WriteEvent("Item attribute name is null." & attrDefName & "Value type is " & CStr(drv.Item("ValueType")), System.Diagnostics.EventLogEntryType.Error)
                    End Try
                Next

            End If

            ' A table with no columns is not added; Load then finds no table and returns True
            ' without rows.
            If dt.Columns.Count > 0 Then
                dsData.Tables.Add(dt)
            End If

            Return True
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Fills the table made by Create with one row per information item of itemdefID that belongs
    ''' to the table's FamilyMemberID. It returns True also when the table is absent or there are no
    ''' items. An exception is logged and gives False, and rows added so far stay in place. Rows are
    ''' appended to any already in the table.
    ''' </summary>
    Public Function Load(ByRef dsXML As XMLData, ByRef dsData As PIMDataSet, _
    ByVal itemdefID As Integer) As Boolean
        Dim itemids As String()
        Dim attributename As String
        Dim iv As DataRowView
        Dim dr As DataRow
        Dim dv As DataView
        Dim i, i1 As Integer
        Dim result As Boolean = False
        Dim informationItems As New InformationItems
        Dim attributeDefinitions As New DAItemAttributeDefinitions

        dv = New DataView(dsXML.ItemAttribute)
        Try
            If dsData.Tables.Contains(_tempTableName) Then
                ' This throw lands in the Catch below, so the caller sees False rather than the
                ' exception.
                If Not TypeOf dsData.Tables(_tempTableName) Is tmpDataTable Then
                    Throw New InvalidOperationException("table is wrong type for this operation")
                End If
                Dim dt As tmpDataTable = CType(dsData.Tables(_tempTableName), tmpDataTable)
                ' The items come back as one comma-separated string of IDs; for example, "4,9"
                ' gives two rows with InformationItemID 4 and 9.
                Dim sIIDs As String = informationItems.GetInformationItems(dsXML, itemdefID, dt.FamilyMemberID)
                If Not String.IsNullOrEmpty(sIIDs) Then
                    itemids = Split(sIIDs, ",")
                    If itemids.Length > 0 Then
                        For i = 0 To itemids.Length - 1
                            ' Selects every stored attribute of this one item. Each value goes
                            ' into the column whose name GetColumnName gives for its definition,
                            ' and an attribute with no such column throws and ends the load.
                            dv.RowFilter = "InformationItemID = " & itemids(i)
                            dr = dt.NewRow()
                            dr.Item("InformationItemID") = itemids(i)
                            For i1 = 0 To dv.Count - 1
                                iv = dv.Item(i1)
                                attributename = attributeDefinitions.GetColumnName(dsXML, CType(iv.Item("ItemAttributeDefinitionID"), Integer))
                                dr.Item(attributename) = iv.Item("AttributeValue")
                            Next
                            dt.Rows.Add(dr)
                        Next
                    End If

                    ' Marks all loaded rows Unchanged, so Save later sees only the user's edits
                    ' and not the loaded rows as Added.
                    dt.AcceptChanges()
                End If
            End If
            result = True
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
        Finally
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Saves modified data in dt to the db
    ''' </summary>
    ''' <param name="dt">datatable containing modified data to be persisted. We will track changes here and do the Acceptchanges</param>
    ''' <returns>True if save succeeds, False on fail</returns>
    Public Function Save(ByRef dt As DataTable, _
    ByVal infoItemDefID As Integer, ByRef dsXML As XMLData) As Boolean

        ' The type check sits outside the Try, so a wrong table type reaches the caller as an
        ' exception rather than a False result.
        If Not TypeOf dt Is tmpDataTable Then
            Throw New InvalidOperationException("table wrong type for this operation")
        End If
        ' Nothing here means there are no edits; the loop is then skipped, but changes are still
        ' accepted below.
        Dim changes As DataTable = dt.GetChanges()
        Dim success As Boolean
        Try

            If changes IsNot Nothing Then
                ' The table's own rows, so that Insert can give a new row its item's ID.
                For Each dr As DataRow In dt.Rows
                    Select Case dr.RowState
                        Case DataRowState.Added : success = Insert(dr, infoItemDefID, dsXML, CType(dt, tmpDataTable).FamilyMemberID)
                        ' A deleted row's current values can't be read, so the item ID comes from
                        ' the Original version.
                        Case DataRowState.Deleted : success = Delete(CInt(dr.Item("InformationItemID", DataRowVersion.Original)), infoItemDefID, dsXML)
                        Case DataRowState.Modified : success = Update(dr, infoItemDefID, dsXML)
                    End Select
                Next
            End If
            ' Reached only if every row was handled without an exception. It drops Deleted rows
            ' and marks the rest Unchanged. On an exception the row states stay as they were,
            ' while anything already written to dsXML stays written.
            dt.AcceptChanges()

            Return True
        Catch ex As Exception
            Framework.ELNEDORServices.WriteEvent(ex, "")
            Return False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Writes each column of an edited row to ItemAttribute: a value creates or overwrites the
    ''' attribute row for that item and definition, and DBNull removes it. Example: for item 7, a
    ''' column tagged with definition 12 and value 3.5 filters "InformationItemID=7 AND
    ''' ItemAttributeDefinitionID =12". No match adds a row (7, 12, 3.5), a match gets 3.5, and
    ''' DBNull removes the match if there is one.
    ''' </summary>
    Public Function Update(ByVal dr As DataRow, ByVal infoItemDefID As Integer, ByRef dsXML As XMLData) As Boolean
        Dim vals() As Object
        Dim i As Integer
        Dim iv As DataView
        Dim dv2 As DataView
        Dim ID As Integer
        Dim attributeRow As DataDictionary.XMLData.ItemAttributeRow

        vals = dr.ItemArray
        For i = 0 To vals.Length - 1
            If Not IsDBNull(vals(i)) Then

                ' For CRUD not null data value insert or update
                If dr.Table.Columns(i).ColumnName <> "InformationItemID" Then
                    dv2 = New DataView(dsXML.ItemAttribute)
                    ' Only the first match is used; other rows with the same item and definition
                    ' are left unchanged.
                    dv2.RowFilter = "InformationItemID=" & CStr(CInt(dr("InformationItemID"))) & " AND " _
                    & "ItemAttributeDefinitionID =" & CStr(CInt(dr.Table.Columns(i).ExtendedProperties("ItemAttributeDefinitionID")))

                    If dv2.Count = 0 Then
                        ' For CRUD blank data value insert
                        attributeRow = dsXML.ItemAttribute.NewItemAttributeRow
                        ' A new row is expected to carry an ID of zero or less; a positive one is
                        ' only logged, and the row is still added.
                        If attributeRow.ID > 0 Then
                            Framework.ELNEDORServices.WriteEvent("Inconsistent ID in new ItemAttribute row", System.Diagnostics.EventLogEntryType.Error)
                        End If
                        attributeRow.InformationItemID = CInt(dr("InformationItemID"))
                        attributeRow.ItemAttributeDefinitionID = CInt(dr.Table.Columns(i).ExtendedProperties("ItemAttributeDefinitionID"))
                        attributeRow.AttributeValue = vals(i)
                        dsXML.ItemAttribute.AddItemAttributeRow(attributeRow)
                    Else
                        ID = CInt(dv2.Item(0).Item("ID"))
                        attributeRow = CType(dsXML.ItemAttribute.Rows.Find(ID), XMLData.ItemAttributeRow)
                        ' For CRUD blank data value update
                        attributeRow.AttributeValue = vals(i)
                    End If
                End If  ' not PropertyGuid
            Else
                ' For CRUD null data value delete
                If dr.Table.Columns(i).ColumnName <> "InformationItemID" Then
                    iv = New DataView(dsXML.ItemAttribute)
                    iv.RowFilter = "InformationItemID=" & CStr(CInt(dr("InformationItemID"))) & " AND " _
                    & "ItemAttributeDefinitionID =" & CStr(CInt(dr.Table.Columns(i).ExtendedProperties("ItemAttributeDefinitionID")))

                    If iv.Count > 0 Then
                        ID = CInt(iv.Item(0).Item("ID"))
                        attributeRow = dsXML.ItemAttribute.FindByID(ID)
                        ' Rows.Remove takes the row out of the table entirely rather than marking
                        ' it Deleted.
                        dsXML.ItemAttribute.Rows.Remove(attributeRow)
                    End If
                End If ' not PropertyGuid
            End If
        Next
        ' Accepting here leaves ItemAttribute with no pending row states after the call.
        dsXML.ItemAttribute.AcceptChanges()
    End Function

    ''' <summary>
    ''' Creates the InformationItem row for a new table row, writes its ID back into the row's
    ''' InformationItemID, then adds one ItemAttribute row per non-null column. For example, a row
    ''' with Name "Car" and an empty date gives the item row and a single attribute row for Name.
    ''' </summary>
    Public Function Insert(ByVal dr As DataRow, ByVal infoItemDefID As Integer, _
    ByRef dsXML As XMLData, ByVal familyMemberID As Integer) As Boolean
        Dim vals() As Object
        Dim newAttributeRow As DataDictionary.XMLData.ItemAttributeRow
        Dim i As Integer
        Dim itemid As Integer

        Dim newInfoItemRow As DataDictionary.XMLData.InformationItemRow = dsXML.InformationItem.NewInformationItemRow
        ' The ID is read from the fresh row before it is added, and this same value is used for
        ' the table row and every attribute row.
        itemid = newInfoItemRow.ID
        If itemid > 0 Then
            Framework.ELNEDORServices.WriteEvent("New row has bad ID", System.Diagnostics.EventLogEntryType.Error)
        End If
        newInfoItemRow.InformationItemDefinitionID = infoItemDefID
        newInfoItemRow.FamilyMemberID = familyMemberID
        dsXML.InformationItem.Rows.Add(newInfoItemRow)
        ' The item row is accepted right after adding, before any attribute rows are made.
        dsXML.InformationItem.AcceptChanges()
        ' Putting the ID into the table row lets later Update and Delete calls on this row find
        ' the item and its attributes.
        dr("InformationItemID") = itemid

        vals = dr.ItemArray
        For i = 0 To vals.Length - 1
            'skip attributes with a null value
            If Not IsDBNull(vals(i)) Then
                If dr.Table.Columns(i).ColumnName <> "InformationItemID" Then
                    newAttributeRow = dsXML.ItemAttribute.NewItemAttributeRow
                    If newAttributeRow.ID > 0 Then
                        Framework.ELNEDORServices.WriteEvent("New item attribute has bad ID", System.Diagnostics.EventLogEntryType.Error)
                    End If
                    newAttributeRow.InformationItemID = itemid
                    newAttributeRow.ItemAttributeDefinitionID = CInt(dr.Table.Columns(i).ExtendedProperties("ItemAttributeDefinitionID"))
                    newAttributeRow.AttributeValue = vals(i)
                    dsXML.ItemAttribute.AddItemAttributeRow(newAttributeRow)
                End If
            End If
        Next

        dsXML.ItemAttribute.AcceptChanges()
    End Function

    ''' <summary>
    ''' Removes the item's InformationItem row; an ID with no matching row is ignored. The item's
    ''' ItemAttribute rows are not removed here; both tables only have their changes accepted.
    ''' </summary>
    Public Function Delete(ByVal itemID As Integer, ByVal infoItemDefID As Integer, ByRef dsXML As XMLData) As Boolean
        'first delete the information item from the xml dataset
        Dim itemRow As DataDictionary.XMLData.InformationItemRow
        itemRow = dsXML.InformationItem.FindByID(itemID)
        If Not itemRow Is Nothing Then
            dsXML.InformationItem.Rows.Remove(itemRow)
        End If
        dsXML.InformationItem.AcceptChanges()
        dsXML.ItemAttribute.AcceptChanges()
    End Function

End Class
