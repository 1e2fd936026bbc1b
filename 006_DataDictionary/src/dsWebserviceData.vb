Option Strict Off
Option Explicit On

''' <summary>
''' The tables of the online registration service.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsWebserviceData")>  _
Partial Public Class dsWebserviceData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The set's only table. ClientsService reads and writes the whole set as XML with ReadXml and
    ''' WriteXml, so this table's layout is also the layout of that file.
    ''' </summary>
    Private tableClients As ClientsDataTable

    ''' <summary>
    ''' BeginInit and EndInit wrap InitClass so the Clients table is fully built before the set can
    ''' be used or loaded from XML.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Clients() As ClientsDataTable
        Get
            Return Me.tableClients
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "dsWebserviceData"
        Me.Namespace = "http://tempuri.org/dsWebserviceData.xsd"
        Me.EnforceConstraints = true
        ' Created once and added to Tables. The Clients property returns this same instance, so
        ' ClientsService's reads and writes all act on it.
        Me.tableClients = New ClientsDataTable()
        MyBase.Tables.Add(Me.tableClients)
    End Sub

    ''' <summary>
    ''' The online registration's client record. The first column is the key the service assigns, and the
    ''' column order is the service's: values are sent by position.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class ClientsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientsRow)

        ''' <summary>
        ''' The key column. Unlike the other columns it has no public column property, so
        ''' ClientsService reaches it by the name "Client_ID" when it selects, updates, deletes and
        ''' assigns new keys.
        ''' </summary>
        Private _client_IDColumn As Global.System.Data.DataColumn
        Private _usernameColumn As Global.System.Data.DataColumn
        Private _passwordColumn As Global.System.Data.DataColumn
        Private _emailColumn As Global.System.Data.DataColumn
        Private _first_NameColumn As Global.System.Data.DataColumn
        Private _last_NameColumn As Global.System.Data.DataColumn
        Private _countryColumn As Global.System.Data.DataColumn
        Private _postal_AddressColumn As Global.System.Data.DataColumn
        Private _creation_DateColumn As Global.System.Data.DataColumn
        Private _last_LoginColumn As Global.System.Data.DataColumn
        Private _last_ReviewedColumn As Global.System.Data.DataColumn
        Private _last_UpdatedColumn As Global.System.Data.DataColumn
        Private _affiliate_IDColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Clients"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' These column properties let the ClientsRow setters index by DataColumn object rather
        ''' than looking the column up by name each time.
        ''' </summary>
        Public ReadOnly Property UsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._usernameColumn
            End Get
        End Property

        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me._passwordColumn
            End Get
        End Property

        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me._emailColumn
            End Get
        End Property

        Public ReadOnly Property First_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._first_NameColumn
            End Get
        End Property

        Public ReadOnly Property Last_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._last_NameColumn
            End Get
        End Property

        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me._countryColumn
            End Get
        End Property

        Public ReadOnly Property Postal_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me._postal_AddressColumn
            End Get
        End Property

        Public ReadOnly Property Creation_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._creation_DateColumn
            End Get
        End Property

        Public ReadOnly Property Last_LoginColumn() As Global.System.Data.DataColumn
            Get
                Return Me._last_LoginColumn
            End Get
        End Property

        Public ReadOnly Property Last_ReviewedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._last_ReviewedColumn
            End Get
        End Property

        Public ReadOnly Property Last_UpdatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._last_UpdatedColumn
            End Get
        End Property

        Public ReadOnly Property Affiliate_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._affiliate_IDColumn
            End Get
        End Property

        ''' <summary>
        ''' The order of the Add calls defines the column positions, from Client_ID at 0 to
        ''' Affiliate_ID at 12. ClientsService.Schema lists the columns in this order, and values
        ''' sent by position depend on it. Inserting or moving a column here shifts every later
        ''' position.
        ''' </summary>
        Private Sub InitClass()
            ' Because this column is Integer, ClientsService can compute Max(Client_ID) and add
            ' one for the next key. On an empty table Compute returns DBNull, so the first client
            ' gets 1. After clients 1, 2 and 5, the next one gets 6.
            Me._client_IDColumn = New Global.System.Data.DataColumn("Client_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._client_IDColumn)
            Me._usernameColumn = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._usernameColumn)
            ' Password is a plain String column, so whatever is assigned is stored and written to
            ' the XML file as given.
            Me._passwordColumn = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._passwordColumn)
            Me._emailColumn = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._emailColumn)
            Me._first_NameColumn = New Global.System.Data.DataColumn("First_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._first_NameColumn)
            Me._last_NameColumn = New Global.System.Data.DataColumn("Last_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._last_NameColumn)
            Me._countryColumn = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._countryColumn)
            Me._postal_AddressColumn = New Global.System.Data.DataColumn("Postal_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._postal_AddressColumn)
            ' The four Date columns are not text. ClientsService.SetValues therefore stores an
            ' empty value in them as null instead of converting "" to a date, which would fail.
            Me._creation_DateColumn = New Global.System.Data.DataColumn("Creation_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._creation_DateColumn)
            Me._last_LoginColumn = New Global.System.Data.DataColumn("Last_Login", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._last_LoginColumn)
            Me._last_ReviewedColumn = New Global.System.Data.DataColumn("Last_Reviewed", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._last_ReviewedColumn)
            Me._last_UpdatedColumn = New Global.System.Data.DataColumn("Last_Updated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._last_UpdatedColumn)
            ' Affiliate_ID is a String column. An empty value sent for it is kept as an empty
            ' string, not turned into null the way it is for the Date and Integer columns.
            Me._affiliate_IDColumn = New Global.System.Data.DataColumn("Affiliate_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._affiliate_IDColumn)
        End Sub

        ''' <summary>
        ''' Returns a detached row that joins the table only when it is passed to Rows.Add.
        ''' ClientsService.Insert follows the same order: it creates the row, sets its values and
        ''' then adds it.
        ''' </summary>
        Public Function NewClientsRow() As ClientsRow
            Return CType(Me.NewRow,ClientsRow)
        End Function

        ''' <summary>
        ''' Makes NewRow, and with it NewClientsRow, produce ClientsRow instances, so the cast in
        ''' NewClientsRow succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientsRow(builder)
        End Function

        ''' <summary>
        ''' Reports ClientsRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientsRow)
        End Function
    End Class

    ''' <summary>
    ''' A row of Clients.
    ''' </summary>
    Partial Public Class ClientsRow
        Inherits Global.System.Data.DataRow

        Private tableClients As ClientsDataTable

        ''' <summary>
        ''' Friend, so rows are created only through NewRowFromBuilder. The builder ties the row to
        ''' its ClientsDataTable, which makes the cast below valid.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cached typed table gives each setter direct access to the column objects.
            Me.tableClients = CType(Me.Table,ClientsDataTable)
        End Sub

        ''' <summary>
        ''' These setters are write-only. Values are read back through the row's indexer or a
        ''' DataView, as ClientsService.Select does with ToTable by column name.
        ''' </summary>
        Public WriteOnly Property Username() As String
            Set(ByVal value As String)
                Me(Me.tableClients.UsernameColumn) = value
            End Set
        End Property

        Public WriteOnly Property Password() As String
            Set(ByVal value As String)
                Me(Me.tableClients.PasswordColumn) = value
            End Set
        End Property

        Public WriteOnly Property Email() As String
            Set(ByVal value As String)
                Me(Me.tableClients.EmailColumn) = value
            End Set
        End Property

        Public WriteOnly Property First_Name() As String
            Set(ByVal value As String)
                Me(Me.tableClients.First_NameColumn) = value
            End Set
        End Property

        Public WriteOnly Property Last_Name() As String
            Set(ByVal value As String)
                Me(Me.tableClients.Last_NameColumn) = value
            End Set
        End Property

        Public WriteOnly Property Country() As String
            Set(ByVal value As String)
                Me(Me.tableClients.CountryColumn) = value
            End Set
        End Property

        Public WriteOnly Property Postal_Address() As String
            Set(ByVal value As String)
                Me(Me.tableClients.Postal_AddressColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Assigns the Date into its column. No setter exists for Client_ID; ClientsService sets
        ''' that column by name before the row is added.
        ''' </summary>
        Public WriteOnly Property Creation_Date() As Date
            Set(ByVal value As Date)
                Me(Me.tableClients.Creation_DateColumn) = value
            End Set
        End Property

        Public WriteOnly Property Last_Login() As Date
            Set(ByVal value As Date)
                Me(Me.tableClients.Last_LoginColumn) = value
            End Set
        End Property

        Public WriteOnly Property Last_Reviewed() As Date
            Set(ByVal value As Date)
                Me(Me.tableClients.Last_ReviewedColumn) = value
            End Set
        End Property

        Public WriteOnly Property Last_Updated() As Date
            Set(ByVal value As Date)
                Me(Me.tableClients.Last_UpdatedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Stores the text as given, including an empty string.
        ''' </summary>
        Public WriteOnly Property Affiliate_ID() As String
            Set(ByVal value As String)
                Me(Me.tableClients.Affiliate_IDColumn) = value
            End Set
        End Property
    End Class
End Class
