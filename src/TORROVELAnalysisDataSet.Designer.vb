Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TORROVELAnalysisDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCNS_COUNTER As CNS_COUNTERDataTable
    
    Private tableCNS_FIELD_KIND As CNS_FIELD_KINDDataTable
    
    Private tableCNS_LANGUAGE As CNS_LANGUAGEDataTable
    
    Private tableCNS_LOCALIZE As CNS_LOCALIZEDataTable
    
    Private tableCNS_MESSAGES As CNS_MESSAGESDataTable
    
    Private tableCNS_REPORT_HISTORY As CNS_REPORT_HISTORYDataTable
    
    Private tableCNS_USER As CNS_USERDataTable
    
    Private tableCNS_USERGROUP As CNS_USERGROUPDataTable
    
    Private tableCNS_USERGROUP_RIGHTS As CNS_USERGROUP_RIGHTSDataTable
    
    Private tableTMP_FIELD As TMP_FIELDDataTable
    
    Private tableCNS_REPORT As CNS_REPORTDataTable
    
    Private tableCNS_REPORT_FIELDS As CNS_REPORT_FIELDSDataTable
    
    Private relationFK_CNS_USER_CNS_USERGROUP As Global.System.Data.DataRelation
    
    Private relationFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP As Global.System.Data.DataRelation
    
    Private relationFK_CNS_REPORT_HISTORY_CNS_REPORT As Global.System.Data.DataRelation
    
    Private relationFK_CNS_USERGROUP_RIGHTS_CNS_REPORT As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("CNS_COUNTER")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_COUNTERDataTable(ds.Tables("CNS_COUNTER")))
            End If
            If (Not (ds.Tables("CNS_FIELD_KIND")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_FIELD_KINDDataTable(ds.Tables("CNS_FIELD_KIND")))
            End If
            If (Not (ds.Tables("CNS_LANGUAGE")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_LANGUAGEDataTable(ds.Tables("CNS_LANGUAGE")))
            End If
            If (Not (ds.Tables("CNS_LOCALIZE")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_LOCALIZEDataTable(ds.Tables("CNS_LOCALIZE")))
            End If
            If (Not (ds.Tables("CNS_MESSAGES")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_MESSAGESDataTable(ds.Tables("CNS_MESSAGES")))
            End If
            If (Not (ds.Tables("CNS_REPORT_HISTORY")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_REPORT_HISTORYDataTable(ds.Tables("CNS_REPORT_HISTORY")))
            End If
            If (Not (ds.Tables("CNS_USER")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_USERDataTable(ds.Tables("CNS_USER")))
            End If
            If (Not (ds.Tables("CNS_USERGROUP")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_USERGROUPDataTable(ds.Tables("CNS_USERGROUP")))
            End If
            If (Not (ds.Tables("CNS_USERGROUP_RIGHTS")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_USERGROUP_RIGHTSDataTable(ds.Tables("CNS_USERGROUP_RIGHTS")))
            End If
            If (Not (ds.Tables("TMP_FIELD")) Is Nothing) Then
                MyBase.Tables.Add(New TMP_FIELDDataTable(ds.Tables("TMP_FIELD")))
            End If
            If (Not (ds.Tables("CNS_REPORT")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_REPORTDataTable(ds.Tables("CNS_REPORT")))
            End If
            If (Not (ds.Tables("CNS_REPORT_FIELDS")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_REPORT_FIELDSDataTable(ds.Tables("CNS_REPORT_FIELDS")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_COUNTER() As CNS_COUNTERDataTable
        Get
            Return Me.tableCNS_COUNTER
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_FIELD_KIND() As CNS_FIELD_KINDDataTable
        Get
            Return Me.tableCNS_FIELD_KIND
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_LANGUAGE() As CNS_LANGUAGEDataTable
        Get
            Return Me.tableCNS_LANGUAGE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_LOCALIZE() As CNS_LOCALIZEDataTable
        Get
            Return Me.tableCNS_LOCALIZE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_MESSAGES() As CNS_MESSAGESDataTable
        Get
            Return Me.tableCNS_MESSAGES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_REPORT_HISTORY() As CNS_REPORT_HISTORYDataTable
        Get
            Return Me.tableCNS_REPORT_HISTORY
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_USER() As CNS_USERDataTable
        Get
            Return Me.tableCNS_USER
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_USERGROUP() As CNS_USERGROUPDataTable
        Get
            Return Me.tableCNS_USERGROUP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_USERGROUP_RIGHTS() As CNS_USERGROUP_RIGHTSDataTable
        Get
            Return Me.tableCNS_USERGROUP_RIGHTS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TMP_FIELD() As TMP_FIELDDataTable
        Get
            Return Me.tableTMP_FIELD
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_REPORT() As CNS_REPORTDataTable
        Get
            Return Me.tableCNS_REPORT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CNS_REPORT_FIELDS() As CNS_REPORT_FIELDSDataTable
        Get
            Return Me.tableCNS_REPORT_FIELDS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As TORROVELAnalysisDataSet = CType(MyBase.Clone,TORROVELAnalysisDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("CNS_COUNTER")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_COUNTERDataTable(ds.Tables("CNS_COUNTER")))
            End If
            If (Not (ds.Tables("CNS_FIELD_KIND")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_FIELD_KINDDataTable(ds.Tables("CNS_FIELD_KIND")))
            End If
            If (Not (ds.Tables("CNS_LANGUAGE")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_LANGUAGEDataTable(ds.Tables("CNS_LANGUAGE")))
            End If
            If (Not (ds.Tables("CNS_LOCALIZE")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_LOCALIZEDataTable(ds.Tables("CNS_LOCALIZE")))
            End If
            If (Not (ds.Tables("CNS_MESSAGES")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_MESSAGESDataTable(ds.Tables("CNS_MESSAGES")))
            End If
            If (Not (ds.Tables("CNS_REPORT_HISTORY")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_REPORT_HISTORYDataTable(ds.Tables("CNS_REPORT_HISTORY")))
            End If
            If (Not (ds.Tables("CNS_USER")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_USERDataTable(ds.Tables("CNS_USER")))
            End If
            If (Not (ds.Tables("CNS_USERGROUP")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_USERGROUPDataTable(ds.Tables("CNS_USERGROUP")))
            End If
            If (Not (ds.Tables("CNS_USERGROUP_RIGHTS")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_USERGROUP_RIGHTSDataTable(ds.Tables("CNS_USERGROUP_RIGHTS")))
            End If
            If (Not (ds.Tables("TMP_FIELD")) Is Nothing) Then
                MyBase.Tables.Add(New TMP_FIELDDataTable(ds.Tables("TMP_FIELD")))
            End If
            If (Not (ds.Tables("CNS_REPORT")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_REPORTDataTable(ds.Tables("CNS_REPORT")))
            End If
            If (Not (ds.Tables("CNS_REPORT_FIELDS")) Is Nothing) Then
                MyBase.Tables.Add(New CNS_REPORT_FIELDSDataTable(ds.Tables("CNS_REPORT_FIELDS")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCNS_COUNTER = CType(MyBase.Tables("CNS_COUNTER"),CNS_COUNTERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_COUNTER) Is Nothing) Then
                Me.tableCNS_COUNTER.InitVars
            End If
        End If
        Me.tableCNS_FIELD_KIND = CType(MyBase.Tables("CNS_FIELD_KIND"),CNS_FIELD_KINDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_FIELD_KIND) Is Nothing) Then
                Me.tableCNS_FIELD_KIND.InitVars
            End If
        End If
        Me.tableCNS_LANGUAGE = CType(MyBase.Tables("CNS_LANGUAGE"),CNS_LANGUAGEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_LANGUAGE) Is Nothing) Then
                Me.tableCNS_LANGUAGE.InitVars
            End If
        End If
        Me.tableCNS_LOCALIZE = CType(MyBase.Tables("CNS_LOCALIZE"),CNS_LOCALIZEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_LOCALIZE) Is Nothing) Then
                Me.tableCNS_LOCALIZE.InitVars
            End If
        End If
        Me.tableCNS_MESSAGES = CType(MyBase.Tables("CNS_MESSAGES"),CNS_MESSAGESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_MESSAGES) Is Nothing) Then
                Me.tableCNS_MESSAGES.InitVars
            End If
        End If
        Me.tableCNS_REPORT_HISTORY = CType(MyBase.Tables("CNS_REPORT_HISTORY"),CNS_REPORT_HISTORYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_REPORT_HISTORY) Is Nothing) Then
                Me.tableCNS_REPORT_HISTORY.InitVars
            End If
        End If
        Me.tableCNS_USER = CType(MyBase.Tables("CNS_USER"),CNS_USERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_USER) Is Nothing) Then
                Me.tableCNS_USER.InitVars
            End If
        End If
        Me.tableCNS_USERGROUP = CType(MyBase.Tables("CNS_USERGROUP"),CNS_USERGROUPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_USERGROUP) Is Nothing) Then
                Me.tableCNS_USERGROUP.InitVars
            End If
        End If
        Me.tableCNS_USERGROUP_RIGHTS = CType(MyBase.Tables("CNS_USERGROUP_RIGHTS"),CNS_USERGROUP_RIGHTSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_USERGROUP_RIGHTS) Is Nothing) Then
                Me.tableCNS_USERGROUP_RIGHTS.InitVars
            End If
        End If
        Me.tableTMP_FIELD = CType(MyBase.Tables("TMP_FIELD"),TMP_FIELDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTMP_FIELD) Is Nothing) Then
                Me.tableTMP_FIELD.InitVars
            End If
        End If
        Me.tableCNS_REPORT = CType(MyBase.Tables("CNS_REPORT"),CNS_REPORTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_REPORT) Is Nothing) Then
                Me.tableCNS_REPORT.InitVars
            End If
        End If
        Me.tableCNS_REPORT_FIELDS = CType(MyBase.Tables("CNS_REPORT_FIELDS"),CNS_REPORT_FIELDSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNS_REPORT_FIELDS) Is Nothing) Then
                Me.tableCNS_REPORT_FIELDS.InitVars
            End If
        End If
        Me.relationFK_CNS_USER_CNS_USERGROUP = Me.Relations("FK_CNS_USER_CNS_USERGROUP")
        Me.relationFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP = Me.Relations("FK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP")
        Me.relationFK_CNS_REPORT_HISTORY_CNS_REPORT = Me.Relations("FK_CNS_REPORT_HISTORY_CNS_REPORT")
        Me.relationFK_CNS_USERGROUP_RIGHTS_CNS_REPORT = Me.Relations("FK_CNS_USERGROUP_RIGHTS_CNS_REPORT")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "TORROVELAnalysisDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TORROVELAnalysisDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCNS_COUNTER = New CNS_COUNTERDataTable()
        MyBase.Tables.Add(Me.tableCNS_COUNTER)
        Me.tableCNS_FIELD_KIND = New CNS_FIELD_KINDDataTable()
        MyBase.Tables.Add(Me.tableCNS_FIELD_KIND)
        Me.tableCNS_LANGUAGE = New CNS_LANGUAGEDataTable()
        MyBase.Tables.Add(Me.tableCNS_LANGUAGE)
        Me.tableCNS_LOCALIZE = New CNS_LOCALIZEDataTable()
        MyBase.Tables.Add(Me.tableCNS_LOCALIZE)
        Me.tableCNS_MESSAGES = New CNS_MESSAGESDataTable()
        MyBase.Tables.Add(Me.tableCNS_MESSAGES)
        Me.tableCNS_REPORT_HISTORY = New CNS_REPORT_HISTORYDataTable()
        MyBase.Tables.Add(Me.tableCNS_REPORT_HISTORY)
        Me.tableCNS_USER = New CNS_USERDataTable()
        MyBase.Tables.Add(Me.tableCNS_USER)
        Me.tableCNS_USERGROUP = New CNS_USERGROUPDataTable()
        MyBase.Tables.Add(Me.tableCNS_USERGROUP)
        Me.tableCNS_USERGROUP_RIGHTS = New CNS_USERGROUP_RIGHTSDataTable()
        MyBase.Tables.Add(Me.tableCNS_USERGROUP_RIGHTS)
        Me.tableTMP_FIELD = New TMP_FIELDDataTable()
        MyBase.Tables.Add(Me.tableTMP_FIELD)
        Me.tableCNS_REPORT = New CNS_REPORTDataTable()
        MyBase.Tables.Add(Me.tableCNS_REPORT)
        Me.tableCNS_REPORT_FIELDS = New CNS_REPORT_FIELDSDataTable()
        MyBase.Tables.Add(Me.tableCNS_REPORT_FIELDS)
        Me.relationFK_CNS_USER_CNS_USERGROUP = New Global.System.Data.DataRelation("FK_CNS_USER_CNS_USERGROUP", New Global.System.Data.DataColumn() {Me.tableCNS_USERGROUP.ID_USERGROUPColumn}, New Global.System.Data.DataColumn() {Me.tableCNS_USER.ID_USERGROUPColumn}, false)
        Me.Relations.Add(Me.relationFK_CNS_USER_CNS_USERGROUP)
        Me.relationFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP = New Global.System.Data.DataRelation("FK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP", New Global.System.Data.DataColumn() {Me.tableCNS_USERGROUP.ID_USERGROUPColumn}, New Global.System.Data.DataColumn() {Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUPColumn}, false)
        Me.Relations.Add(Me.relationFK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP)
        Me.relationFK_CNS_REPORT_HISTORY_CNS_REPORT = New Global.System.Data.DataRelation("FK_CNS_REPORT_HISTORY_CNS_REPORT", New Global.System.Data.DataColumn() {Me.tableCNS_REPORT.ID_REPORTColumn}, New Global.System.Data.DataColumn() {Me.tableCNS_REPORT_HISTORY.ID_REPORTColumn}, false)
        Me.Relations.Add(Me.relationFK_CNS_REPORT_HISTORY_CNS_REPORT)
        Me.relationFK_CNS_USERGROUP_RIGHTS_CNS_REPORT = New Global.System.Data.DataRelation("FK_CNS_USERGROUP_RIGHTS_CNS_REPORT", New Global.System.Data.DataColumn() {Me.tableCNS_REPORT.ID_REPORTColumn}, New Global.System.Data.DataColumn() {Me.tableCNS_USERGROUP_RIGHTS.ID_REPORTColumn}, false)
        Me.Relations.Add(Me.relationFK_CNS_USERGROUP_RIGHTS_CNS_REPORT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_COUNTER() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_FIELD_KIND() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_LANGUAGE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_LOCALIZE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_MESSAGES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_REPORT_HISTORY() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_USER() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_USERGROUP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_USERGROUP_RIGHTS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTMP_FIELD() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_REPORT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCNS_REPORT_FIELDS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
