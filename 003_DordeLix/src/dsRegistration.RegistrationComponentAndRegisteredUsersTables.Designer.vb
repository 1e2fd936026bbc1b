Imports System.CodeDom.Compiler
Imports System.IO
Imports System.Xml.Schema

Namespace DordeLix
Partial Public Class dsRegistration
    Inherits Global.System.Data.DataSet

    Partial Public Class tblRegistrationComponentDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblRegistrationComponentRow)

        Private _idColumn As DataColumn

        Private _componentIDColumn As DataColumn

        Private _userRegistrationIDColumn As DataColumn

        Private _dateRegisteredColumn As DataColumn

        Private _timestampColumn As DataColumn

        <GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblRegistrationComponentRowChanged As tblRegistrationComponentRowChangeEventHandler

        <GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblRegistrationComponentRowDeleting As tblRegistrationComponentRowChangeEventHandler

        <GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblRegistrationComponentRowDeleted As tblRegistrationComponentRowChangeEventHandler

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddtblRegistrationComponentRow(ByVal row As tblRegistrationComponentRow)
            Me.Rows.Add(row)
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddtblRegistrationComponentRow(ByVal parenttblComponentRowByFK_tblComponent_tblRegistrationComponent As tblComponentRow, ByVal parenttblUserRegistrationRowByFK_tblUserRegistration_tblRegistrationComponent As tblUserRegistrationRow, ByVal DateRegistered As Date, ByVal ts() As Byte) As tblRegistrationComponentRow
            Dim rowtblRegistrationComponentRow As tblRegistrationComponentRow = CType(Me.NewRow, tblRegistrationComponentRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, DateRegistered, ts}
            If (Not (parenttblComponentRowByFK_tblComponent_tblRegistrationComponent) Is Nothing) Then
                columnValuesArray(1) = parenttblComponentRowByFK_tblComponent_tblRegistrationComponent(0)
            End If
            If (Not (parenttblUserRegistrationRowByFK_tblUserRegistration_tblRegistrationComponent) Is Nothing) Then
                columnValuesArray(2) = parenttblUserRegistrationRowByFK_tblUserRegistration_tblRegistrationComponent(0)
            End If
            rowtblRegistrationComponentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblRegistrationComponentRow)
            Return rowtblRegistrationComponentRow
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByID(ByVal ID As Integer) As tblRegistrationComponentRow
            Return CType(Me.Rows.Find(New Object() {ID}), tblRegistrationComponentRow)
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As DataTable
            Dim cln As tblRegistrationComponentDataTable = CType(MyBase.Clone, tblRegistrationComponentDataTable)
            cln.InitVars()
            Return cln
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New tblRegistrationComponentDataTable()
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me._idColumn = Me.Columns(Resources.Strings.GetString(3090))
            Me._componentIDColumn = Me.Columns(Resources.Strings.GetString(3098))
            Me._userRegistrationIDColumn = Me.Columns(Resources.Strings.GetString(3124))
            Me._dateRegisteredColumn = Me.Columns(Resources.Strings.GetString(3164))
            Me._timestampColumn = Me.Columns(Resources.Strings.GetString(3196))
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me._idColumn = New DataColumn(Resources.Strings.GetString(3204), GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me._idColumn)
            Me._componentIDColumn = New DataColumn(Resources.Strings.GetString(3212), GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me._componentIDColumn)
            Me._userRegistrationIDColumn = New DataColumn(Resources.Strings.GetString(3238), GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me._userRegistrationIDColumn)
            Me._dateRegisteredColumn = New DataColumn(Resources.Strings.GetString(3278), GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me._dateRegisteredColumn)
            Me._timestampColumn = New DataColumn(Resources.Strings.GetString(3310), GetType(Byte()), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me._timestampColumn)
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me._idColumn}, True))
            Me._idColumn.AutoIncrement = True
            Me._idColumn.AutoIncrementSeed = -1
            Me._idColumn.AutoIncrementStep = -1
            Me._idColumn.AllowDBNull = False
            Me._idColumn.ReadOnly = True
            Me._idColumn.Unique = True
            Me._userRegistrationIDColumn.AllowDBNull = False
            Me._timestampColumn.ReadOnly = True
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewtblRegistrationComponentRow() As tblRegistrationComponentRow
            Return CType(Me.NewRow, tblRegistrationComponentRow)
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tblRegistrationComponentRow(builder)
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblRegistrationComponentRow)
        End Function

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblRegistrationComponentRowChangedEvent) Is Nothing) Then
                RaiseEvent tblRegistrationComponentRowChanged(Me, New tblRegistrationComponentRowChangeEvent(CType(e.Row, tblRegistrationComponentRow), e.Action))
            End If
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblRegistrationComponentRowChangingEvent) Is Nothing) Then
                RaiseEvent tblRegistrationComponentRowChanging(Me, New tblRegistrationComponentRowChangeEvent(CType(e.Row, tblRegistrationComponentRow), e.Action))
            End If
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblRegistrationComponentRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblRegistrationComponentRowDeleted(Me, New tblRegistrationComponentRowChangeEvent(CType(e.Row, tblRegistrationComponentRow), e.Action))
            End If
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblRegistrationComponentRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblRegistrationComponentRowDeleting(Me, New tblRegistrationComponentRowChangeEvent(CType(e.Row, tblRegistrationComponentRow), e.Action))
            End If
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemovetblRegistrationComponentRow(ByVal row As tblRegistrationComponentRow)
            Me.Rows.Remove(row)
        End Sub

        <DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            Dim ds As dsRegistration = New dsRegistration()
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblRegistrationComponentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As MemoryStream = New MemoryStream()
                Dim s2 As MemoryStream = New MemoryStream()
                Try
                    Dim schema As XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblRegisteredUsersDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblRegisteredUsersRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _registeredUserColumn As Global.System.Data.DataColumn
        
        Private _userPinColumn As Global.System.Data.DataColumn
        
        Private _addressColumn As Global.System.Data.DataColumn
        
        Private _emailColumn As Global.System.Data.DataColumn
        
        Private _otherUserInfoColumn As Global.System.Data.DataColumn
        
        Private _dateCreatedColumn As Global.System.Data.DataColumn
        
        Private _timestampColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblRegisteredUsers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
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
        Public ReadOnly Property RegisteredUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me._registeredUserColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UserPinColumn() As Global.System.Data.DataColumn
            Get
                Return Me._userPinColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me._addressColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me._emailColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OtherUserInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me._otherUserInfoColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me._dateCreatedColumn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblRegisteredUsersRow
            Get
                Return CType(Me.Rows(index),tblRegisteredUsersRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRegisteredUsersRowChanging As tblRegisteredUsersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRegisteredUsersRowChanged As tblRegisteredUsersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRegisteredUsersRowDeleting As tblRegisteredUsersRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRegisteredUsersRowDeleted As tblRegisteredUsersRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
