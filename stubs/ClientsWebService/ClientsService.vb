''' <summary>
''' Stands in for the online registration web service: the WebServiceSoap operations over one table of
''' clients (the program's own dsWebserviceData.Clients layout), saved to an XML file after each change.
''' The Username/Password arguments (the program sends database and table ids in them) are not checked.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)> _
Public Class ClientsService
    Implements MoSTWebservices.WebServiceSoap

    Private ReadOnly file As String
    Private ReadOnly data As New DataDictionary.dsWebserviceData()

    Public Sub New(ByVal file As String)
        Me.file = file
        If IO.File.Exists(file) Then data.ReadXml(file)
    End Sub

    Private ReadOnly Property Clients() As DataTable
        Get
            Return data.Clients
        End Get
    End Property

    ''' <summary>
    ''' One row per column of the clients table, in order: ColumnName and DataType.
    ''' </summary>
    Public Function Schema(ByVal Username As String, ByVal Password As String) As DataSet Implements MoSTWebservices.WebServiceSoap.Schema
        Dim table As New DataTable("Schema")
        table.Columns.Add("ColumnName")
        table.Columns.Add("DataType")
        For Each col As DataColumn In Clients.Columns
            table.Rows.Add(col.ColumnName, col.DataType.FullName)
        Next
        Return ToDataSet(table)
    End Function

    Public Function Regions(ByVal Username As String, ByVal Password As String, ByVal Country As String) As DataSet Implements MoSTWebservices.WebServiceSoap.Regions
        Dim table As New DataTable("Regions")
        table.Columns.Add("Region")
        For Each region As String In New String() {"North", "South", "East", "West", "Central"}
            table.Rows.Add(region)
        Next
        Return ToDataSet(table)
    End Function

    ''' <summary>
    ''' The named columns of the rows matching Conditions (DataTable.Select syntax; empty for all rows).
    ''' </summary>
    Public Function [Select](ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Conditions As String) As DataSet Implements MoSTWebservices.WebServiceSoap.Select
        Dim view As New DataView(Clients, Conditions, "", DataViewRowState.CurrentRows)
        Return ToDataSet(view.ToTable("Clients", False, Columns))
    End Function

    ''' <summary>
    ''' Adds a client from the given columns and values, with the next Client_ID; returns 1.
    ''' </summary>
    Public Function Insert(ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Values() As String) As Integer Implements MoSTWebservices.WebServiceSoap.Insert
        Dim row As DataRow = Clients.NewRow()
        Dim last As Object = Clients.Compute("Max(Client_ID)", "")
        row("Client_ID") = If(IsDBNull(last), 1, CInt(last) + 1)
        SetValues(row, Columns, Values)
        Clients.Rows.Add(row)
        Save()
        Return 1
    End Function

    Public Function Update(ByVal Username As String, ByVal Password As String, ByVal Columns() As String, ByVal Values() As String, ByVal ProfileID As Integer) As Integer Implements MoSTWebservices.WebServiceSoap.Update
        Dim rows() As DataRow = Clients.Select("Client_ID = " & ProfileID)
        For Each row As DataRow In rows
            SetValues(row, Columns, Values)
        Next
        Save()
        Return rows.Length
    End Function

    Public Function Delete(ByVal Username As String, ByVal Password As String, ByVal ProfileID As Integer) As Integer Implements MoSTWebservices.WebServiceSoap.Delete
        Dim rows() As DataRow = Clients.Select("Client_ID = " & ProfileID)
        For Each row As DataRow In rows
            row.Delete()
        Next
        Save()
        Return rows.Length
    End Function

    ''' <summary>
    ''' Values pair with columns by position; an empty value in a column that is not text is left null.
    ''' </summary>
    Private Sub SetValues(ByVal row As DataRow, ByVal Columns() As String, ByVal Values() As String)
        For i As Integer = 0 To Columns.Length - 1
            If Values(i) = "" AndAlso Clients.Columns(Columns(i)).DataType IsNot GetType(String) Then
                row(Columns(i)) = DBNull.Value
            Else
                row(Columns(i)) = Values(i)
            End If
        Next
    End Sub

    Private Sub Save()
        data.AcceptChanges()
        data.WriteXml(file)
    End Sub

    Private Shared Function ToDataSet(ByVal table As DataTable) As DataSet
        Dim ds As New DataSet("Clients")
        ds.Tables.Add(table)
        Return ds
    End Function

End Class
