Option Strict Off
Option Explicit On

Partial Public Class TORROVELAnalysisDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CNS_LANGUAGERow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ENGLISH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.ENGLISHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ENGLISH' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.ENGLISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RUSSIAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.RUSSIANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RUSSIAN' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.RUSSIANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FRENCH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.FRENCHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FRENCH' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.FRENCHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITALIAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.ITALIANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITALIAN' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.ITALIANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GERMAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.GERMANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GERMAN' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.GERMANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GREEK() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.GREEKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GREEK' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.GREEKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPANISH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LANGUAGE.SPANISHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPANISH' in table 'CNS_LANGUAGE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LANGUAGE.SPANISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_CONTROLNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.STR_CONTROLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_CONTROLNull()
            Me(Me.tableCNS_LANGUAGE.STR_CONTROLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTURKISHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.TURKISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTURKISHNull()
            Me(Me.tableCNS_LANGUAGE.TURKISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsENGLISHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.ENGLISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetENGLISHNull()
            Me(Me.tableCNS_LANGUAGE.ENGLISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRUSSIANNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.RUSSIANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRUSSIANNull()
            Me(Me.tableCNS_LANGUAGE.RUSSIANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFRENCHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.FRENCHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFRENCHNull()
            Me(Me.tableCNS_LANGUAGE.FRENCHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITALIANNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.ITALIANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITALIANNull()
            Me(Me.tableCNS_LANGUAGE.ITALIANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGERMANNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.GERMANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGERMANNull()
            Me(Me.tableCNS_LANGUAGE.GERMANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGREEKNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.GREEKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGREEKNull()
            Me(Me.tableCNS_LANGUAGE.GREEKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPANISHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_LANGUAGE.SPANISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPANISHNull()
            Me(Me.tableCNS_LANGUAGE.SPANISHColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_LOCALIZERow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_LOCALIZE As CNS_LOCALIZEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_LOCALIZE = CType(Me.Table,CNS_LOCALIZEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_LOCALIZE() As Integer
            Get
                Return CType(Me(Me.tableCNS_LOCALIZE.ID_LOCALIZEColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_LOCALIZE.ID_LOCALIZEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_LOCALIZE() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_LOCALIZE.STR_LOCALIZEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_LOCALIZE' in table 'CNS_LOCALIZE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_LOCALIZE.STR_LOCALIZEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTR_LOCALIZENull() As Boolean
            Return Me.IsNull(Me.tableCNS_LOCALIZE.STR_LOCALIZEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTR_LOCALIZENull()
            Me(Me.tableCNS_LOCALIZE.STR_LOCALIZEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_MESSAGESRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_MESSAGES As CNS_MESSAGESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_MESSAGES = CType(Me.Table,CNS_MESSAGESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MESSAGE() As Integer
            Get
                Return CType(Me(Me.tableCNS_MESSAGES.ID_MESSAGEColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.ID_MESSAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TURKISH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.TURKISHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TURKISH' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.TURKISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ENGLISH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.ENGLISHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ENGLISH' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.ENGLISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RUSSIAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.RUSSIANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RUSSIAN' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.RUSSIANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FRENCH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.FRENCHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FRENCH' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.FRENCHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITALIAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.ITALIANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ITALIAN' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.ITALIANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GERMAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.GERMANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GERMAN' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.GERMANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GREEK() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.GREEKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GREEK' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.GREEKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPANISH() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_MESSAGES.SPANISHColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SPANISH' in table 'CNS_MESSAGES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_MESSAGES.SPANISHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTURKISHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.TURKISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTURKISHNull()
            Me(Me.tableCNS_MESSAGES.TURKISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsENGLISHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.ENGLISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetENGLISHNull()
            Me(Me.tableCNS_MESSAGES.ENGLISHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRUSSIANNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.RUSSIANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRUSSIANNull()
            Me(Me.tableCNS_MESSAGES.RUSSIANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFRENCHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.FRENCHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFRENCHNull()
            Me(Me.tableCNS_MESSAGES.FRENCHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITALIANNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.ITALIANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITALIANNull()
            Me(Me.tableCNS_MESSAGES.ITALIANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGERMANNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.GERMANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGERMANNull()
            Me(Me.tableCNS_MESSAGES.GERMANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGREEKNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.GREEKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGREEKNull()
            Me(Me.tableCNS_MESSAGES.GREEKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPANISHNull() As Boolean
            Return Me.IsNull(Me.tableCNS_MESSAGES.SPANISHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPANISHNull()
            Me(Me.tableCNS_MESSAGES.SPANISHColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CNS_REPORT_HISTORYRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_REPORT_HISTORY As CNS_REPORT_HISTORYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_REPORT_HISTORY = CType(Me.Table,CNS_REPORT_HISTORYDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_REPORT_HISTORY() As Integer
            Get
                Return CType(Me(Me.tableCNS_REPORT_HISTORY.ID_REPORT_HISTORYColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_REPORT_HISTORY.ID_REPORT_HISTORYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_REPORT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_HISTORY.ID_REPORTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_REPORT' in table 'CNS_REPORT_HISTORY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_HISTORY.ID_REPORTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XML_LAYOUT() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_HISTORY.XML_LAYOUTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XML_LAYOUT' in table 'CNS_REPORT_HISTORY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_HISTORY.XML_LAYOUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_USER() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_HISTORY.ID_USERColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_USER' in table 'CNS_REPORT_HISTORY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_HISTORY.ID_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DT_DATETIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCNS_REPORT_HISTORY.DT_DATETIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DT_DATETIME' in table 'CNS_REPORT_HISTORY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_REPORT_HISTORY.DT_DATETIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CNS_REPORTRow() As CNS_REPORTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_CNS_REPORT_HISTORY_CNS_REPORT")),CNS_REPORTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_CNS_REPORT_HISTORY_CNS_REPORT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_REPORTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_HISTORY.ID_REPORTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_REPORTNull()
            Me(Me.tableCNS_REPORT_HISTORY.ID_REPORTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXML_LAYOUTNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_HISTORY.XML_LAYOUTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXML_LAYOUTNull()
            Me(Me.tableCNS_REPORT_HISTORY.XML_LAYOUTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_USERNull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_HISTORY.ID_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_USERNull()
            Me(Me.tableCNS_REPORT_HISTORY.ID_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDT_DATETIMENull() As Boolean
            Return Me.IsNull(Me.tableCNS_REPORT_HISTORY.DT_DATETIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDT_DATETIMENull()
            Me(Me.tableCNS_REPORT_HISTORY.DT_DATETIMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CNS_USERRow
        Inherits Global.System.Data.DataRow
        
        Private tableCNS_USER As CNS_USERDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNS_USER = CType(Me.Table,CNS_USERDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_USER() As Integer
            Get
                Return CType(Me(Me.tableCNS_USER.ID_USERColumn),Integer)
            End Get
            Set
                Me(Me.tableCNS_USER.ID_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_USER() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USER.STR_USERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_USER' in table 'CNS_USER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USER.STR_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STR_PASSWORD() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USER.STR_PASSWORDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STR_PASSWORD' in table 'CNS_USER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USER.STR_PASSWORDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_USERGROUP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCNS_USER.ID_USERGROUPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ID_USERGROUP' in table 'CNS_USER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCNS_USER.ID_USERGROUPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
