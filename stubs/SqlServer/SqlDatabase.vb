' Stand-in for Microsoft SQL Server: one database (the file NAME.db in the data folder) run by
' SQLite through Microsoft.Data.Sqlite. All client connections to a database share one SQLite
' connection and its statements run one at a time, so a transaction on one connection and a
' write on another both go through (SQLite alone would let the second writer wait). A
' SELECT ... FROM TABLE WITH (UPDLOCK) waits while another connection's transaction holds TABLE
' that way, and inside a transaction holds it until that transaction ends.

''' <summary>What one statement of a batch gave back: rows with their columns, a count, an error.</summary>
Public Class StatementResult
    Public Columns As List(Of ResultColumn)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
    Public CurCmd As Integer
    Public ErrorNumber As Integer
    Public ErrorClass As Byte = 16
    Public ErrorText As String
    ''' <summary>8 begin, 9 commit, 10 rollback: the ENVCHANGE type a transaction statement causes.</summary>
    Public TxChange As Integer
    Public TxId As Long
End Class

Public Class ResultColumn
    Public Name As String
    ''' <summary>SQL Server type name: int, bigint, smallint, tinyint, bit, float, datetime, varchar, nvarchar, varbinary.</summary>
    Public Kind As String
    ''' <summary>True when a value is longer than 8000 bytes: sent as a (max) type.</summary>
    Public Plp As Boolean
End Class

''' <summary>Per client connection: its open transaction and SET NOCOUNT.</summary>
Public Class SessionState
    Public InTx As Boolean
    Public TxGeneration As Integer
    Public TxId As Long
    Public NoCount As Boolean
End Class

Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Sub New(ByVal iNumber As Integer, ByVal sMessage As String)
        MyBase.New(sMessage)
        Number = iNumber
    End Sub
End Class

Public Class SqlDatabase
    Public Shared DataFolder As String
    Private Shared ReadOnly Opened As New Dictionary(Of String, SqlDatabase)(StringComparer.OrdinalIgnoreCase)
    Private Shared lNextTx As Long
    Public Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(1252)

    Public Name As String
    Private ReadOnly cn As SqliteConnection
    Private iTxCount As Integer
    Private iTxGeneration As Integer
    Private ReadOnly oUpdLocks As New Dictionary(Of String, SessionState)(StringComparer.OrdinalIgnoreCase)

    Private Sub New(ByVal sName As String, ByVal sFile As String, ByVal bCreate As Boolean)
        Name = sName
        Dim csb As New SqliteConnectionStringBuilder()
        csb.DataSource = sFile
        csb.Mode = If(bCreate, SqliteOpenMode.ReadWriteCreate, If(sFile = ":memory:", SqliteOpenMode.Memory, SqliteOpenMode.ReadWrite))
        csb.Pooling = False
        cn = New SqliteConnection(csb.ToString())
        cn.Open()
        ' SYSOBJECTS answers NAME and XTYPE ('U' table, 'V' view) as SQL Server does.
        Exec("CREATE TEMP VIEW SYSOBJECTS AS SELECT name AS NAME, CASE type WHEN 'view' THEN 'V' ELSE 'U' END AS XTYPE " &
             "FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%'")
    End Sub

    ''' <summary>The open database NAME, Nothing when NAME.db does not exist (master is always there).</summary>
    Public Shared Function Find(ByVal sName As String) As SqlDatabase
        If sName = "" Then sName = "master"
        If sName.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse sName.StartsWith(".") Then Return Nothing
        SyncLock Opened
            Dim db As SqlDatabase = Nothing
            If Opened.TryGetValue(sName, db) Then Return db
            Dim sFile As String = Path.Combine(DataFolder, sName & ".db")
            If File.Exists(sFile) Then
                db = New SqlDatabase(sName, sFile, False)
            ElseIf String.Equals(sName, "master", StringComparison.OrdinalIgnoreCase) Then
                db = New SqlDatabase(sName, ":memory:", False)
            Else
                Return Nothing
            End If
            Opened(sName) = db
            Return db
        End SyncLock
    End Function

    ''' <summary>Makes NAME.db from a T-SQL script when the file is missing.</summary>
    Public Shared Sub CreateFromScript(ByVal sName As String, ByVal sScript As String)
        Dim sFile As String = Path.Combine(DataFolder, sName & ".db")
        If File.Exists(sFile) Then Return
        Dim db As New SqlDatabase(sName, sFile, True)
        Dim r As StatementResult = db.Execute(New SessionState(), File.ReadAllText(sScript), Nothing).Find(Function(x) x.ErrorText IsNot Nothing)
        If r IsNot Nothing Then
            db.cn.Close()
            SqliteConnection.ClearAllPools()
            File.Delete(sFile)
            Throw New Exception(sScript & ": " & r.ErrorText)
        End If
        SyncLock Opened
            Opened(sName) = db
        End SyncLock
    End Sub

    Private Sub Exec(ByVal sSql As String)
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sSql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

#Region "Transactions"
    Private Function BeginTx(ByVal s As SessionState) As Long
        ' A BEGIN TRANSACTION inside the same session's open transaction does nothing here, so the
        ' first COMMIT ends it; SQL Server instead raises @@TRANCOUNT and commits only when the
        ' outermost COMMIT brings it back to zero.
        If s.InTx Then Return 0
        If iTxCount = 0 Then Exec("BEGIN")
        iTxCount += 1
        s.InTx = True
        s.TxGeneration = iTxGeneration
        s.TxId = Interlocked.Increment(lNextTx)
        Return s.TxId
    End Function

    Private Function EndTx(ByVal s As SessionState, ByVal bCommit As Boolean) As Long
        If Not s.InTx Then
            Throw New SqlError(If(bCommit, 3902, 3903), "The " & If(bCommit, "COMMIT", "ROLLBACK") &
                               " TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        End If
        s.InTx = False
        For Each sTable As String In New List(Of String)(oUpdLocks.Keys)
            If oUpdLocks(sTable) Is s Then oUpdLocks.Remove(sTable)
        Next
        Monitor.PulseAll(Me)
        ' A rollback on another connection has already ended the shared SQLite transaction.
        If s.TxGeneration <> iTxGeneration Then Return s.TxId
        If bCommit Then
            iTxCount -= 1
            ' Changes are written only when the last open transaction commits, and other sessions
            ' read them before that; under SQL Server's default READ COMMITTED level, no other
            ' connection reads uncommitted changes.
            If iTxCount = 0 Then Exec("COMMIT")
        Else
            ' A ROLLBACK from any session undoes the one shared SQLite transaction, so every other
            ' session's open transaction loses its work too; in SQL Server a rollback touches only
            ' its own connection's transaction.
            Exec("ROLLBACK")
            iTxCount = 0
            iTxGeneration += 1
        End If
        Return s.TxId
    End Function

    ''' <summary>Transaction manager request or connection end: 5 begin, 7 commit, 8 rollback.</summary>
    Public Function Transaction(ByVal s As SessionState, ByVal iRequest As Integer) As StatementResult
        Dim r As New StatementResult()
        SyncLock Me
            Try
                Select Case iRequest
                    Case 5
                        r.TxId = BeginTx(s)
                        r.TxChange = 8
                    Case 7, 8
                        r.TxId = EndTx(s, iRequest = 7)
                        r.TxChange = If(iRequest = 7, 9, 10)
                End Select
            Catch ex As Exception
                SetError(r, ex)
            End Try
        End SyncLock
        Return r
    End Function

    Public Sub EndSession(ByVal s As SessionState)
        If s.InTx Then Transaction(s, 8)
        s.NoCount = False
    End Sub
