Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TMP_FIELDDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TMP_FIELDRowDeletedEvent) Is Nothing) Then
                RaiseEvent TMP_FIELDRowDeleted(Me, New TMP_FIELDRowChangeEvent(CType(e.Row,TMP_FIELDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TMP_FIELDRowDeletingEvent) Is Nothing) Then
                RaiseEvent TMP_FIELDRowDeleting(Me, New TMP_FIELDRowChangeEvent(CType(e.Row,TMP_FIELDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTMP_FIELDRow(ByVal row As TMP_FIELDRow)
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
            attribute2.FixedValue = "TMP_FIELDDataTable"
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
    Partial Public Class CNS_REPORTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_REPORT As Global.System.Data.DataColumn
        
        Private columnID_PARENT As Global.System.Data.DataColumn
        
        Private columnIS_REPORT As Global.System.Data.DataColumn
        
        Private columnSTR_REPORT As Global.System.Data.DataColumn
        
        Private columnXML_LAYOUT As Global.System.Data.DataColumn
        
        Private columnSTR_CONNECTION As Global.System.Data.DataColumn
        
        Private columnID_DBSERVER_TYPE As Global.System.Data.DataColumn
        
        Private columnSTR_SRVER_NAME As Global.System.Data.DataColumn
        
        Private columnSTR_SERVER_IP As Global.System.Data.DataColumn
        
        Private columnSTR_DATABASE As Global.System.Data.DataColumn
        
        Private columnSTR_TABLE As Global.System.Data.DataColumn
        
        Private columnSTR_TABLE_KIND As Global.System.Data.DataColumn
        
        Private columnIS_STATIC As Global.System.Data.DataColumn
        
        Private columnID_ORGINAL_USER As Global.System.Data.DataColumn
        
        Private columnID_CREATE_USER As Global.System.Data.DataColumn
        
        Private columnID_MODIFY_USER As Global.System.Data.DataColumn
        
        Private columnID_LASTUSE_USER As Global.System.Data.DataColumn
        
        Private columnDT_CREATE_DATETIME As Global.System.Data.DataColumn
        
        Private columnDT_MODIFY_DATETIME As Global.System.Data.DataColumn
        
        Private columnDT_LASTUSE_DATETIME As Global.System.Data.DataColumn
        
        Private columnID_REPORT2 As Global.System.Data.DataColumn
        
        Private columnID_PARENT2 As Global.System.Data.DataColumn
        
        Private columnXML_LAYOUT2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CNS_REPORT"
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
        Public ReadOnly Property ID_REPORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_REPORT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_PARENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_PARENT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IS_REPORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_REPORT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_REPORTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_REPORT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XML_LAYOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXML_LAYOUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_CONNECTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_CONNECTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_DBSERVER_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_DBSERVER_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_SRVER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_SRVER_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_SERVER_IPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_SERVER_IP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_DATABASEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_DATABASE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_TABLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_TABLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STR_TABLE_KINDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTR_TABLE_KIND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IS_STATICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_STATIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_ORGINAL_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_ORGINAL_USER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_CREATE_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_CREATE_USER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_MODIFY_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MODIFY_USER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_LASTUSE_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_LASTUSE_USER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DT_CREATE_DATETIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDT_CREATE_DATETIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DT_MODIFY_DATETIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDT_MODIFY_DATETIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DT_LASTUSE_DATETIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDT_LASTUSE_DATETIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_REPORT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_REPORT2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_PARENT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_PARENT2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XML_LAYOUT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXML_LAYOUT2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CNS_REPORTRow
            Get
                Return CType(Me.Rows(index),CNS_REPORTRow)
            End Get
        End Property
        
        Public Event CNS_REPORTRowChanging As CNS_REPORTRowChangeEventHandler
        
        Public Event CNS_REPORTRowChanged As CNS_REPORTRowChangeEventHandler
        
        Public Event CNS_REPORTRowDeleting As CNS_REPORTRowChangeEventHandler
        
        Public Event CNS_REPORTRowDeleted As CNS_REPORTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCNS_REPORTRow(ByVal row As CNS_REPORTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCNS_REPORTRow(ByVal ID_REPORT As Integer, ByVal ID_PARENT As Integer, ByVal IS_REPORT As Integer, ByVal STR_REPORT As String, ByVal XML_LAYOUT() As Byte, ByVal STR_CONNECTION As String, ByVal ID_DBSERVER_TYPE As Integer, ByVal STR_SRVER_NAME As String, ByVal STR_SERVER_IP As String, ByVal STR_DATABASE As String, ByVal STR_TABLE As String, ByVal STR_TABLE_KIND As String, ByVal IS_STATIC As Integer, ByVal ID_ORGINAL_USER As Integer, ByVal ID_CREATE_USER As Integer, ByVal ID_MODIFY_USER As Integer, ByVal ID_LASTUSE_USER As Integer, ByVal DT_CREATE_DATETIME As Date, ByVal DT_MODIFY_DATETIME As Date, ByVal DT_LASTUSE_DATETIME As Date, ByVal ID_REPORT2 As Integer, ByVal ID_PARENT2 As Integer, ByVal XML_LAYOUT2 As String) As CNS_REPORTRow
            Dim rowCNS_REPORTRow As CNS_REPORTRow = CType(Me.NewRow,CNS_REPORTRow)
            Dim columnValuesArray() As Object = New Object() {ID_REPORT, ID_PARENT, IS_REPORT, STR_REPORT, XML_LAYOUT, STR_CONNECTION, ID_DBSERVER_TYPE, STR_SRVER_NAME, STR_SERVER_IP, STR_DATABASE, STR_TABLE, STR_TABLE_KIND, IS_STATIC, ID_ORGINAL_USER, ID_CREATE_USER, ID_MODIFY_USER, ID_LASTUSE_USER, DT_CREATE_DATETIME, DT_MODIFY_DATETIME, DT_LASTUSE_DATETIME, ID_REPORT2, ID_PARENT2, XML_LAYOUT2}
            rowCNS_REPORTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCNS_REPORTRow)
            Return rowCNS_REPORTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID_REPORT(ByVal ID_REPORT As Integer) As CNS_REPORTRow
            Return CType(Me.Rows.Find(New Object() {ID_REPORT}),CNS_REPORTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CNS_REPORTDataTable = CType(MyBase.Clone,CNS_REPORTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CNS_REPORTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID_REPORT = MyBase.Columns("ID_REPORT")
            Me.columnID_PARENT = MyBase.Columns("ID_PARENT")
            Me.columnIS_REPORT = MyBase.Columns("IS_REPORT")
            Me.columnSTR_REPORT = MyBase.Columns("STR_REPORT")
            Me.columnXML_LAYOUT = MyBase.Columns("XML_LAYOUT")
            Me.columnSTR_CONNECTION = MyBase.Columns("STR_CONNECTION")
            Me.columnID_DBSERVER_TYPE = MyBase.Columns("ID_DBSERVER_TYPE")
            Me.columnSTR_SRVER_NAME = MyBase.Columns("STR_SRVER_NAME")
            Me.columnSTR_SERVER_IP = MyBase.Columns("STR_SERVER_IP")
            Me.columnSTR_DATABASE = MyBase.Columns("STR_DATABASE")
            Me.columnSTR_TABLE = MyBase.Columns("STR_TABLE")
            Me.columnSTR_TABLE_KIND = MyBase.Columns("STR_TABLE_KIND")
            Me.columnIS_STATIC = MyBase.Columns("IS_STATIC")
            Me.columnID_ORGINAL_USER = MyBase.Columns("ID_ORGINAL_USER")
            Me.columnID_CREATE_USER = MyBase.Columns("ID_CREATE_USER")
            Me.columnID_MODIFY_USER = MyBase.Columns("ID_MODIFY_USER")
            Me.columnID_LASTUSE_USER = MyBase.Columns("ID_LASTUSE_USER")
            Me.columnDT_CREATE_DATETIME = MyBase.Columns("DT_CREATE_DATETIME")
            Me.columnDT_MODIFY_DATETIME = MyBase.Columns("DT_MODIFY_DATETIME")
            Me.columnDT_LASTUSE_DATETIME = MyBase.Columns("DT_LASTUSE_DATETIME")
            Me.columnID_REPORT2 = MyBase.Columns("ID_REPORT2")
            Me.columnID_PARENT2 = MyBase.Columns("ID_PARENT2")
            Me.columnXML_LAYOUT2 = MyBase.Columns("XML_LAYOUT2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID_REPORT = New Global.System.Data.DataColumn("ID_REPORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_REPORT)
            Me.columnID_PARENT = New Global.System.Data.DataColumn("ID_PARENT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_PARENT)
            Me.columnIS_REPORT = New Global.System.Data.DataColumn("IS_REPORT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_REPORT)
            Me.columnSTR_REPORT = New Global.System.Data.DataColumn("STR_REPORT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_REPORT)
            Me.columnXML_LAYOUT = New Global.System.Data.DataColumn("XML_LAYOUT", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXML_LAYOUT)
            Me.columnSTR_CONNECTION = New Global.System.Data.DataColumn("STR_CONNECTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_CONNECTION)
            Me.columnID_DBSERVER_TYPE = New Global.System.Data.DataColumn("ID_DBSERVER_TYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_DBSERVER_TYPE)
            Me.columnSTR_SRVER_NAME = New Global.System.Data.DataColumn("STR_SRVER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_SRVER_NAME)
            Me.columnSTR_SERVER_IP = New Global.System.Data.DataColumn("STR_SERVER_IP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_SERVER_IP)
            Me.columnSTR_DATABASE = New Global.System.Data.DataColumn("STR_DATABASE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_DATABASE)
            Me.columnSTR_TABLE = New Global.System.Data.DataColumn("STR_TABLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_TABLE)
            Me.columnSTR_TABLE_KIND = New Global.System.Data.DataColumn("STR_TABLE_KIND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTR_TABLE_KIND)
            Me.columnIS_STATIC = New Global.System.Data.DataColumn("IS_STATIC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_STATIC)
            Me.columnID_ORGINAL_USER = New Global.System.Data.DataColumn("ID_ORGINAL_USER", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_ORGINAL_USER)
            Me.columnID_CREATE_USER = New Global.System.Data.DataColumn("ID_CREATE_USER", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_CREATE_USER)
            Me.columnID_MODIFY_USER = New Global.System.Data.DataColumn("ID_MODIFY_USER", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MODIFY_USER)
            Me.columnID_LASTUSE_USER = New Global.System.Data.DataColumn("ID_LASTUSE_USER", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_LASTUSE_USER)
            Me.columnDT_CREATE_DATETIME = New Global.System.Data.DataColumn("DT_CREATE_DATETIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT_CREATE_DATETIME)
            Me.columnDT_MODIFY_DATETIME = New Global.System.Data.DataColumn("DT_MODIFY_DATETIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT_MODIFY_DATETIME)
            Me.columnDT_LASTUSE_DATETIME = New Global.System.Data.DataColumn("DT_LASTUSE_DATETIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT_LASTUSE_DATETIME)
            Me.columnID_REPORT2 = New Global.System.Data.DataColumn("ID_REPORT2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_REPORT2)
            Me.columnID_PARENT2 = New Global.System.Data.DataColumn("ID_PARENT2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_PARENT2)
            Me.columnXML_LAYOUT2 = New Global.System.Data.DataColumn("XML_LAYOUT2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXML_LAYOUT2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_REPORT}, true))
            Me.columnID_REPORT.AllowDBNull = false
            Me.columnID_REPORT.Unique = true
            Me.columnSTR_REPORT.MaxLength = 250
            Me.columnSTR_CONNECTION.MaxLength = 1000
            Me.columnSTR_SRVER_NAME.MaxLength = 50
            Me.columnSTR_SERVER_IP.MaxLength = 50
            Me.columnSTR_DATABASE.MaxLength = 50
            Me.columnSTR_TABLE.MaxLength = 50
            Me.columnSTR_TABLE_KIND.MaxLength = 50
            Me.columnID_REPORT2.ReadOnly = true
            Me.columnID_PARENT2.ReadOnly = true
            Me.columnXML_LAYOUT2.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCNS_REPORTRow() As CNS_REPORTRow
            Return CType(Me.NewRow,CNS_REPORTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CNS_REPORTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CNS_REPORTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CNS_REPORTRowChangedEvent) Is Nothing) Then
                RaiseEvent CNS_REPORTRowChanged(Me, New CNS_REPORTRowChangeEvent(CType(e.Row,CNS_REPORTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CNS_REPORTRowChangingEvent) Is Nothing) Then
                RaiseEvent CNS_REPORTRowChanging(Me, New CNS_REPORTRowChangeEvent(CType(e.Row,CNS_REPORTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CNS_REPORTRowDeletedEvent) Is Nothing) Then
                RaiseEvent CNS_REPORTRowDeleted(Me, New CNS_REPORTRowChangeEvent(CType(e.Row,CNS_REPORTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CNS_REPORTRowDeletingEvent) Is Nothing) Then
                RaiseEvent CNS_REPORTRowDeleting(Me, New CNS_REPORTRowChangeEvent(CType(e.Row,CNS_REPORTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
