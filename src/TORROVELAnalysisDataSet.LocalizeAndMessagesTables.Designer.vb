Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CNS_LOCALIZEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event CNS_LOCALIZERowChanged As CNS_LOCALIZERowChangeEventHandler
        
        Public Event CNS_LOCALIZERowDeleting As CNS_LOCALIZERowChangeEventHandler
        
        Public Event CNS_LOCALIZERowDeleted As CNS_LOCALIZERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCNS_LOCALIZERow(ByVal row As CNS_LOCALIZERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCNS_LOCALIZERow(ByVal ID_LOCALIZE As Integer, ByVal STR_LOCALIZE As String) As CNS_LOCALIZERow
            Dim rowCNS_LOCALIZERow As CNS_LOCALIZERow = CType(Me.NewRow,CNS_LOCALIZERow)
            Dim columnValuesArray() As Object = New Object() {ID_LOCALIZE, STR_LOCALIZE}
            rowCNS_LOCALIZERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCNS_LOCALIZERow)
            Return rowCNS_LOCALIZERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_LOCALIZE(ByVal ID_LOCALIZE As Integer) As CNS_LOCALIZERow
            Return CType(Me.Rows.Find(New Object() {ID_LOCALIZE}),CNS_LOCALIZERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CNS_LOCALIZEDataTable = CType(MyBase.Clone,CNS_LOCALIZEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CNS_LOCALIZEDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_LOCALIZE = MyBase.Columns("ID_LOCALIZE")
            Me.columnSTR_LOCALIZE = MyBase.Columns("STR_LOCALIZE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_LOCALIZE = New Global.System.Data.DataColumn("ID_LOCALIZE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_LOCALIZE)
            Me.columnSTR_LOCALIZE = New Global.System.Data.DataColumn("STR_LOCALIZE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_LOCALIZE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_LOCALIZE}, true))
            Me.columnID_LOCALIZE.AllowDBNull = false
            Me.columnID_LOCALIZE.Unique = true
            Me.columnSTR_LOCALIZE.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCNS_LOCALIZERow() As CNS_LOCALIZERow
            Return CType(Me.NewRow,CNS_LOCALIZERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CNS_LOCALIZERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CNS_LOCALIZERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CNS_LOCALIZERowChangedEvent) Is Nothing) Then
                RaiseEvent CNS_LOCALIZERowChanged(Me, New CNS_LOCALIZERowChangeEvent(CType(e.Row,CNS_LOCALIZERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CNS_LOCALIZERowChangingEvent) Is Nothing) Then
                RaiseEvent CNS_LOCALIZERowChanging(Me, New CNS_LOCALIZERowChangeEvent(CType(e.Row,CNS_LOCALIZERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CNS_LOCALIZERowDeletedEvent) Is Nothing) Then
                RaiseEvent CNS_LOCALIZERowDeleted(Me, New CNS_LOCALIZERowChangeEvent(CType(e.Row,CNS_LOCALIZERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CNS_LOCALIZERowDeletingEvent) Is Nothing) Then
                RaiseEvent CNS_LOCALIZERowDeleting(Me, New CNS_LOCALIZERowChangeEvent(CType(e.Row,CNS_LOCALIZERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCNS_LOCALIZERow(ByVal row As CNS_LOCALIZERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As TORROVELAnalysisDataSet = New TORROVELAnalysisDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CNS_LOCALIZEDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class CNS_MESSAGESDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_MESSAGE As Global.System.Data.DataColumn
        
        Private columnTURKISH As Global.System.Data.DataColumn
        
        Private columnENGLISH As Global.System.Data.DataColumn
        
        Private columnRUSSIAN As Global.System.Data.DataColumn
        
        Private columnFRENCH As Global.System.Data.DataColumn
        
        Private columnITALIAN As Global.System.Data.DataColumn
        
        Private columnGERMAN As Global.System.Data.DataColumn
        
        Private columnGREEK As Global.System.Data.DataColumn
        
        Private columnSPANISH As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CNS_MESSAGES"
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
        Public ReadOnly Property ID_MESSAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MESSAGE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TURKISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTURKISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ENGLISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENGLISH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RUSSIANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRUSSIAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FRENCHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFRENCH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ITALIANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITALIAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GERMANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGERMAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GREEKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGREEK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPANISHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPANISH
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CNS_MESSAGESRow
            Get
                Return CType(Me.Rows(index),CNS_MESSAGESRow)
            End Get
        End Property
        
        Public Event CNS_MESSAGESRowChanging As CNS_MESSAGESRowChangeEventHandler
        
        Public Event CNS_MESSAGESRowChanged As CNS_MESSAGESRowChangeEventHandler
        
        Public Event CNS_MESSAGESRowDeleting As CNS_MESSAGESRowChangeEventHandler
        
        Public Event CNS_MESSAGESRowDeleted As CNS_MESSAGESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCNS_MESSAGESRow(ByVal row As CNS_MESSAGESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCNS_MESSAGESRow(ByVal ID_MESSAGE As Integer, ByVal TURKISH As String, ByVal ENGLISH As String, ByVal RUSSIAN As String, ByVal FRENCH As String, ByVal ITALIAN As String, ByVal GERMAN As String, ByVal GREEK As String, ByVal SPANISH As String) As CNS_MESSAGESRow
            Dim rowCNS_MESSAGESRow As CNS_MESSAGESRow = CType(Me.NewRow,CNS_MESSAGESRow)
            Dim columnValuesArray() As Object = New Object() {ID_MESSAGE, TURKISH, ENGLISH, RUSSIAN, FRENCH, ITALIAN, GERMAN, GREEK, SPANISH}
            rowCNS_MESSAGESRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCNS_MESSAGESRow)
            Return rowCNS_MESSAGESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_MESSAGE(ByVal ID_MESSAGE As Integer) As CNS_MESSAGESRow
            Return CType(Me.Rows.Find(New Object() {ID_MESSAGE}),CNS_MESSAGESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CNS_MESSAGESDataTable = CType(MyBase.Clone,CNS_MESSAGESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CNS_MESSAGESDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_MESSAGE = MyBase.Columns("ID_MESSAGE")
            Me.columnTURKISH = MyBase.Columns("TURKISH")
            Me.columnENGLISH = MyBase.Columns("ENGLISH")
            Me.columnRUSSIAN = MyBase.Columns("RUSSIAN")
            Me.columnFRENCH = MyBase.Columns("FRENCH")
            Me.columnITALIAN = MyBase.Columns("ITALIAN")
            Me.columnGERMAN = MyBase.Columns("GERMAN")
            Me.columnGREEK = MyBase.Columns("GREEK")
            Me.columnSPANISH = MyBase.Columns("SPANISH")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_MESSAGE = New Global.System.Data.DataColumn("ID_MESSAGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MESSAGE)
            Me.columnTURKISH = New Global.System.Data.DataColumn("TURKISH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTURKISH)
            Me.columnENGLISH = New Global.System.Data.DataColumn("ENGLISH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENGLISH)
            Me.columnRUSSIAN = New Global.System.Data.DataColumn("RUSSIAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRUSSIAN)
            Me.columnFRENCH = New Global.System.Data.DataColumn("FRENCH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFRENCH)
            Me.columnITALIAN = New Global.System.Data.DataColumn("ITALIAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITALIAN)
            Me.columnGERMAN = New Global.System.Data.DataColumn("GERMAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGERMAN)
            Me.columnGREEK = New Global.System.Data.DataColumn("GREEK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGREEK)
            Me.columnSPANISH = New Global.System.Data.DataColumn("SPANISH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPANISH)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_MESSAGE}, true))
            Me.columnID_MESSAGE.AllowDBNull = false
            Me.columnID_MESSAGE.Unique = true
            Me.columnTURKISH.MaxLength = 250
            Me.columnENGLISH.MaxLength = 250
            Me.columnRUSSIAN.MaxLength = 250
            Me.columnFRENCH.MaxLength = 250
            Me.columnITALIAN.MaxLength = 250
            Me.columnGERMAN.MaxLength = 250
            Me.columnGREEK.MaxLength = 250
            Me.columnSPANISH.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCNS_MESSAGESRow() As CNS_MESSAGESRow
            Return CType(Me.NewRow,CNS_MESSAGESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CNS_MESSAGESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CNS_MESSAGESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CNS_MESSAGESRowChangedEvent) Is Nothing) Then
                RaiseEvent CNS_MESSAGESRowChanged(Me, New CNS_MESSAGESRowChangeEvent(CType(e.Row,CNS_MESSAGESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CNS_MESSAGESRowChangingEvent) Is Nothing) Then
                RaiseEvent CNS_MESSAGESRowChanging(Me, New CNS_MESSAGESRowChangeEvent(CType(e.Row,CNS_MESSAGESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CNS_MESSAGESRowDeletedEvent) Is Nothing) Then
                RaiseEvent CNS_MESSAGESRowDeleted(Me, New CNS_MESSAGESRowChangeEvent(CType(e.Row,CNS_MESSAGESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CNS_MESSAGESRowDeletingEvent) Is Nothing) Then
                RaiseEvent CNS_MESSAGESRowDeleting(Me, New CNS_MESSAGESRowChangeEvent(CType(e.Row,CNS_MESSAGESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCNS_MESSAGESRow(ByVal row As CNS_MESSAGESRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