#End Region

#Region "Batches"
    Private Shared ReadOnly reBegin As New Regex("^BEGIN\s+TRAN(SACTION)?(\s+\w+)?$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly reEnd As New Regex("^(COMMIT|ROLLBACK)(\s+(TRAN|TRANSACTION|WORK))?(\s+\w+)?$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly reNoCount As New Regex("^SET\s+NOCOUNT\s+(ON|OFF)$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly reUpdLock As New Regex("(""[^""]+""|\w+)\s+(WITH\s*\(\s*UPDLOCK\s*\))", RegexOptions.IgnoreCase)

    ''' <summary>Runs a batch statement by statement; stops at the first error.</summary>
    Public Function Execute(ByVal s As SessionState, ByVal sSql As String, ByVal params As Dictionary(Of String, Object)) As List(Of StatementResult)
        Dim results As New List(Of StatementResult)
        SyncLock Me
            For Each sStatement As String In TSql.Split(sSql)
                Dim r As New StatementResult()
                results.Add(r)
                Try
                    Dim sUpper As String = sStatement.ToUpperInvariant()
                    Dim m As Match = reNoCount.Match(sStatement)
                    If reBegin.IsMatch(sStatement) Then
                        r.TxId = BeginTx(s)
                        If r.TxId <> 0 Then r.TxChange = 8
                    ElseIf reEnd.IsMatch(sStatement) Then
                        Dim bCommit As Boolean = sUpper.StartsWith("COMMIT")
                        r.TxId = EndTx(s, bCommit)
                        r.TxChange = If(bCommit, 9, 10)
                    ElseIf m.Success Then
                        s.NoCount = (m.Groups(1).Value.ToUpperInvariant() = "ON")
                    ElseIf sUpper.StartsWith("SET ") Then
                        ' Other session options change nothing here.
                    Else
                        RunStatement(s, sStatement, sUpper, params, r)
                    End If
                Catch ex As Exception
                    SetError(r, ex)
                    Exit For
                End Try
            Next
        End SyncLock
        Return results
    End Function

    Private Sub RunStatement(ByVal s As SessionState, ByVal sStatement As String, ByVal sUpper As String,
                             ByVal params As Dictionary(Of String, Object), ByVal r As StatementResult)
        Dim mLock As Match = reUpdLock.Match(sStatement)
        If mLock.Success Then
            Dim sTable As String = mLock.Groups(1).Value.Trim(""""c)
            Dim oOwner As SessionState = Nothing
            ' Only another SELECT with UPDLOCK on the same table name waits here, and it waits for
            ' the whole table; plain INSERT, UPDATE and DELETE from other sessions still run,
            ' whereas SQL Server's update locks on the rows read block other writers.
            While oUpdLocks.TryGetValue(sTable, oOwner) AndAlso oOwner IsNot s
                Monitor.Wait(Me)
            End While
            If s.InTx Then oUpdLocks(sTable) = s
            sStatement = sStatement.Remove(mLock.Groups(2).Index, mLock.Groups(2).Length)
        End If
        If sUpper.StartsWith("SELECT") Then
            r.CurCmd = &HC1
        ElseIf sUpper.StartsWith("INSERT") Then
            r.CurCmd = &HC3
        ElseIf sUpper.StartsWith("DELETE") Then
            r.CurCmd = &HC4
        ElseIf sUpper.StartsWith("UPDATE") Then
            r.CurCmd = &HC5
        End If
        Using cmd As SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sStatement
            If params IsNot Nothing Then
                For Each kv As KeyValuePair(Of String, Object) In params
                    cmd.Parameters.AddWithValue(kv.Key, kv.Value)
                Next
            End If
            Using rd As SqliteDataReader = cmd.ExecuteReader()
                If rd.FieldCount = 0 Then
                    If r.CurCmd <> 0 AndAlso Not s.NoCount Then r.Count = rd.RecordsAffected
                    Return
                End If
                Dim sDecl(rd.FieldCount - 1) As String
                For i As Integer = 0 To rd.FieldCount - 1
                    Try
                        sDecl(i) = rd.GetDataTypeName(i)
                    Catch
                        sDecl(i) = ""
                    End Try
                    ' A CAST(... AS type) AS name column has the type it is cast to.
                    Dim mCast As Match = Regex.Match(sStatement, "CAST\s*\(.+?\s+AS\s+(\w+)[^)]*\)\)?\s+AS\s+\[?" & Regex.Escape(rd.GetName(i)) & "\b", RegexOptions.IgnoreCase)
                    If mCast.Success Then sDecl(i) = mCast.Groups(1).Value
                Next
                While rd.Read()
                    Dim row(rd.FieldCount - 1) As Object
                    rd.GetValues(row)
                    r.Rows.Add(row)
                End While
                r.Columns = New List(Of ResultColumn)
                For i As Integer = 0 To sDecl.Length - 1
                    r.Columns.Add(TypeColumn(rd.GetName(i), sDecl(i), r.Rows, i))
                Next
                If Not s.NoCount Then r.Count = r.Rows.Count
            End Using
        End Using
    End Sub

    Private Shared Sub SetError(ByVal r As StatementResult, ByVal ex As Exception)
        r.ErrorText = ex.Message
        If TypeOf ex Is SqlError Then
            r.ErrorNumber = DirectCast(ex, SqlError).Number
        ElseIf ex.Message.Contains("no such table") Then
            r.ErrorNumber = 208
        ElseIf ex.Message.Contains("no such column") Then
            r.ErrorNumber = 207
        ElseIf ex.Message.Contains("syntax error") Then
            r.ErrorNumber = 102
        ElseIf ex.Message.Contains("UNIQUE constraint") Then
            r.ErrorNumber = 2627
        ElseIf ex.Message.Contains("NOT NULL constraint") Then
            r.ErrorNumber = 515
        Else
            ' An unmatched SQLite failure comes back as 50000, the number SQL Server gives
            ' RAISERROR messages without one, not an engine error number.
            r.ErrorNumber = 50000
        End If
    End Sub
#End Region

#Region "Column types"
    ''' <summary>
    ''' The SQL Server type of a result column from its declared type, or from its values when SQLite
    ''' knows no declared type (expressions). The row values are converted to that type in place.
    ''' </summary>
    Private Shared Function TypeColumn(ByVal sName As String, ByVal sDecl As String, ByVal rows As List(Of Object()), ByVal i As Integer) As ResultColumn
        Dim c As New ResultColumn With {.Name = sName}
        Dim d As String = If(sDecl, "").ToUpperInvariant()
        If d = "" OrElse d = "INTEGER" OrElse d = "REAL" OrElse d = "TEXT" OrElse d = "BLOB" Then
            Dim oFirst As Object = Nothing
            For Each row As Object() In rows
                If Not IsDBNull(row(i)) Then oFirst = row(i) : Exit For
            Next
            If TypeOf oFirst Is Long Then
                c.Kind = "int"
                For Each row As Object() In rows
                    If TypeOf row(i) Is Long AndAlso (row(i) > Integer.MaxValue OrElse row(i) < Integer.MinValue) Then c.Kind = "bigint"
                Next
            ElseIf TypeOf oFirst Is Double Then
                c.Kind = "float"
            ElseIf TypeOf oFirst Is String Then
                c.Kind = "nvarchar"
            ElseIf TypeOf oFirst Is Byte() Then
                c.Kind = "varbinary"
            Else
                c.Kind = If(d = "TEXT" OrElse d = "", "nvarchar", If(d = "REAL", "float", If(d = "INTEGER", "int", "varbinary")))
            End If
        ElseIf d.Contains("BIGINT") Then
            c.Kind = "bigint"
        ElseIf d.Contains("SMALLINT") Then
            c.Kind = "smallint"
        ElseIf d.Contains("TINYINT") Then
            c.Kind = "tinyint"
        ElseIf d.Contains("INT") Then
            c.Kind = "int"
        ElseIf d.Contains("BIT") Then
            c.Kind = "bit"
        ElseIf d.Contains("FLOA") OrElse d.Contains("DOUB") OrElse d.Contains("REAL") OrElse d.Contains("DEC") OrElse d.Contains("NUMERIC") OrElse d.Contains("MONEY") Then
            ' decimal, numeric and money columns come back as float here and can lose digits; SQL
            ' Server returns them as their exact types.
            c.Kind = "float"
        ElseIf d.Contains("DATE") OrElse d.Contains("TIME") Then
            c.Kind = "datetime"
        ElseIf d.StartsWith("N") AndAlso (d.Contains("CHAR") OrElse d.Contains("TEXT")) Then
            c.Kind = "nvarchar"
        ElseIf d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d.Contains("CLOB") Then
            c.Kind = "varchar"
        ElseIf d.Contains("BINARY") OrElse d.Contains("IMAGE") OrElse d.Contains("BLOB") Then
            c.Kind = "varbinary"
        Else
            c.Kind = "nvarchar"
        End If
        For Each row As Object() In rows
            row(i) = Convert(row(i), c.Kind)
            ' A column goes out as a (max) type only when a value in this result exceeds 8000
            ' bytes; SQL Server decides that from the declared type.
            If TypeOf row(i) Is Byte() AndAlso DirectCast(row(i), Byte()).Length > 8000 Then c.Plp = True
        Next
        Return c
    End Function

    ''' <summary>A SQLite value as the .NET value of a column type (bytes for the text and binary types); DBNull when it does not convert.</summary>
    Private Shared Function Convert(ByVal v As Object, ByVal sKind As String) As Object
        If IsDBNull(v) Then Return v
        Try
            Select Case sKind
                Case "int", "bigint", "smallint", "tinyint"
                    Return CLng(v)
                Case "bit"
                    If TypeOf v Is String Then Return If(Boolean.Parse(v), 1L, 0L)
                    Return If(CDbl(v) <> 0, 1L, 0L)
                Case "float"
                    Return CDbl(v)
                Case "datetime"
                    Return Date.Parse(CStr(v), Globalization.CultureInfo.InvariantCulture)
                Case "varchar"
                    Return Latin1.GetBytes(If(TypeOf v Is Byte(), Encoding.UTF8.GetString(DirectCast(v, Byte())), CStr(v)))
                Case "nvarchar"
                    Return Encoding.Unicode.GetBytes(If(TypeOf v Is Byte(), Encoding.UTF8.GetString(DirectCast(v, Byte())), CStr(v)))
                Case Else
                    Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(CStr(v)))
            End Select
        Catch
            ' A value that does not convert becomes NULL here; SQL Server stops the statement with
            ' a conversion error instead.
            Return DBNull.Value
        End Try
    End Function
#End Region

End Class
