''' <summary>
''' Stands in for the registration database on SQL Server: its five tables, kept with their schema in an
''' XML file, and the stored procedures that 003's table adapters call, run on them. IDs are identities
''' (one above the largest); each insert and update gives its row the database's next 8-byte row version,
''' and an update or delete finds its row by ID and row version, so a stale row changes nothing (0 rows).
''' </summary>
Public Class RegistrationDatabase

    Private ReadOnly file As String
    Private ReadOnly data As New DataSet
    ' The last row version given out (SQL Server's @@DBTS).
    Private version As Long

    Public Sub New(ByVal file As String, ByVal seed As String)
        Me.file = file
        data.ReadXml(If(IO.File.Exists(file), file, seed), XmlReadMode.ReadSchema)
        For Each table As DataTable In data.Tables
            For Each row As DataRow In table.Rows
                version = Math.Max(version, IPAddress.NetworkToHostOrder(BitConverter.ToInt64(CType(row("TimeStamp"), Byte()), 0)))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Runs a stored procedure: returns its result set (or Nothing) and the rows it affected (-1 for
    ''' none counted), and sets the values of its output parameters.
    ''' </summary>
    Public Function Execute(ByVal procedure As String, ByVal parameters As List(Of TdsParameter), ByRef rowsAffected As Integer) As DataTable
        Dim name As String = procedure.Trim("["c, "]"c)
        Dim table As DataTable = data.Tables(Text.RegularExpressions.Regex.Match(name, "^sproc_(tbl\w+?)(Select|Insert|Update|Delete|PinUnique)").Groups(1).Value)
        Dim row As DataRow = Nothing
        SyncLock data
            Select Case name
                Case "sproc_tblProductSelect", "sproc_tblComponentSelectBy_ProductID", "sproc_tblUserRegistrationSelect",
                     "sproc_tblUserRegistrationSelectBy_RegistrationKey", "sproc_tblRegisteredUsersSelect", "sproc_tblRegistrationComponentSelect"
                    Dim result As DataTable = table.Clone()
                    For Each candidate As DataRow In table.Rows
                        If parameters.All(Function(p) Equals(ValueOf(candidate, p.Name), p.Value)) Then result.ImportRow(candidate)
                    Next
                    rowsAffected = result.Rows.Count
                    Return result
                Case "sproc_tblUserRegistrationInsert", "sproc_tblRegisteredUsersInsert", "sproc_tblRegistrationComponentInsert"
                    Dim last As Object = table.Compute("Max(ID)", "")
                    row = table.NewRow()
                    row("ID") = If(IsDBNull(last), 1, CInt(last) + 1)
                    SetColumns(row, parameters)
                    table.Rows.Add(row)
                Case "sproc_tblUserRegistrationUpdate", "sproc_tblRegisteredUsersUpdate", "sproc_tblRegistrationComponentUpdate"
                    row = Find(table, parameters)
                    If row IsNot Nothing Then SetColumns(row, parameters)
                Case "sproc_tblUserRegistrationDelete", "sproc_tblRegisteredUsersDelete", "sproc_tblRegistrationComponentDelete"
                    row = Find(table, parameters)
                    If row IsNot Nothing Then row.Delete()
                Case "sproc_tblRegisteredUsersPinUnique"
                    ' @Result is 1 when no registered user has the pin yet.
                    Dim pin As Object = Parameter(parameters, "@Pin").Value
                    Parameter(parameters, "@Result").Value = Not table.Rows.Cast(Of DataRow).Any(Function(r) Equals(r("UserPin"), pin))
                    rowsAffected = -1
                    Return Nothing
                Case Else
                    Throw New ApplicationException("Could not find stored procedure '" & name & "'.")
            End Select
            rowsAffected = If(row Is Nothing, 0, 1)
            If row IsNot Nothing AndAlso row.RowState <> DataRowState.Deleted Then
                For Each p As TdsParameter In parameters
                    If p.IsOutput AndAlso table.Columns.Contains(p.Name.Substring(1)) Then p.Value = row(p.Name.Substring(1))
                Next
            End If
            data.AcceptChanges()
            data.WriteXml(file, XmlWriteMode.WriteSchema)
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' A row's value for a parameter. The registration components' @ProductID is their component's.
    ''' </summary>
    Private Function ValueOf(ByVal row As DataRow, ByVal parameter As String) As Object
        Dim column As String = parameter.Substring(1)
        If row.Table.Columns.Contains(column) Then Return row(column)
        Return RowByID(data.Tables("tblComponent"), row("ComponentID"))(column)
    End Function

    ' Sets the columns given (all but ID and the row version), then a new row version.
    Private Sub SetColumns(ByVal row As DataRow, ByVal parameters As List(Of TdsParameter))
        For Each p As TdsParameter In parameters
            Dim column As String = p.Name.Substring(1)
            If row.Table.Columns.Contains(column) AndAlso column <> "ID" AndAlso column <> "TimeStamp" Then row(column) = p.Value
        Next
        version += 1
        row("TimeStamp") = BitConverter.GetBytes(IPAddress.HostToNetworkOrder(version))
    End Sub

    ' The row of @ID, if its row version is still @TimeStamp.
    Private Function Find(ByVal table As DataTable, ByVal parameters As List(Of TdsParameter)) As DataRow
        Dim row As DataRow = RowByID(table, Parameter(parameters, "@ID").Value)
        Dim rowVersion As Object = Parameter(parameters, "@TimeStamp").Value
        If row Is Nothing OrElse IsDBNull(rowVersion) OrElse Not CType(row("TimeStamp"), Byte()).SequenceEqual(CType(rowVersion, Byte())) Then Return Nothing
        Return row
    End Function

    Private Shared Function RowByID(ByVal table As DataTable, ByVal id As Object) As DataRow
        Return table.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Equals(r("ID"), id))
    End Function

    Private Shared Function Parameter(ByVal parameters As List(Of TdsParameter), ByVal name As String) As TdsParameter
        Return parameters.First(Function(p) p.Name = name)
    End Function

End Class
