Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CNS_USERGROUP_RIGHTSDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_USERGROUP_RIGHTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_USERGROUP_RIGHTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_USERGROUPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_USERGROUP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_REPORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_REPORT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HAS_RIGHTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAS_RIGHT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CNS_USERGROUP_RIGHTSRow
            Get
                Return CType(Me.Rows(index),CNS_USERGROUP_RIGHTSRow)
            End Get
        End Property
        
        Public Event CNS_USERGROUP_RIGHTSRowChanging As CNS_USERGROUP_RIGHTSRowChangeEventHandler
        
        Public Event CNS_USERGROUP_RIGHTSRowChanged As CNS_USERGROUP_RIGHTSRowChangeEventHandler
        
        Public Event CNS_USERGROUP_RIGHTSRowDeleting As CNS_USERGROUP_RIGHTSRowChangeEventHandler
        
        Public Event CNS_USERGROUP_RIGHTSRowDeleted As CNS_USERGROUP_RIGHTSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCNS_USERGROUP_RIGHTSRow(ByVal row As CNS_USERGROUP_RIGHTSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCNS_USERGROUP_RIGHTSRow(ByVal ID_USERGROUP_RIGHTS As Integer, ByVal parentCNS_USERGROUPRowByFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP As CNS_USERGROUPRow, ByVal parentCNS_REPORTRowByFK_CNS_USERGROUP_RIGHTS_CNS_REPORT As CNS_REPORTRow, ByVal HAS_RIGHT As Integer) As CNS_USERGROUP_RIGHTSRow
            Dim rowCNS_USERGROUP_RIGHTSRow As CNS_USERGROUP_RIGHTSRow = CType(Me.NewRow,CNS_USERGROUP_RIGHTSRow)
            Dim columnValuesArray() As Object = New Object() {ID_USERGROUP_RIGHTS, Nothing, Nothing, HAS_RIGHT}
            If (Not (parentCNS_USERGROUPRowByFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP) Is Nothing) Then
                columnValuesArray(1) = parentCNS_USERGROUPRowByFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP(0)
            End If
            If (Not (parentCNS_REPORTRowByFK_CNS_USERGROUP_RIGHTS_CNS_REPORT) Is Nothing) Then
                columnValuesArray(2) = parentCNS_REPORTRowByFK_CNS_USERGROUP_RIGHTS_CNS_REPORT(0)
            End If
            rowCNS_USERGROUP_RIGHTSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCNS_USERGROUP_RIGHTSRow)
            Return rowCNS_USERGROUP_RIGHTSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_USERGROUP_RIGHTS(ByVal ID_USERGROUP_RIGHTS As Integer) As CNS_USERGROUP_RIGHTSRow
            Return CType(Me.Rows.Find(New Object() {ID_USERGROUP_RIGHTS}),CNS_USERGROUP_RIGHTSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CNS_USERGROUP_RIGHTSDataTable = CType(MyBase.Clone,CNS_USERGROUP_RIGHTSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CNS_USERGROUP_RIGHTSDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_USERGROUP_RIGHTS = MyBase.Columns("ID_USERGROUP_RIGHTS")
            Me.columnID_USERGROUP = MyBase.Columns("ID_USERGROUP")
            Me.columnID_REPORT = MyBase.Columns("ID_REPORT")
            Me.columnHAS_RIGHT = MyBase.Columns("HAS_RIGHT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_USERGROUP_RIGHTS = New Global.System.Data.DataColumn("ID_USERGROUP_RIGHTS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_USERGROUP_RIGHTS)
            Me.columnID_USERGROUP = New Global.System.Data.DataColumn("ID_USERGROUP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_USERGROUP)
            Me.columnID_REPORT = New Global.System.Data.DataColumn("ID_REPORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_REPORT)
            Me.columnHAS_RIGHT = New Global.System.Data.DataColumn("HAS_RIGHT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAS_RIGHT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_USERGROUP_RIGHTS}, true))
            Me.columnID_USERGROUP_RIGHTS.AllowDBNull = false
            Me.columnID_USERGROUP_RIGHTS.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCNS_USERGROUP_RIGHTSRow() As CNS_USERGROUP_RIGHTSRow
            Return CType(Me.NewRow,CNS_USERGROUP_RIGHTSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CNS_USERGROUP_RIGHTSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CNS_USERGROUP_RIGHTSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CNS_USERGROUP_RIGHTSRowChanged(Me, New CNS_USERGROUP_RIGHTSRowChangeEvent(CType(e.Row,CNS_USERGROUP_RIGHTSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CNS_USERGROUP_RIGHTSRowChanging(Me, New CNS_USERGROUP_RIGHTSRowChangeEvent(CType(e.Row,CNS_USERGROUP_RIGHTSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CNS_USERGROUP_RIGHTSRowDeleted(Me, New CNS_USERGROUP_RIGHTSRowChangeEvent(CType(e.Row,CNS_USERGROUP_RIGHTSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CNS_USERGROUP_RIGHTSRowDeleting(Me, New CNS_USERGROUP_RIGHTSRowChangeEvent(CType(e.Row,CNS_USERGROUP_RIGHTSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCNS_USERGROUP_RIGHTSRow(ByVal row As CNS_USERGROUP_RIGHTSRow)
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
            attribute2.FixedValue = "CNS_USERGROUP_RIGHTSDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TMP_FIELDDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFIELDNAME As Global.System.Data.DataColumn
        
        Private columnALIAS As Global.System.Data.DataColumn
        
        Private columnFIELDKIND As Global.System.Data.DataColumn
        
        Private columnSELECTED As Global.System.Data.DataColumn
        
        Private columnID_USER As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TMP_FIELD"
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
        Public ReadOnly Property FIELDNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIELDNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ALIASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALIAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FIELDKINDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIELDKIND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SELECTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSELECTED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_USER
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TMP_FIELDRow
            Get
                Return CType(Me.Rows(index),TMP_FIELDRow)
            End Get
        End Property
        
        Public Event TMP_FIELDRowChanging As TMP_FIELDRowChangeEventHandler
        
        Public Event TMP_FIELDRowChanged As TMP_FIELDRowChangeEventHandler
        
        Public Event TMP_FIELDRowDeleting As TMP_FIELDRowChangeEventHandler
        
        Public Event TMP_FIELDRowDeleted As TMP_FIELDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTMP_FIELDRow(ByVal row As TMP_FIELDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTMP_FIELDRow(ByVal FIELDNAME As String, ByVal _ALIAS As String, ByVal FIELDKIND As Integer, ByVal SELECTED As String, ByVal ID_USER As Integer) As TMP_FIELDRow
            Dim rowTMP_FIELDRow As TMP_FIELDRow = CType(Me.NewRow,TMP_FIELDRow)
            Dim columnValuesArray() As Object = New Object() {FIELDNAME, _ALIAS, FIELDKIND, SELECTED, ID_USER}
            rowTMP_FIELDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTMP_FIELDRow)
            Return rowTMP_FIELDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByFIELDNAME(ByVal FIELDNAME As String) As TMP_FIELDRow
            Return CType(Me.Rows.Find(New Object() {FIELDNAME}),TMP_FIELDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TMP_FIELDDataTable = CType(MyBase.Clone,TMP_FIELDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TMP_FIELDDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFIELDNAME = MyBase.Columns("FIELDNAME")
            Me.columnALIAS = MyBase.Columns("ALIAS")
            Me.columnFIELDKIND = MyBase.Columns("FIELDKIND")
            Me.columnSELECTED = MyBase.Columns("SELECTED")
            Me.columnID_USER = MyBase.Columns("ID_USER")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFIELDNAME = New Global.System.Data.DataColumn("FIELDNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIELDNAME)
            Me.columnALIAS = New Global.System.Data.DataColumn("ALIAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnALIAS.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ALIASColumn")
            Me.columnALIAS.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnALIAS")
            Me.columnALIAS.ExtendedProperties.Add("Generator_UserColumnName", "ALIAS")
            MyBase.Columns.Add(Me.columnALIAS)
            Me.columnFIELDKIND = New Global.System.Data.DataColumn("FIELDKIND", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIELDKIND)
            Me.columnSELECTED = New Global.System.Data.DataColumn("SELECTED", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSELECTED)
            Me.columnID_USER = New Global.System.Data.DataColumn("ID_USER", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_USER)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFIELDNAME}, true))
            Me.columnFIELDNAME.AllowDBNull = false
            Me.columnFIELDNAME.Unique = true
            Me.columnFIELDNAME.MaxLength = 50
            Me.columnALIAS.MaxLength = 50
            Me.columnSELECTED.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTMP_FIELDRow() As TMP_FIELDRow
            Return CType(Me.NewRow,TMP_FIELDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TMP_FIELDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TMP_FIELDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TMP_FIELDRowChanged(Me, New TMP_FIELDRowChangeEvent(CType(e.Row,TMP_FIELDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TMP_FIELDRowChanging(Me, New TMP_FIELDRowChangeEvent(CType(e.Row,TMP_FIELDRow), e.Action))
        End Sub
        
    End Class
    
End Class
