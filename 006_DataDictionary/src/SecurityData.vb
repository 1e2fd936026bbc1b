Option Strict Off
Option Explicit On

''' <summary>
''' The security file: the account and its registration. It is saved encrypted as one XML document.
''' </summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SecurityData")>  _
Partial Public Class SecurityData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Account table, created once in InitClass. The SecuritySettings property returns this same
    ''' instance, so rows added through it are the rows the DataSet writes and reads.
    ''' </summary>
    Private tableSecuritySettings As SecuritySettingsDataTable
    ''' <summary>
    ''' Registration-type table, held in the same DataSet as the account table. No DataRelation
    ''' joins it to SecuritySettings.RegistrationTypeID, so an account row may name a type ID that
    ''' has no row here.
    ''' </summary>
    Private tabledtRegistrationType As dtRegistrationTypeDataTable

    ''' <summary>
    ''' Builds the empty schema. BeginInit and EndInit bracket InitClass so the DataSet finishes
    ''' initialising only after both tables exist. Callers then fill it, for example with ReadXml,
    ''' or by adding rows to the first account row.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SecuritySettings() As SecuritySettingsDataTable
        Get
            ' Returns the table that InitClass created. Callers get the live table, not a copy, so
            ' edits through it change what is saved.
            Return Me.tableSecuritySettings
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtRegistrationType() As dtRegistrationTypeDataTable
        Get
            Return Me.tabledtRegistrationType
        End Get
    End Property

    ''' <summary>
    ''' Sets the DataSet identity and registers both tables. It runs once, from the constructor,
    ''' inside the BeginInit/EndInit pair.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName becomes the root element name that WriteXml writes, and it matches the
        ' XmlRoot attribute on the class. Change both together, or the serializer and the DataSet
        ' disagree on the root name.
        Me.DataSetName = "SecurityData"
        ' Namespace is placed on the elements of the written XML, and ReadXml matches incoming
        ' elements against it. Changing it therefore affects reading files that were saved with
        ' the old value.
        Me.Namespace = "http://tempuri.org/SecurityData.xsd"
        ' With constraints enforced, the unique key on dtRegistrationType is checked on every add
        ' and load. A second row with the same RegistrationTypeID throws ConstraintException
        ' instead of being stored.
        Me.EnforceConstraints = true
        Me.tableSecuritySettings = New SecuritySettingsDataTable()
        ' Adding the table to Tables is what makes WriteXml and ReadXml include it. A table that
        ' is created but not added is left out of the saved document.
        MyBase.Tables.Add(Me.tableSecuritySettings)
        Me.tabledtRegistrationType = New dtRegistrationTypeDataTable()
        MyBase.Tables.Add(Me.tabledtRegistrationType)
    End Sub

    ''' <summary>
    ''' The account: user name, password and PIN, login picture, e-mail and the registration.
    ''' The program works on its first row.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class SecuritySettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SecuritySettingsRow)

        ''' <summary>
        ''' The column fields are filled once by InitClass. The row accessors read them through the
        ''' table, so each property reaches its column by reference rather than by looking up a
        ''' name.
        ''' </summary>
        Private _userNameColumn As Global.System.Data.DataColumn
        Private _passwordColumn As Global.System.Data.DataColumn
        Private _defaultPasswordColumn As Global.System.Data.DataColumn
        Private _userPinColumn As Global.System.Data.DataColumn
        Private _emailColumn As Global.System.Data.DataColumn
        Private _imageFileColumn As Global.System.Data.DataColumn
        Private _registrationTypeIDColumn As Global.System.Data.DataColumn
        Private _registeredFromDateColumn As Global.System.Data.DataColumn
        Private _registeredToDateColumn As Global.System.Data.DataColumn
        Private _registrationKeyColumn As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before InitClass and is the element name each row gets in the XML. A
        ''' saved file's rows load into this table only under the name "SecuritySettings".
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "SecuritySettings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me._userNameColumn
            End Get
        End Property

        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me._passwordColumn
            End Get
        End Property

        Public ReadOnly Property DefaultPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me._defaultPasswordColumn
            End Get
        End Property

        Public ReadOnly Property UserPinColumn() As Global.System.Data.DataColumn
            Get
                Return Me._userPinColumn
            End Get
        End Property

        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me._emailColumn
            End Get
        End Property

        Public ReadOnly Property ImageFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me._imageFileColumn
            End Get
        End Property

        Public ReadOnly Property RegistrationTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._registrationTypeIDColumn
            End Get
        End Property

        Public ReadOnly Property RegisteredFromDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._registeredFromDateColumn
            End Get
        End Property

        Public ReadOnly Property RegisteredToDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me._registeredToDateColumn
            End Get
        End Property

        Public ReadOnly Property RegistrationKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me._registrationKeyColumn
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer over Rows: Item(0) is the first account row. An index past the last row
        ''' throws IndexOutOfRangeException, so the table must hold a row before the program reads
        ''' its first one.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As SecuritySettingsRow
            Get
                Return CType(Me.Rows(index),SecuritySettingsRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from OnRowChanged after every row change. Handlers receive the
        ''' SecuritySettingsRow already typed, with no cast of e.Row needed.
        ''' </summary>
        Public Event SecuritySettingsRowChanged As SecuritySettingsRowChangeEventHandler

        ''' <summary>
        ''' Declares the ten columns in the order they appear in each row's XML element. None has a
        ''' default value or AllowDBNull set to False, so a new row starts with every field DBNull
        ''' until it is set.
        ''' </summary>
        Private Sub InitClass()
            Me._userNameColumn = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._userNameColumn)
            Me._passwordColumn = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._passwordColumn)
            Me._defaultPasswordColumn = New Global.System.Data.DataColumn("DefaultPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._defaultPasswordColumn)
            Me._userPinColumn = New Global.System.Data.DataColumn("UserPin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._userPinColumn)
            Me._emailColumn = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._emailColumn)
            Me._imageFileColumn = New Global.System.Data.DataColumn("ImageFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._imageFileColumn)
            ' RegistrationTypeID uses the same column name and type as the key of
            ' dtRegistrationType, so a type can be looked up by value. Nothing enforces that the
            ' value exists there.
            Me._registrationTypeIDColumn = New Global.System.Data.DataColumn("RegistrationTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._registrationTypeIDColumn)
            ' The two registration dates start as DBNull. IsRegisteredFromDateNull and
            ' IsRegisteredToDateNull let callers test for an unset date, because the getters throw
            ' on DBNull.
            Me._registeredFromDateColumn = New Global.System.Data.DataColumn("RegisteredFromDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._registeredFromDateColumn)
            Me._registeredToDateColumn = New Global.System.Data.DataColumn("RegisteredToDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._registeredToDateColumn)
            Me._registrationKeyColumn = New Global.System.Data.DataColumn("RegistrationKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._registrationKeyColumn)
        End Sub

        ''' <summary>
        ''' The DataTable calls this whenever it builds a row object: NewRow, ReadXml, ImportRow. So
        ''' every row in this table is a SecuritySettingsRow, and the CType casts in Item and
        ''' OnRowChanged hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SecuritySettingsRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row class the table holds. The base uses it when it creates
        ''' typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SecuritySettingsRow)
        End Function

        ''' <summary>
        ''' Calls the base first, so handlers of the plain RowChanged event run before the typed
        ''' event fires. e.Action distinguishes Add, Change, Delete and Commit for the typed
        ''' handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SecuritySettingsRowChanged(Me, New SecuritySettingsRowChangeEvent(CType(e.Row,SecuritySettingsRow), e.Action))
        End Sub
    End Class

    ''' <summary>
    ''' The registration types.
    ''' </summary>
    <Global.System.Serializable()>  _
    Partial Public Class dtRegistrationTypeDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtRegistrationTypeRow)

        Private _registrationTypeIDColumn As Global.System.Data.DataColumn
        Private _registrationTypeColumn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            ' The element name of each registration-type row in the XML. Renaming it stops rows in
            ' existing files from loading into this table.
            Me.TableName = "dtRegistrationType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Creates the two columns and makes the ID column the primary key.
        ''' </summary>
        Private Sub InitClass()
            Me._registrationTypeIDColumn = New Global.System.Data.DataColumn("RegistrationTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._registrationTypeIDColumn)
            Me._registrationTypeColumn = New Global.System.Data.DataColumn("RegistrationType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._registrationTypeColumn)
            ' The final True makes this unique constraint the table's primary key. Rows.Find by
            ' RegistrationTypeID then works, and a duplicate ID throws ConstraintException on add
            ' or load.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._registrationTypeIDColumn}, true))
            ' A row with a DBNull ID is rejected when added. AllowDBNull False and Unique True
            ' restate what the primary key already requires.
            Me._registrationTypeIDColumn.AllowDBNull = false
            Me._registrationTypeIDColumn.Unique = true
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtRegistrationTypeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtRegistrationTypeRow)
        End Function
    End Class

    ''' <summary>
    ''' A row of SecuritySettings.
    ''' </summary>
    Partial Public Class SecuritySettingsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, taken once in the constructor. Each accessor
        ''' reaches its column field through it without a name lookup.
        ''' </summary>
        Private tableSecuritySettings As SecuritySettingsDataTable

        ''' <summary>
        ''' Rows are created only by the table, through NewRowFromBuilder, which is why this
        ''' constructor is Friend and takes the builder. Me.Table is already set when MyBase.New
        ''' returns, so the cast can use it.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSecuritySettings = CType(Me.Table,SecuritySettingsDataTable)
        End Sub

        Public Property UserName() As String
            Get
                Try 
                    ' Reading a DBNull value makes CType throw InvalidCastException; the Catch
                    ' rethrows it as StrongTypingException naming the column, keeping the original
                    ' as the inner exception. No IsUserNameNull exists, so reading an unset
                    ' UserName throws.
                    Return CType(Me(Me.tableSecuritySettings.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.UserNameColumn) = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Try 
                    ' Same pattern as UserName. With no IsPasswordNull test, a fresh row must have
                    ' Password assigned before anything reads it.
                    Return CType(Me(Me.tableSecuritySettings.PasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Password' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.PasswordColumn) = value
            End Set
        End Property

        Public Property DefaultPassword() As String
            Get
                Try 
                    ' DefaultPassword is stored beside Password in the same row, so the starting
                    ' password and the current one can differ. Reading it while unset throws
                    ' StrongTypingException.
                    Return CType(Me(Me.tableSecuritySettings.DefaultPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultPassword' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.DefaultPasswordColumn) = value
            End Set
        End Property

        Public Property UserPin() As String
            Get
                Try 
                    ' UserPin may legitimately be DBNull; IsUserPinNull exists for that case. Call
                    ' it before this getter, which throws when no PIN was stored.
                    Return CType(Me(Me.tableSecuritySettings.UserPinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserPin' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.UserPinColumn) = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableSecuritySettings.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.EmailColumn) = value
            End Set
        End Property

        Public Property ImageFile() As String
            Get
                Try 
                    ' The image file name may be absent. Test IsImageFileNull first, and use
                    ' SetImageFileNull to clear it rather than assigning an empty string.
                    Return CType(Me(Me.tableSecuritySettings.ImageFileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImageFile' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.ImageFileColumn) = value
            End Set
        End Property

        Public Property RegistrationTypeID() As Integer
            Get
                Try 
                    ' An Integer cast of DBNull throws InvalidCastException just as the String
                    ' casts do. It is mapped to StrongTypingException the same way, so an unset
                    ' registration type cannot silently read as 0.
                    Return CType(Me(Me.tableSecuritySettings.RegistrationTypeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegistrationTypeID' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableSecuritySettings.RegistrationTypeIDColumn) = value
            End Set
        End Property

        Public Property RegisteredFromDate() As Date
            Get
                Try 
                    ' Call IsRegisteredFromDateNull before this. An unset date throws rather than
                    ' returning Date.MinValue.
                    Return CType(Me(Me.tableSecuritySettings.RegisteredFromDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegisteredFromDate' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableSecuritySettings.RegisteredFromDateColumn) = value
            End Set
        End Property

        Public Property RegisteredToDate() As Date
            Get
                Try 
                    ' Same rule for the end date: check IsRegisteredToDateNull first, because
                    ' DBNull here throws StrongTypingException.
                    Return CType(Me(Me.tableSecuritySettings.RegisteredToDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegisteredToDate' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableSecuritySettings.RegisteredToDateColumn) = value
            End Set
        End Property

        Public Property RegistrationKey() As String
            Get
                Try 
                    ' RegistrationKey has no IsNull test, so a row must have a key assigned before
                    ' this getter is used.
                    Return CType(Me(Me.tableSecuritySettings.RegistrationKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegistrationKey' in table 'SecuritySettings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSecuritySettings.RegistrationKeyColumn) = value
            End Set
        End Property

        Public Function IsUserPinNull() As Boolean
            ' True while UserPin holds DBNull. That is the state of a new row, since the column
            ' has no default.
            Return Me.IsNull(Me.tableSecuritySettings.UserPinColumn)
        End Function

        Public Function IsImageFileNull() As Boolean
            Return Me.IsNull(Me.tableSecuritySettings.ImageFileColumn)
        End Function

        Public Sub SetImageFileNull()
            ' Stores DBNull.Value, not an empty string. IsImageFileNull then returns True, and the
            ' ImageFile getter throws until a new value is set.
            Me(Me.tableSecuritySettings.ImageFileColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRegisteredFromDateNull() As Boolean
            Return Me.IsNull(Me.tableSecuritySettings.RegisteredFromDateColumn)
        End Function

        Public Function IsRegisteredToDateNull() As Boolean
            Return Me.IsNull(Me.tableSecuritySettings.RegisteredToDateColumn)
        End Function
    End Class

    ''' <summary>
    ''' A row of dtRegistrationType.
    ''' </summary>
    Partial Public Class dtRegistrationTypeRow
        Inherits Global.System.Data.DataRow

        Private tabledtRegistrationType As dtRegistrationTypeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Same typed back-reference as SecuritySettingsRow, taken from Me.Table once the base
            ' constructor has attached the row to its table.
            Me.tabledtRegistrationType = CType(Me.Table,dtRegistrationTypeDataTable)
        End Sub
    End Class

    ''' <summary>
    ''' Signature of the typed change event. The sender is the table that raised it; e carries the
    ''' typed row and the DataRowAction.
    ''' </summary>
    Public Delegate Sub SecuritySettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SecuritySettingsRowChangeEvent)

    ''' <summary>
    ''' Row event argument class of SecuritySettings.
    ''' </summary>
    Public Class SecuritySettingsRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Set once in the constructor and exposed read-only, so a handler cannot swap the row seen
        ''' by later handlers.
        ''' </summary>
        Private eventRow As SecuritySettingsRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Built in OnRowChanged from e.Row and e.Action of the base event, one instance per
        ''' change.
        ''' </summary>
        Public Sub New(ByVal row As SecuritySettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SecuritySettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
