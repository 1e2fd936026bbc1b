' Wraps a SOAP web-service client so callers can read, update and insert rows of one fixed remote
' table, named by the database and table IDs below. The higher-level overloads take column names
' from the locally held Schema table and turn a DataRow into a list of strings by position. They
' then call the lower-level overloads, which pass string arrays to the service. So Schema must be
' assigned, with columns in the remote table's order, before GetData(criteria), UpdateData(ID,
' row) or InsertData(row) is used. Instance hands out one shared object.
Imports Framework

Public Class WebserviceWrapper

    Private mosts As MoSTWebservices.WebServiceSoapClient
    ''' <summary>
    ''' Holds the single object created lazily by Instance; later calls reuse it, along with its
    ''' client and schema.
    ''' </summary>
    Shared _instance As WebserviceWrapper
    ''' <summary>
    ''' Keeps the last DataSet returned by GetSchema; the other methods use their own locals.
    ''' </summary>
    Dim ds As DataSet
    Private _schema As DataTable
    Dim cert As IntegratedCertificatePolicy

    Public Sub New()
        cert = New IntegratedCertificatePolicy
        mosts = New MoSTWebservices.WebServiceSoapClient
    End Sub

    Public Shared Function Instance() As WebserviceWrapper
        If _instance Is Nothing Then
            _instance = New WebserviceWrapper
        End If
        Return _instance
    End Function

    ''' <summary>
    ''' The getter creates an empty table on first read, so callers never get Nothing, but a schema
    ''' that was never set has no columns.
    ''' </summary>
    Public Property Schema() As DataTable
        Get
            If _schema Is Nothing Then
                _schema = New DataTable
            End If
            Return _schema
        End Get
        Set(ByVal value As DataTable)
            _schema = value
        End Set
    End Property

    ''' <summary>
    ''' This gets the columns of the schema
    ''' </summary>
    ''' <returns>A list of the names of all the columns in this schema</returns>
    Private Function getColumns() As List(Of String)
        ' Column captions, not ColumnName values, are sent as column names, so each caption must
        ' match the remote column's name.
        Dim retVal As New List(Of String)
        If (Not Schema Is Nothing) Then
            For Each col As DataColumn In Schema.Columns
                retVal.Add(col.Caption)
            Next
        Else
            Throw New Exception("Schema has not been set out")
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Converts each value of the row to text in column order; the list lines up with getColumns
    ''' only by position.
    ''' </summary>
    Private Function mapValuesToColumns(ByVal row As DataRow) As List(Of String)
        Dim retVal As New List(Of String)
        ' A row whose value count differs from the schema's column count is rejected; for example,
        ' a 4-value row against a 5-column schema throws.
        If row.ItemArray.Length = getColumns.Count Then
            Dim col As Object
            For Each col In row.ItemArray
                ' Only date values are formatted as dates (text that parses as a date stays as
                ' it is). For example, 7 July 2011 at 13:55 is sent as "13:55
                ' 7-Jul-2011", with the month name in the current culture.
                If TypeOf col Is Date Then
                    retVal.Add(CDate(col).ToString("HH:mm d-MMM-yyyy"))
                Else
                    retVal.Add(col.ToString)
                End If

            Next
        Else
            Throw New Exception("Schema best be TOATLLY THE SAME")
        End If
        Return retVal
    End Function

    Private ReadOnly Property DATABASE_ID() As String
        Get
            Return "624565df-a6a2-4409-bc86-59fb7698d0c1"
        End Get
    End Property

    Private ReadOnly Property TABLE_ID() As String
        Get
            Return "c16f4a76-5ad0-4639-b47a-b086c83c8701"
        End Get
    End Property

    ''' <summary>
    ''' This gets the schema
    ''' </summary>
    ''' <returns>The Schema in the form of A Dataset</returns>
    Public Function GetSchema() As DataSet
        Me.ds = mosts.Schema(Me.DATABASE_ID, Me.TABLE_ID)
        Return Me.ds
    End Function

    Public Function GetData(ByVal cols As List(Of String), ByVal criteria As String) As DataSet
        Dim ds As DataSet = Nothing
        ' A new IntegratedCertificatePolicy is made before each service call, as in UpdateData and
        ' InsertData.
        Me.cert = New IntegratedCertificatePolicy()
        Try
            ds = Me.mosts.Select(Me.DATABASE_ID, Me.TABLE_ID, cols.ToArray(), criteria)
        Catch ex As Exception
            ' The failure is logged and then rethrown with its original stack, so callers still
            ' see the service exception.
            ELNEDORServices.WriteEvent(ex, "")
            Throw
        End Try
        Return ds
    End Function

    Public Function UpdateData(ByVal Columns As List(Of String), ByVal Values As List(Of String), ByVal ID As Integer) As Integer
        Dim rowsAffected As Integer = 0
        Me.cert = New IntegratedCertificatePolicy()
        Try
            rowsAffected = Me.mosts.Update(Me.DATABASE_ID, Me.TABLE_ID, Columns.ToArray(), Values.ToArray(), ID)
        Catch ex As Exception
            ' Unlike GetData and InsertData, a failure here is not logged but wrapped, so callers
            ' find the service error in InnerException.
            Throw New Exception("Update Data Caught & Threw", ex)
        End Try
        Return rowsAffected
    End Function

    Public Function InsertData(ByVal columns As List(Of String), ByVal Values As List(Of String)) As Integer
        Dim rowsAffected As Integer = 0
        Me.cert = New IntegratedCertificatePolicy()
        Try

            rowsAffected = Me.mosts.Insert(Me.DATABASE_ID, Me.TABLE_ID, columns.ToArray(), Values.ToArray())
        Catch ex As Exception
            ELNEDORServices.WriteEvent(ex, "")
            Throw
        End Try
        Return rowsAffected
    End Function

    Public Function GetData(ByVal Criteria As String) As DataSet
        Dim columns As New List(Of String)
        Dim result As DataSet = Nothing
        Try
            columns = Me.getColumns()
            result = Me.GetData(columns, Criteria)
        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Every schema column, including the first, is sent with its value; ID selects the remote row
    ''' to change.
    ''' </summary>
    Public Function UpdateData(ByVal ID As Integer, ByVal Data As DataRow) As Integer
        Dim columns As New List(Of String)
        Dim rowsAffected As Integer = 0
        Try
            columns = getColumns()
            rowsAffected = UpdateData(columns, mapValuesToColumns(Data), ID)
        Catch ex As Exception
            Throw
        End Try
        Return rowsAffected
    End Function

    Public Function InsertData(ByVal Data As DataRow) As Integer

        Dim rowsAffected As Integer = 0
        Dim columns As New List(Of String)
        Dim values As New List(Of String)
        Try
            columns = getColumns()

            values = mapValuesToColumns(Data)
            ' The first column and its value are dropped together, so the first schema column is
            ' never sent on insert and the remaining names and values stay paired by position.
            columns.RemoveAt(0)
            values.RemoveAt(0)

            rowsAffected = InsertData(columns, values)
        Catch ex As Exception
            Throw
        End Try
        Return rowsAffected
    End Function

    Public Function Test() As DataSet
        ' Fetches every schema column, passing a fixed criteria string to the service unchanged.
        Return Me.GetData(Me.getColumns, "Date > 7/7/2011 13:55")
    End Function

    ''' <summary>
    ''' Builds the column list from the remote schema's "ColumnName" field instead of the local
    ''' Schema, so it works even when Schema is unset; an empty criteria string is passed on.
    ''' </summary>
    Public Function TestAll() As DataSet
        Dim result As DataSet
        Dim schemaSet As DataSet
        schemaSet = GetSchema()
        Dim columnNames As New List(Of String)
        Dim col As DataRow
        ' Only the first table of the returned schema DataSet is read, with one row per column.
        For Each col In schemaSet.Tables(0).Rows
            columnNames.Add(col("ColumnName").ToString())
        Next
        result = Me.GetData(columnNames, "")
        Return result
    End Function
End Class
