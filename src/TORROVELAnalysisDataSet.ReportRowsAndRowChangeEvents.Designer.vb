Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CNS_REPORTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_LASTUSE_USER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_LASTUSE_USERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_LASTUSE_USER' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_LASTUSE_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DT_CREATE_DATETIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.DT_CREATE_DATETIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DT_CREATE_DATETIME' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.DT_CREATE_DATETIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DT_MODIFY_DATETIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.DT_MODIFY_DATETIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DT_MODIFY_DATETIME' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.DT_MODIFY_DATETIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DT_LASTUSE_DATETIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.DT_LASTUSE_DATETIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DT_LASTUSE_DATETIME' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.DT_LASTUSE_DATETIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_REPORT2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_REPORT2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_REPORT2' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_REPORT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_PARENT2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_PARENT2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_PARENT2' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_PARENT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XML_LAYOUT2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.XML_LAYOUT2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XML_LAYOUT2' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.XML_LAYOUT2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_PARENTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_PARENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_PARENTNull()
            Me(Me.tableCNS_REPORT.ID_PARENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIS_REPORTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.IS_REPORTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIS_REPORTNull()
            Me(Me.tableCNS_REPORT.IS_REPORTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_REPORTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_REPORTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_REPORTNull()
            Me(Me.tableCNS_REPORT.STR_REPORTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXML_LAYOUTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.XML_LAYOUTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXML_LAYOUTNull()
            Me(Me.tableCNS_REPORT.XML_LAYOUTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_CONNECTIONNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_CONNECTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_CONNECTIONNull()
            Me(Me.tableCNS_REPORT.STR_CONNECTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_DBSERVER_TYPENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_DBSERVER_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_DBSERVER_TYPENull()
            Me(Me.tableCNS_REPORT.ID_DBSERVER_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_SRVER_NAMENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_SRVER_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_SRVER_NAMENull()
            Me(Me.tableCNS_REPORT.STR_SRVER_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_SERVER_IPNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_SERVER_IPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_SERVER_IPNull()
            Me(Me.tableCNS_REPORT.STR_SERVER_IPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_DATABASENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_DATABASEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_DATABASENull()
            Me(Me.tableCNS_REPORT.STR_DATABASEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_TABLENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_TABLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_TABLENull()
            Me(Me.tableCNS_REPORT.STR_TABLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_TABLE_KINDNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.STR_TABLE_KINDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_TABLE_KINDNull()
            Me(Me.tableCNS_REPORT.STR_TABLE_KINDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIS_STATICNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.IS_STATICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIS_STATICNull()
            Me(Me.tableCNS_REPORT.IS_STATICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_ORGINAL_USERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_ORGINAL_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_ORGINAL_USERNull()
            Me(Me.tableCNS_REPORT.ID_ORGINAL_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_CREATE_USERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_CREATE_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_CREATE_USERNull()
            Me(Me.tableCNS_REPORT.ID_CREATE_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MODIFY_USERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_MODIFY_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MODIFY_USERNull()
            Me(Me.tableCNS_REPORT.ID_MODIFY_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_LASTUSE_USERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_LASTUSE_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_LASTUSE_USERNull()
            Me(Me.tableCNS_REPORT.ID_LASTUSE_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDT_CREATE_DATETIMENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.DT_CREATE_DATETIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDT_CREATE_DATETIMENull()
            Me(Me.tableCNS_REPORT.DT_CREATE_DATETIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDT_MODIFY_DATETIMENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.DT_MODIFY_DATETIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDT_MODIFY_DATETIMENull()
            Me(Me.tableCNS_REPORT.DT_MODIFY_DATETIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDT_LASTUSE_DATETIMENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.DT_LASTUSE_DATETIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDT_LASTUSE_DATETIMENull()
            Me(Me.tableCNS_REPORT.DT_LASTUSE_DATETIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_REPORT2Null() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_REPORT2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_REPORT2Null()
            Me(Me.tableCNS_REPORT.ID_REPORT2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_PARENT2Null() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.ID_PARENT2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_PARENT2Null()
            Me(Me.tableCNS_REPORT.ID_PARENT2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXML_LAYOUT2Null() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT.XML_LAYOUT2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXML_LAYOUT2Null()
            Me(Me.tableCNS_REPORT.XML_LAYOUT2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCNS_REPORT_HISTORYRows() As CNS_REPORT_HISTORYRow()
            If (Me.Table.ChildRelations("FK_CNS_REPORT_HISTORY_CNS_REPORT") Is Nothing) Then
                Return New CNS_REPORT_HISTORYRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_CNS_REPORT_HISTORY_CNS_REPORT")),CNS_REPORT_HISTORYRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCNS_USERGROUP_RIGHTSRows() As CNS_USERGROUP_RIGHTSRow()
            If (Me.Table.ChildRelations("FK_CNS_USERGROUP_RIGHTS_CNS_REPORT") Is Nothing) Then
                Return New CNS_USERGROUP_RIGHTSRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_CNS_USERGROUP_RIGHTS_CNS_REPORT")),CNS_USERGROUP_RIGHTSRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_REPORT_FIELDSRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_REPORT_FIELDS As CNS_REPORT_FIELDSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_REPORT_FIELDS = CType(Me.Table,CNS_REPORT_FIELDSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_REPORT_FIELDS() As Integer
            Get
                Return CType(Me(Me.tableCNS_REPORT_FIELDS.ID_REPORT_FIELDSColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_REPORT_FIELDS.ID_REPORT_FIELDSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_FIELD_KIND() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_FIELDS.ID_FIELD_KINDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_FIELD_KIND' in table 'CNS_REPORT_FIELDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_FIELDS.ID_FIELD_KINDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_REPORT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_FIELDS.ID_REPORTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_REPORT' in table 'CNS_REPORT_FIELDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_FIELDS.ID_REPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_FIELDNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_FIELDS.STR_FIELDNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_FIELDNAME' in table 'CNS_REPORT_FIELDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_FIELDS.STR_FIELDNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_ALIAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_FIELDS.STR_ALIASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_ALIAS' in table 'CNS_REPORT_FIELDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_FIELDS.STR_ALIASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IS_VISIBLE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_FIELDS.IS_VISIBLEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IS_VISIBLE' in table 'CNS_REPORT_FIELDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_FIELDS.IS_VISIBLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_FIELD_KINDNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_FIELDS.ID_FIELD_KINDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_FIELD_KINDNull()
            Me(Me.tableCNS_REPORT_FIELDS.ID_FIELD_KINDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_REPORTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_FIELDS.ID_REPORTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_REPORTNull()
            Me(Me.tableCNS_REPORT_FIELDS.ID_REPORTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_FIELDNAMENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_FIELDS.STR_FIELDNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_FIELDNAMENull()
            Me(Me.tableCNS_REPORT_FIELDS.STR_FIELDNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_ALIASNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_FIELDS.STR_ALIASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_ALIASNull()
            Me(Me.tableCNS_REPORT_FIELDS.STR_ALIASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIS_VISIBLENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_FIELDS.IS_VISIBLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIS_VISIBLENull()
            Me(Me.tableCNS_REPORT_FIELDS.IS_VISIBLEColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_COUNTERRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_COUNTERRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_COUNTERRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_COUNTERRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_FIELD_KINDRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_FIELD_KINDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_FIELD_KINDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_FIELD_KINDRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_LANGUAGERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_LANGUAGERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_LANGUAGERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_LANGUAGERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_LOCALIZERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_LOCALIZERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_LOCALIZERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_LOCALIZERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_MESSAGESRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_MESSAGESRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_MESSAGESRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_MESSAGESRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_REPORT_HISTORYRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_REPORT_HISTORYRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_REPORT_HISTORYRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_REPORT_HISTORYRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_USERRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_USERRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_USERRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_USERRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_USERGROUPRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_USERGROUPRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_USERGROUPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_USERGROUPRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_USERGROUP_RIGHTSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_USERGROUP_RIGHTSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_USERGROUP_RIGHTSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_USERGROUP_RIGHTSRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TMP_FIELDRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TMP_FIELDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As TMP_FIELDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As TMP_FIELDRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_REPORTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_REPORTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_REPORTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_REPORTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_REPORT_FIELDSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CNS_REPORT_FIELDSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CNS_REPORT_FIELDSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CNS_REPORT_FIELDSRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_COUNTERRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_COUNTERRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_FIELD_KINDRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_FIELD_KINDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_LANGUAGERowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_LANGUAGERowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_LOCALIZERowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_LOCALIZERowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_MESSAGESRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_MESSAGESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_REPORT_HISTORYRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_REPORT_HISTORYRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_USERRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_USERRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_USERGROUPRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_USERGROUPRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_USERGROUP_RIGHTSRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_USERGROUP_RIGHTSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub TMP_FIELDRowChangeEventHandler(ByVal sender As Object, ByVal e As TMP_FIELDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_REPORTRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_REPORTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub CNS_REPORT_FIELDSRowChangeEventHandler(ByVal sender As Object, ByVal e As CNS_REPORT_FIELDSRowChangeEvent)
    
End Class
