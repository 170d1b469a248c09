Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CNS_REPORTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCNS_REPORTRow(ByVal row As CNS_REPORTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TORROVELAnalysisDataSet = New TORROVELAnalysisDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CNS_REPORTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CNS_REPORT_FIELDSDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_REPORT_FIELDS As Global.System.Data.DataColumn
        
        Private columnID_FIELD_KIND As Global.System.Data.DataColumn
        
        Private columnID_REPORT As Global.System.Data.DataColumn
        
        Private columnSTR_FIELDNAME As Global.System.Data.DataColumn
        
        Private columnSTR_ALIAS As Global.System.Data.DataColumn
        
        Private columnIS_VISIBLE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CNS_REPORT_FIELDS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_REPORT_FIELDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_REPORT_FIELDS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_FIELD_KINDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_FIELD_KIND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_REPORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_REPORT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_FIELDNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_FIELDNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_ALIASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_ALIAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IS_VISIBLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_VISIBLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CNS_REPORT_FIELDSRow
            Get
                Return CType(Me.Rows(index),CNS_REPORT_FIELDSRow)
            End Get
        End Property
        
        Public Event CNS_REPORT_FIELDSRowChanging As CNS_REPORT_FIELDSRowChangeEventHandler
        
        Public Event CNS_REPORT_FIELDSRowChanged As CNS_REPORT_FIELDSRowChangeEventHandler
        
        Public Event CNS_REPORT_FIELDSRowDeleting As CNS_REPORT_FIELDSRowChangeEventHandler
        
        Public Event CNS_REPORT_FIELDSRowDeleted As CNS_REPORT_FIELDSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCNS_REPORT_FIELDSRow(ByVal row As CNS_REPORT_FIELDSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCNS_REPORT_FIELDSRow(ByVal ID_REPORT_FIELDS As Integer, ByVal ID_FIELD_KIND As Integer, ByVal ID_REPORT As Integer, ByVal STR_FIELDNAME As String, ByVal STR_ALIAS As String, ByVal IS_VISIBLE As Integer) As CNS_REPORT_FIELDSRow
            Dim rowCNS_REPORT_FIELDSRow As CNS_REPORT_FIELDSRow = CType(Me.NewRow,CNS_REPORT_FIELDSRow)
            Dim columnValuesArray() As Object = New Object() {ID_REPORT_FIELDS, ID_FIELD_KIND, ID_REPORT, STR_FIELDNAME, STR_ALIAS, IS_VISIBLE}
            rowCNS_REPORT_FIELDSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCNS_REPORT_FIELDSRow)
            Return rowCNS_REPORT_FIELDSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_REPORT_FIELDS(ByVal ID_REPORT_FIELDS As Integer) As CNS_REPORT_FIELDSRow
            Return CType(Me.Rows.Find(New Object() {ID_REPORT_FIELDS}),CNS_REPORT_FIELDSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CNS_REPORT_FIELDSDataTable = CType(MyBase.Clone,CNS_REPORT_FIELDSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CNS_REPORT_FIELDSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_REPORT_FIELDS = MyBase.Columns("ID_REPORT_FIELDS")
            Me.columnID_FIELD_KIND = MyBase.Columns("ID_FIELD_KIND")
            Me.columnID_REPORT = MyBase.Columns("ID_REPORT")
            Me.columnSTR_FIELDNAME = MyBase.Columns("STR_FIELDNAME")
            Me.columnSTR_ALIAS = MyBase.Columns("STR_ALIAS")
            Me.columnIS_VISIBLE = MyBase.Columns("IS_VISIBLE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_REPORT_FIELDS = New Global.System.Data.DataColumn("ID_REPORT_FIELDS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_REPORT_FIELDS)
            Me.columnID_FIELD_KIND = New Global.System.Data.DataColumn("ID_FIELD_KIND", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_FIELD_KIND)
            Me.columnID_REPORT = New Global.System.Data.DataColumn("ID_REPORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_REPORT)
            Me.columnSTR_FIELDNAME = New Global.System.Data.DataColumn("STR_FIELDNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_FIELDNAME)
            Me.columnSTR_ALIAS = New Global.System.Data.DataColumn("STR_ALIAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_ALIAS)
            Me.columnIS_VISIBLE = New Global.System.Data.DataColumn("IS_VISIBLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_VISIBLE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_REPORT_FIELDS}, true))
            Me.columnID_REPORT_FIELDS.AllowDBNull = false
            Me.columnID_REPORT_FIELDS.Unique = true
            Me.columnSTR_FIELDNAME.MaxLength = 50
            Me.columnSTR_ALIAS.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCNS_REPORT_FIELDSRow() As CNS_REPORT_FIELDSRow
            Return CType(Me.NewRow,CNS_REPORT_FIELDSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CNS_REPORT_FIELDSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CNS_REPORT_FIELDSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CNS_REPORT_FIELDSRowChangedEvent) Is Nothing) Then
                RaiseEvent CNS_REPORT_FIELDSRowChanged(Me, New CNS_REPORT_FIELDSRowChangeEvent(CType(e.Row,CNS_REPORT_FIELDSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CNS_REPORT_FIELDSRowChangingEvent) Is Nothing) Then
                RaiseEvent CNS_REPORT_FIELDSRowChanging(Me, New CNS_REPORT_FIELDSRowChangeEvent(CType(e.Row,CNS_REPORT_FIELDSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CNS_REPORT_FIELDSRowDeletedEvent) Is Nothing) Then
                RaiseEvent CNS_REPORT_FIELDSRowDeleted(Me, New CNS_REPORT_FIELDSRowChangeEvent(CType(e.Row,CNS_REPORT_FIELDSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CNS_REPORT_FIELDSRowDeletingEvent) Is Nothing) Then
                RaiseEvent CNS_REPORT_FIELDSRowDeleting(Me, New CNS_REPORT_FIELDSRowChangeEvent(CType(e.Row,CNS_REPORT_FIELDSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCNS_REPORT_FIELDSRow(ByVal row As CNS_REPORT_FIELDSRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TORROVELAnalysisDataSet = New TORROVELAnalysisDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CNS_REPORT_FIELDSDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_COUNTERRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_COUNTER As CNS_COUNTERDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_COUNTER = CType(Me.Table,CNS_COUNTERDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_TABLE() As String
            Get
                Return CType(Me(Me.tableCNS_COUNTER.STR_TABLEColumn),String)
            End Get
            Set
                Me(Me.tableCNS_COUNTER.STR_TABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INT_COUNTER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_COUNTER.INT_COUNTERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INT_COUNTER' in table 'CNS_COUNTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_COUNTER.INT_COUNTERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINT_COUNTERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_COUNTER.INT_COUNTERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINT_COUNTERNull()
            Me(Me.tableCNS_COUNTER.INT_COUNTERColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_FIELD_KINDRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_FIELD_KIND As CNS_FIELD_KINDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_FIELD_KIND = CType(Me.Table,CNS_FIELD_KINDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_FIELD_KIND() As Integer
            Get
                Return CType(Me(Me.tableCNS_FIELD_KIND.ID_FIELD_KINDColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_FIELD_KIND.ID_FIELD_KINDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_FIELD_KIND() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_FIELD_KIND.STR_FIELD_KINDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_FIELD_KIND' in table 'CNS_FIELD_KIND' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_FIELD_KIND.STR_FIELD_KINDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_FIELD_KINDNull() As Boolean
            Return Me.IsNull(Me.tableCNS_FIELD_KIND.STR_FIELD_KINDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_FIELD_KINDNull()
            Me(Me.tableCNS_FIELD_KIND.STR_FIELD_KINDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CNS_LANGUAGERow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_LANGUAGE As CNS_LANGUAGEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_LANGUAGE = CType(Me.Table,CNS_LANGUAGEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_CAPTION() As Integer
            Get
                Return CType(Me(Me.tableCNS_LANGUAGE.ID_CAPTIONColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.ID_CAPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_CONTROL() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.STR_CONTROLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_CONTROL' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.STR_CONTROLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TURKISH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.TURKISHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TURKISH' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.TURKISHColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
