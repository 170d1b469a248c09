Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports System.Data.SqlClient

''' <summary>
''' Shared helpers for the application: a counter-table ID allocator, a date-to-text formatter for
''' SQL, a login check, file export for pivot grids, grids and charts, and an error log writer. The
''' database routines open their own connection from sLocalConnection, so that field must be set
''' before they are called. A successful CheckUserLogin fills the module-level user fields (ID,
''' name, group, skin, language) that the rest of the program reads. Each routine catches its own
''' exceptions, shows a message box, records the exception through WriteToErrorLog and then returns
''' 0 or Nothing or simply ends. Each export routine asks for a target file in a save dialog and
''' then calls the control's own export method with that path.
''' </summary>
Module mdlTORROVELAnalysis
    
#Region "Get Id Func"
    ''' <summary>
    ''' Reads the counter row for TableName, adds one and writes the new value back in the same
    ''' transaction, returning it. A stored 41, for example, returns 42 and leaves 42 in the row.
    ''' When no row matches, vID stays 0, the UPDATE changes nothing and 0 is returned. This is the
    ''' same value the error path returns.
    ''' </summary>
    Public Function GetIdFromCounter(ByVal TableName As String) As Integer

        Dim dCnn As New SqlConnection(sLocalConnection)
        Try
            dCnn.Open()
            ' The update lock holds the counter row until Commit, so a second client waits and then
            ' reads the counter this one wrote.
            Dim dCmd As New SqlCommand("SELECT INT_COUNTER FROM CNS_COUNTER WITH (UPDLOCK) WHERE STR_TABLE = @TableName", dCnn, dCnn.BeginTransaction())
            ' A Nothing table name is sent as an empty string, so the parameter always carries a
            ' value.
            dCmd.Parameters.AddWithValue("@TableName", If(TableName, String.Empty))
            Dim dTbl As SqlDataReader
            dTbl = dCmd.ExecuteReader
            Dim vID As Integer

            If dTbl.HasRows Then
                ' If several rows share the name, each is read and the last one read sets vID.
                Do While dTbl.Read
                    vID = dTbl.GetValue(0) + 1
                Loop
            Else
            End If

            ' The reader must be closed before the same connection can run the UPDATE, because a
            ' SqlConnection allows only one open reader by default.
            dTbl.Close()

            ' The command keeps its @TableName parameter and its transaction, so the write goes to
            ' the same row under the same lock. Only the new number is placed into the SQL text.
            dCmd.CommandText = "UPDATE CNS_COUNTER SET INT_COUNTER = " & vID & " WHERE STR_TABLE = @TableName"
            dCmd.ExecuteNonQuery()
            ' Committing writes the new value and releases the update lock that waiting callers
            ' are blocked on.
            dCmd.Transaction.Commit()
            dCnn.Close()

            dCnn = Nothing
            dTbl = Nothing
            dCmd = Nothing

            GetIdFromCounter = vID

        Catch ex As Exception
            ' No commit happens on this path, so closing the connection ends the open transaction
            ' without keeping the update.
            dCnn.Close()
            MessageBox.Show("Get ID error.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "GetIdFromCounter")
            GetIdFromCounter = 0
        End Try

    End Function
#End Region

#Region "Date Conversation"
    ''' <summary>
    ''' Builds year-month-day from DatePart integers, so month and day are not zero-padded. Month 3
    ''' and day 5 give "-3-5", not "-03-05". The 24-hour time follows after a space, for example
    ''' "14:07:09".
    ''' </summary>
    Public Function ConvertToSQLDateTime(ByVal DT As DateTime) As String

        Try
            Dim pYear As String
            Dim pMonth As String
            Dim pDay As String
            Dim pTime As String

            pYear = DatePart(DateInterval.Year, DT)
            pMonth = DatePart(DateInterval.Month, DT)
            pDay = DatePart(DateInterval.Day, DT)
            ' The invariant culture keeps the separators as colons whatever the user's regional
            ' settings are. The leading space in the format separates the time from the date part.
            pTime = DT.ToString(" HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            ConvertToSQLDateTime = pYear & "-" & pMonth & "-" & pDay & pTime

        Catch ex As Exception
            MessageBox.Show("Date conversation error.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ConvertToSQLDateTime")
            ' Callers get Nothing instead of a string when formatting fails.
            ConvertToSQLDateTime = Nothing
        End Try

    End Function
#End Region

#Region "User Login Checking Func"
    ''' <summary>
    ''' Looks up the user name and compares the given password with STR_PASSWORD. On a match it
    ''' loads the user's settings into the module fields and sets IS_ONLINE to 1 unless the row
    ''' already has it set. The result is a UserLoginStatus value returned as Integer. The error
    ''' path also returns 0, the same value as InvalidUserName.
    ''' </summary>
    Public Function CheckUserLogin(ByVal sUser As String, ByVal sPassword As String) As Integer

        Try

            Dim dCnn As New SqlConnection(sLocalConnection)
            Dim dOnline As Boolean

            Try
                dCnn.Open()
                Dim dCmd As New SqlCommand("SELECT ID_USER, STR_USER, STR_PASSWORD, ID_USERGROUP, IS_ONLINE, STR_SKIN, STR_LANGUAGE FROM CNS_USER WHERE STR_USER = @User", dCnn)
                ' A Nothing user name is sent as an empty string.
                dCmd.Parameters.AddWithValue("@User", If(sUser, String.Empty))
                Dim dTbl As SqlDataReader
                dTbl = dCmd.ExecuteReader
                If dTbl.HasRows Then
                    ' Every row with this name is checked. With duplicates, the last row read
                    ' decides the result, and each mismatching row shows its own message.
                    Do While dTbl.Read
                        If sPassword <> dTbl.GetValue(2) Then
                            MessageBox.Show(sUser & " password does not matching.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            CheckUserLogin = UserLoginStatus.WrongPassword
                        Else
                            CheckUserLogin = UserLoginStatus.NoError
                            ' These fields are written only on a match. After a failed attempt
                            ' they keep whatever an earlier login stored.
                            iCurrentUser = dTbl.GetValue(0)
                            sCurrentUser = dTbl.GetValue(1)
                            iCurrentUserGroup = dTbl.GetValue(3)
                            sCurrentUserSkin = dTbl.GetValue(5)
                            sUserLanguage = dTbl.GetValue(6)
                            ' A stored IS_ONLINE of 1 marks the user as already online. dOnline
                            ' can only become True on a password match.
                            If dTbl.GetValue(4) = 1 Then dOnline = True
                        End If
                    Loop
                Else
                    MessageBox.Show(sUser & " is not supported username.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CheckUserLogin = UserLoginStatus.InvalidUserName
                End If
                dTbl.Close()

                ' An already-online user only gets a warning and still returns NoError, and the
                ' flag is not written again. Otherwise the flag is set only on a successful match,
                ' reusing the command and its @User parameter.
                If dOnline Then
                    MessageBox.Show(sUser & " is currently seems online or didn't shutdown safely. ", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ElseIf CheckUserLogin = UserLoginStatus.NoError Then
                    dCmd.CommandText = "UPDATE CNS_USER SET IS_ONLINE = 1 WHERE STR_USER = @User"
                    dCmd.ExecuteNonQuery()
                End If

                dCnn.Close()
                dCnn = Nothing
                dTbl = Nothing
                dCmd = Nothing

            Catch ex As Exception
                ' Returns 0, which equals UserLoginStatus.InvalidUserName.
                dCnn.Close()
                MessageBox.Show("User login error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                WriteToErrorLog(ex.ToString, "CheckUserLogin")
                CheckUserLogin = 0
                Exit Function
            End Try

        Finally

        End Try
    End Function
#End Region

#Region "Export Func"
#Region "PivotGrid Export"
    ''' <summary>
    ''' The dialog starts in the application's startup folder and asks before overwriting. The
    ''' export runs only when the user confirms with OK and the chosen name is not blank.
    ''' </summary>
    Public Sub ExportToXlsPgr(ByVal pGrid As PivotGridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Excel Files (*.xls)|*.xls|All files (*.*)|*.*"
            x.DefaultExt = ".xls"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            ' FileName is trimmed on both sides only for the blank check; the untrimmed name is
            ' what gets exported.
            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToXls(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Xls aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToXlsPgr")
        End Try

    End Sub

    ''' <summary>
    ''' Same dialog-then-export sequence as ExportToXlsPgr, writing HTML.
    ''' </summary>
    Public Sub ExportToHtmlPgr(ByVal pGrid As PivotGridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Html Files (*.htm)|*.htm|All files (*.*)|*.*"
            x.DefaultExt = ".htm"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToHtml(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Html aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToHtmlPgr")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing PDF through the pivot grid's own exporter.
    ''' </summary>
    Public Sub ExportToPdfPgr(ByVal pGrid As PivotGridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Pdf Files (*.pdf)|*.pdf|All files (*.*)|*.*"
            x.DefaultExt = ".pdf"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToPdf(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Pdf aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToPdfPgr")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing plain text.
    ''' </summary>
    Public Sub ExportToTxtPgr(ByVal pGrid As PivotGridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Text Files (*.txt)|*.txt|All files (*.*)|*.*"
            x.DefaultExt = ".txt"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToText(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Txt aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToTxtPgr")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing RTF.
    ''' </summary>
    Public Sub ExportToRtfPgr(ByVal pGrid As PivotGridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Rtf Files (*.rtf)|*.rtf|All files (*.*)|*.*"
            x.DefaultExt = ".rtf"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToRtf(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Rtf aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToRtfPgr")
        End Try

    End Sub

    ''' <summary>
    ''' The file name is the only argument, so the image format is left to the pivot grid's
    ''' ExportToImage; the dialog merely offers .jpg.
    ''' </summary>
    Public Sub ExportToImgPgr(ByVal pGrid As PivotGridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Jpg Files (*.jpg)|*.jpg|All files (*.*)|*.*"
            x.DefaultExt = ".jpg"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToImage(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Jpg aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The log source tag here is "ExportToJpgPgr", not the method's own name, so search
            ' the log for that tag.
            WriteToErrorLog(ex.ToString, "ExportToJpgPgr")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing comma-separated values.
    ''' </summary>
    Public Sub ExportToCsvPgr(ByVal pGrid As PivotGridControl)
        Try
            Dim x As New SaveFileDialog
            x.Filter = "Csv Files (*.csv)|*.csv|All files (*.*)|*.*"
            x.DefaultExt = ".csv"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                pGrid.ExportToCsv(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Csv aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToCsvPgr")
        End Try

    End Sub

#End Region

#Region "GridControl Export"

    ''' <summary>
    ''' The GridControl routines mirror the pivot grid ones for XLS, HTML, PDF, text and RTF. They
    ''' offer no image or CSV export.
    ''' </summary>
    Public Sub ExportToXlsGrd(ByVal lGrid As GridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Excel Files (*.xls)|*.xls|All files (*.*)|*.*"
            x.DefaultExt = ".xls"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                lGrid.ExportToXls(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Xls aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToXlsGrd")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as ExportToXlsGrd, writing HTML.
    ''' </summary>
    Public Sub ExportToHtmlGrd(ByVal lGrid As GridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Html Files (*.htm)|*.htm|All files (*.*)|*.*"
            x.DefaultExt = ".htm"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                lGrid.ExportToHtml(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Html aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToHtmlGrd")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing PDF.
    ''' </summary>
    Public Sub ExportToPdfGrd(ByVal lGrid As GridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Pdf Files (*.pdf)|*.pdf|All files (*.*)|*.*"
            x.DefaultExt = ".pdf"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                lGrid.ExportToPdf(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Pdf aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToPdfGrd")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing plain text.
    ''' </summary>
    Public Sub ExportToTxtGrd(ByVal lGrid As GridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Text Files (*.txt)|*.txt|All files (*.*)|*.*"
            x.DefaultExt = ".txt"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                lGrid.ExportToText(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Txt aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToTxtGrd")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing RTF.
    ''' </summary>
    Public Sub ExportToRtfGrd(ByVal lGrid As GridControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Rtf Files (*.rtf)|*.rtf|All files (*.*)|*.*"
            x.DefaultExt = ".rtf"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                lGrid.ExportToRtf(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Rtf aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToRtfGrd")
        End Try

    End Sub

#End Region

#Region "ChartControl Export"

    ''' <summary>
    ''' The ChartControl routines cover XLS, HTML, PDF and image output with the same dialog
    ''' settings.
    ''' </summary>
    Public Sub ExportToXlsChr(ByVal cChart As ChartControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Excel Files (*.xls)|*.xls|All files (*.*)|*.*"
            x.DefaultExt = ".xls"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                cChart.ExportToXls(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Xls aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToXlsChr")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as ExportToXlsChr, writing HTML.
    ''' </summary>
    Public Sub ExportToHtmlChr(ByVal cChart As ChartControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Html Files (*.htm)|*.htm|All files (*.*)|*.*"
            x.DefaultExt = ".htm"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                cChart.ExportToHtml(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Html aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToHtmlChr")
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence, writing PDF.
    ''' </summary>
    Public Sub ExportToPdfChr(ByVal cChart As ChartControl)

        Try
            Dim x As New SaveFileDialog
            x.Filter = "Pdf Files (*.pdf)|*.pdf|All files (*.*)|*.*"
            x.DefaultExt = ".pdf"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                cChart.ExportToPdf(x.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show("Pdf aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToPdfChr")
        End Try

    End Sub

    ''' <summary>
    ''' Same dialog sequence as the other chart exports.
    ''' </summary>
    Public Sub ExportToImgChr(ByVal cChart As ChartControl)
        Try
            Dim x As New SaveFileDialog
            x.Filter = "Jpg Files (*.jpg)|*.jpg|All files (*.*)|*.*"
            x.DefaultExt = ".jpg"
            x.InitialDirectory = (Application.StartupPath)
            x.OverwritePrompt = True

            If x.ShowDialog() = System.Windows.Forms.DialogResult.OK And RTrim(LTrim(x.FileName)) <> "" Then
                ' The format is passed explicitly, so the file is JPEG even if the user types a
                ' different extension.
                cChart.ExportToImage(x.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If

        Catch ex As Exception
            MessageBox.Show("Jpg aktarım hatası.", "Hata", MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteToErrorLog(ex.ToString, "ExportToImgChr")
        End Try
    End Sub

#End Region
#End Region

    'MAIN VARIABLES
    Public sLocalConnection As String
    ''' <summary>
    ''' Stays "en" until a successful CheckUserLogin replaces it with the user's STR_LANGUAGE value.
    ''' </summary>
    Public sUserLanguage As String = "en"
    ''' <summary>
    ''' Set from ID_USER on a successful login, along with the name, group and skin fields below.
    ''' </summary>
    Public iCurrentUser As Integer
    Public iCurrentUserGroup As Integer
    Public sCurrentUser As String
    Public sCurrentUserSkin As String
    ''' <summary>
    ''' No routine in this module assigns this field.
    ''' </summary>
    Public iCurrentReportID As Integer

    Public nNode As TreeListNode
    Public sEmailKey As String
    Public sRegisterKey As String

    ''' <summary>
    ''' CheckUserLogin returns these values as Integer. Its error path returns 0, which coincides
    ''' with InvalidUserName.
    ''' </summary>
    Public Enum UserLoginStatus
        NoError = 1
        InvalidUserName = 0
        WrongPassword = -1
    End Enum

#Region "Error Log"
    ''' <summary>
    ''' Appends one line, "yyyy-MM-dd HH:mm:ss [source] message", to ErrorLog.txt in the startup
    ''' folder. AppendAllText creates the file if it is missing. Any failure is swallowed, so
    ''' logging never throws back into the catch blocks that call it.
    ''' </summary>
    Public Sub WriteToErrorLog(ByVal sMessage As String, ByVal sSource As String)
        Try
            System.IO.File.AppendAllText(System.IO.Path.Combine(Application.StartupPath, "ErrorLog.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & sSource & "] " & sMessage & Environment.NewLine)
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Module
