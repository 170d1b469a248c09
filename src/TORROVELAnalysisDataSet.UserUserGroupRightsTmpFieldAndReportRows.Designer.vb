Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CNS_USERRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IS_ONLINE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USER.IS_ONLINEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IS_ONLINE' in table 'CNS_USER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USER.IS_ONLINEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_SKIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USER.STR_SKINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_SKIN' in table 'CNS_USER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USER.STR_SKINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CNS_USERGROUPRow() As CNS_USERGROUPRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_CNS_USER_CNS_USERGROUP")),CNS_USERGROUPRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_CNS_USER_CNS_USERGROUP"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSTR_USERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USER.STR_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSTR_USERNull()
            Me(Me.tableCNS_USER.STR_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSTR_PASSWORDNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USER.STR_PASSWORDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSTR_PASSWORDNull()
            Me(Me.tableCNS_USER.STR_PASSWORDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsID_USERGROUPNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USER.ID_USERGROUPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetID_USERGROUPNull()
            Me(Me.tableCNS_USER.ID_USERGROUPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIS_ONLINENull() As Boolean
            Return Me.IsNull(Me.tableCNS_USER.IS_ONLINEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIS_ONLINENull()
            Me(Me.tableCNS_USER.IS_ONLINEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSTR_SKINNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USER.STR_SKINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSTR_SKINNull()
            Me(Me.tableCNS_USER.STR_SKINColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CNS_USERGROUPRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_USERGROUP As CNS_USERGROUPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_USERGROUP = CType(Me.Table,CNS_USERGROUPDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_USERGROUP() As Integer
            Get
                Return CType(Me(Me.tableCNS_USERGROUP.ID_USERGROUPColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_USERGROUP.ID_USERGROUPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_USERGROUP() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USERGROUP.STR_USERGROUPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_USERGROUP' in table 'CNS_USERGROUP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USERGROUP.STR_USERGROUPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSTR_USERGROUPNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USERGROUP.STR_USERGROUPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSTR_USERGROUPNull()
            Me(Me.tableCNS_USERGROUP.STR_USERGROUPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetCNS_USERRows() As CNS_USERRow()
            If (Me.Table.ChildRelations("FK_CNS_USER_CNS_USERGROUP") Is Nothing) Then
                Return New CNS_USERRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_CNS_USER_CNS_USERGROUP")),CNS_USERRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetCNS_USERGROUP_RIGHTSRows() As CNS_USERGROUP_RIGHTSRow()
            If (Me.Table.ChildRelations("FK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP") Is Nothing) Then
                Return New CNS_USERGROUP_RIGHTSRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP")),CNS_USERGROUP_RIGHTSRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CNS_USERGROUP_RIGHTSRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_USERGROUP_RIGHTS As CNS_USERGROUP_RIGHTSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_USERGROUP_RIGHTS = CType(Me.Table,CNS_USERGROUP_RIGHTSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_USERGROUP_RIGHTS() As Integer
            Get
                Return CType(Me(Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUP_RIGHTSColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUP_RIGHTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_USERGROUP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_USERGROUP' in table 'CNS_USERGROUP_RIGHTS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_REPORT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USERGROUP_RIGHTS.ID_REPORTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_REPORT' in table 'CNS_USERGROUP_RIGHTS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USERGROUP_RIGHTS.ID_REPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property HAS_RIGHT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USERGROUP_RIGHTS.HAS_RIGHTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HAS_RIGHT' in table 'CNS_USERGROUP_RIGHTS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USERGROUP_RIGHTS.HAS_RIGHTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CNS_USERGROUPRow() As CNS_USERGROUPRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP")),CNS_USERGROUPRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_CNS_USERGROUP_RIGHTS_CNS_USERGROUP"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CNS_REPORTRow() As CNS_REPORTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_CNS_USERGROUP_RIGHTS_CNS_REPORT")),CNS_REPORTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_CNS_USERGROUP_RIGHTS_CNS_REPORT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsID_USERGROUPNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetID_USERGROUPNull()
            Me(Me.tableCNS_USERGROUP_RIGHTS.ID_USERGROUPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsID_REPORTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USERGROUP_RIGHTS.ID_REPORTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetID_REPORTNull()
            Me(Me.tableCNS_USERGROUP_RIGHTS.ID_REPORTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsHAS_RIGHTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_USERGROUP_RIGHTS.HAS_RIGHTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetHAS_RIGHTNull()
            Me(Me.tableCNS_USERGROUP_RIGHTS.HAS_RIGHTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TMP_FIELDRow
        Inherits Global.System.Data.DataRow
        
        Private tableTMP_FIELD As TMP_FIELDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTMP_FIELD = CType(Me.Table,TMP_FIELDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FIELDNAME() As String
            Get
                Return CType(Me(Me.tableTMP_FIELD.FIELDNAMEColumn),String)
            End Get
            Set
                Me(Me.tableTMP_FIELD.FIELDNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property _ALIAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_FIELD.ALIASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALIAS' in table 'TMP_FIELD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_FIELD.ALIASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FIELDKIND() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_FIELD.FIELDKINDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FIELDKIND' in table 'TMP_FIELD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_FIELD.FIELDKINDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SELECTED() As String
            Get
                Try 
                    Return CType(Me(Me.tableTMP_FIELD.SELECTEDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SELECTED' in table 'TMP_FIELD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_FIELD.SELECTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_USER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTMP_FIELD.ID_USERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_USER' in table 'TMP_FIELD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTMP_FIELD.ID_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Is_ALIASNull() As Boolean
            Return Me.IsNull(Me.tableTMP_FIELD.ALIASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Set_ALIASNull()
            Me(Me.tableTMP_FIELD.ALIASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFIELDKINDNull() As Boolean
            Return Me.IsNull(Me.tableTMP_FIELD.FIELDKINDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFIELDKINDNull()
            Me(Me.tableTMP_FIELD.FIELDKINDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSELECTEDNull() As Boolean
            Return Me.IsNull(Me.tableTMP_FIELD.SELECTEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSELECTEDNull()
            Me(Me.tableTMP_FIELD.SELECTEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsID_USERNull() As Boolean
            Return Me.IsNull(Me.tableTMP_FIELD.ID_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetID_USERNull()
            Me(Me.tableTMP_FIELD.ID_USERColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class CNS_REPORTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_REPORT As CNS_REPORTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_REPORT = CType(Me.Table,CNS_REPORTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_REPORT() As Integer
            Get
                Return CType(Me(Me.tableCNS_REPORT.ID_REPORTColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_REPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_PARENT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_PARENTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_PARENT' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_PARENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IS_REPORT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.IS_REPORTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IS_REPORT' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.IS_REPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_REPORT() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_REPORTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_REPORT' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_REPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property XML_LAYOUT() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.XML_LAYOUTColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XML_LAYOUT' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.XML_LAYOUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_CONNECTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_CONNECTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_CONNECTION' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_CONNECTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_DBSERVER_TYPE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_DBSERVER_TYPEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_DBSERVER_TYPE' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_DBSERVER_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_SRVER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_SRVER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_SRVER_NAME' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_SRVER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_SERVER_IP() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_SERVER_IPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_SERVER_IP' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_SERVER_IPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_DATABASE() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_DATABASEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_DATABASE' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_DATABASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_TABLE() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_TABLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_TABLE' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_TABLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property STR_TABLE_KIND() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.STR_TABLE_KINDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_TABLE_KIND' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.STR_TABLE_KINDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IS_STATIC() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.IS_STATICColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IS_STATIC' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.IS_STATICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_ORGINAL_USER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_ORGINAL_USERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_ORGINAL_USER' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_ORGINAL_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_CREATE_USER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_CREATE_USERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_CREATE_USER' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_CREATE_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID_MODIFY_USER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT.ID_MODIFY_USERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_MODIFY_USER' in table 'CNS_REPORT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT.ID_MODIFY_USERColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
