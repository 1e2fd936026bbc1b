Namespace DordeLix
Partial Public Class dsRegistration
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblComponentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblComponentRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tsColumn() As Global.System.Data.DataColumn
            Get
                Return Me._timestampColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsDefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me._isDefaultColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblComponentRow
            Get
                ' An index outside 0 to Count - 1 throws from the Rows collection.
                Return CType(Me.Rows(index),tblComponentRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblComponentRowChanging As tblComponentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblComponentRowChanged As tblComponentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblComponentRowDeleting As tblComponentRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblComponentRowDeleted As tblComponentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblComponentRow(ByVal row As tblComponentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblComponentRow(ByVal Component As String, ByVal Description As String, ByVal Version As Decimal, ByVal parenttblProductRowByFK_tblProduct_tblComponent As tblProductRow, ByVal AppBitFlags As Integer, ByVal ReleaseDate As Date, ByVal ts() As Byte, ByVal IsDefault As Boolean) As tblComponentRow
            Dim rowtblComponentRow As tblComponentRow = CType(Me.NewRow,tblComponentRow)
            ' The array order must match the column order in InitClass: ID, Component,
            ' Description, Version, ProductID, AppBitFlags, ReleaseDate, ts, IsDefault. Nothing at
            ' index 0 leaves ID to the auto-increment.
            Dim columnValuesArray() As Object = New Object() {Nothing, Component, Description, Version, Nothing, AppBitFlags, ReleaseDate, ts, IsDefault}
            ' With no parent row, ProductID stays Nothing. ProductID does not allow DBNull, so the
            ' Rows.Add below can then fail.
            If (Not (parenttblProductRowByFK_tblProduct_tblComponent) Is Nothing) Then
                ' ProductID is taken from the parent row's first column.
                columnValuesArray(4) = parenttblProductRowByFK_tblProduct_tblComponent(0)
            End If
            ' The values are set on the detached row first, so constraints such as the unique ID
            ' and MaxLength are checked when it is added.
            rowtblComponentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblComponentRow)
            Return rowtblComponentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As tblComponentRow
            ' Find needs a primary key; Constraint1 in InitClass provides it. Nothing is
            ' returned when no row has this ID.
            Return CType(Me.Rows.Find(New Object() {ID}),tblComponentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds its copy through CreateInstance, so the cast to the typed
            ' table holds. The cloned table's column fields start unset.
            Dim cln As tblComponentDataTable = CType(MyBase.Clone,tblComponentDataTable)
            ' Rebind the field references to the clone's own columns. Without this, the typed
            ' column properties on the clone would return Nothing.
            cln.InitVars()
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblComponentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Lookup is by column name, so these names must stay identical to the ones in
            ' InitClass. A name that does not match leaves its field Nothing.
            Me._idColumn = MyBase.Columns("ID")
            Me._componentColumn = MyBase.Columns("Component")
            Me._descriptionColumn = MyBase.Columns("Description")
            Me._versionColumn = MyBase.Columns("Version")
            Me._productIdColumn = MyBase.Columns("ProductID")
            Me._appBitFlagsColumn = MyBase.Columns("AppBitFlags")
            Me._releaseDateColumn = MyBase.Columns("ReleaseDate")
            ' The "ts" column is held in _timestampColumn and exposed through tsColumn.
            Me._timestampColumn = MyBase.Columns("ts")
            Me._isDefaultColumn = MyBase.Columns("IsDefault")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._componentColumn = New Global.System.Data.DataColumn("Component", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._componentColumn)
            Me._descriptionColumn = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._descriptionColumn)
            Me._versionColumn = New Global.System.Data.DataColumn("Version", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._versionColumn)
            Me._productIdColumn = New Global.System.Data.DataColumn("ProductID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._productIdColumn)
            Me._appBitFlagsColumn = New Global.System.Data.DataColumn("AppBitFlags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._appBitFlagsColumn)
            Me._releaseDateColumn = New Global.System.Data.DataColumn("ReleaseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._releaseDateColumn)
            Me._timestampColumn = New Global.System.Data.DataColumn("ts", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._timestampColumn)
            Me._isDefaultColumn = New Global.System.Data.DataColumn("IsDefault", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._isDefaultColumn)
            ' The final True makes Constraint1 the primary key, which FindByID depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me._idColumn}, true))
            ' ID is generated, required, unique and read-only, so callers never assign it.
            Me._idColumn.AutoIncrement = true
            Me._idColumn.AllowDBNull = false
            Me._idColumn.ReadOnly = true
            Me._idColumn.Unique = true
            Me._componentColumn.AllowDBNull = false
            ' A Component longer than 50 characters, or a Description longer than 255, is rejected
            ' when the value is assigned.
            Me._componentColumn.MaxLength = 50
            Me._descriptionColumn.MaxLength = 255
            Me._productIdColumn.AllowDBNull = false
            ' ts is read-only for callers of this table.
            Me._timestampColumn.ReadOnly = true
            ' A new row gets IsDefault = True unless a value is supplied. AddtblComponentRow
            ' always supplies one.
            Me._isDefaultColumn.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblComponentRow() As tblComponentRow
            Return CType(Me.NewRow,tblComponentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow builds rows through this method, which is why the CType casts to
            ' tblComponentRow elsewhere succeed.
            Return New tblComponentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblComponentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event is raised with the row cast to
            ' tblComponentRow. The same order holds in the three handlers below.
            MyBase.OnRowChanged(e)
            RaiseEvent tblComponentRowChanged(Me, New tblComponentRowChangeEvent(CType(e.Row,tblComponentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblComponentRowChanging(Me, New tblComponentRowChangeEvent(CType(e.Row,tblComponentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblComponentRowDeleted(Me, New tblComponentRowChangeEvent(CType(e.Row,tblComponentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblComponentRowDeleting(Me, New tblComponentRowChangeEvent(CType(e.Row,tblComponentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblComponentRow(ByVal row As tblComponentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsRegistration = New dsRegistration()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Allows any number of XML Schema elements, from zero to unbounded, ahead of the data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one diffgram element is required, because MaxOccurs is left at its default
            ' of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed namespace attribute comes from a fresh dsRegistration, so it always
            ' reflects the dataset's own namespace.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblComponentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The set already holds at least one schema for this target namespace. Compare
            ' serialized bytes before adding, because two schemas can share a namespace and still
            ' differ.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clear s2 before each candidate is written, so bytes from the previous
                        ' schema do not stay in the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths cannot match, so the byte loop runs only
                        ' when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            ' Write leaves both streams positioned at their end. Rewind both
                            ' before comparing.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Compare the two serialized schemas one byte at a time. Each ReadByte
                            ' call advances both streams, so the loop stops at the first differing
                            ' byte or when s1 is used up.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' A position at the end of s1 is taken to mean the stored schema
                            ' matches, so the existing entry is reused.
                            If (s1.Position = s1.Length) Then
                                ' Returning here leaves xs unchanged, so the same dataset schema
                                ' is not added to the set twice.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' This runs on every exit, including the early Return inside the loop, so both
                    ' streams are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no stored schema matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblRegistrationComponentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblRegistrationComponentRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblRegistrationComponent"
            ' Schema setup is wrapped in BeginInit and EndInit so that column and constraint setup
            ' completes as one initialization.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' The table passed in must belong to a DataSet, because each comparison reads
            ' table.DataSet. A setting is copied only when it differs from the dataset's, so
            ' matching values stay inherited.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form rather than by object reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are always copied, whether or not they match the dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The base constructor restores the columns from serialized data. InitVars
            ' then points the typed fields at them.
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._idColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._componentIDColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UserRegistrationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me._userRegistrationIDColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateRegisteredColumn() As Global.System.Data.DataColumn
            Get
                Return Me._dateRegisteredColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tsColumn() As Global.System.Data.DataColumn
            Get
                Return Me._timestampColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblRegistrationComponentRow
            Get
                Return CType(Me.Rows(index),tblRegistrationComponentRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRegistrationComponentRowChanging As tblRegistrationComponentRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
