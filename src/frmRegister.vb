' Registration dialog with two paths: the user can email the product key held in sProductKey along
' with their own address, product name and version, or pick a licence file whose first two lines
' are loaded as the register and email keys. A readable file closes the dialog with OK, and Cancel
' closes it with Cancel. On load, the thread's UI culture is set from sUserLanguage and the
' captions are reloaded from this form's resources through the shared Rmngr.
Imports DevExpress.XtraEditors.Controls
Imports System.Resources
Imports System.Globalization
Imports System.Threading

Public Class frmRegister
    Public sProductKey As String
    ''' <summary>
    ''' Lookups through this manager follow the thread's current UI culture, so every message shown
    ''' after load uses the language chosen in frmRegister_Load.
    ''' </summary>
    Dim Rmngr As ResourceManager = New Resources.ResourceManager(GetType(frmRegister))
    Private Sub sbSendProductKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSendProductKey.Click
        Try
            ' The two address fields must match exactly, including case, before anything is sent.
            If teEmail1.Text <> teEmail2.Text Then
                MessageBox.Show(Rmngr.GetString("_msg_t_emaildoesnotmathcerror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The user's address, product name and version are joined with single spaces into one
            ' string and sent with the product key.
            frmMain.SendEmailMessage("license@vendor.example", "sales@vendor.example", teEmail1.Text & " " & Me.ProductName & " " & Me.ProductVersion, sProductKey, "")
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_productkeysentinfo"), Rmngr.GetString("_msg_c_info"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Restores the cursor that was set to waiting before the send failed.
            Me.Cursor = Cursors.Arrow
            MessageBox.Show(Rmngr.GetString("_msg_t_productkeycouldnotsenterror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub sbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub beLicenceFile_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beLicenceFile.ButtonClick
        Dim mLicenceFile As FileDialog
        mLicenceFile = New OpenFileDialog()
        If mLicenceFile.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If mLicenceFile.CheckFileExists Then
            beLicenceFile.Text = mLicenceFile.FileName
        Else
            Exit Sub
        End If
    End Sub

    Private Sub sbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSave.Click

        Try
            Dim streamReader As New System.IO.StreamReader(beLicenceFile.Text)
            ' The first line of the file becomes sRegisterKey and the second becomes sEmailKey,
            ' and a file with fewer lines leaves the missing key as Nothing.
            sRegisterKey = streamReader.ReadLine()
            sEmailKey = streamReader.ReadLine()
            streamReader.Close()
            ' Setting DialogResult closes the modal dialog, and this only happens once both reads
            ' have succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(Rmngr.GetString("_msg_t_licencefilecannotreaderror"), Rmngr.GetString("_msg_c_error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(If(sUserLanguage, String.Empty))

        ' VB treats Nothing and an empty string as equal in this comparison, so captions are
        ' reloaded only when a language name is actually set.
        If sUserLanguage <> Nothing Then
            SetCultureUI(sUserLanguage)
        End If
    End Sub

    Private Sub SetCultureUI(ByVal sLanguage As String)
        ' An invalid culture name or a missing resource skips only that step, and the remaining
        ' captions are still assigned.
        On Error Resume Next
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(sLanguage)

        Me.Text = Rmngr.GetString("$this.Text")
        Me.gcComplete.Text = Rmngr.GetString("gcComplete.Text")
        Me.gcPrepare.Text = Rmngr.GetString("gcPrepare.Text")
        Me.lcEmail1.Text = Rmngr.GetString("lcEmail1.Text")
        Me.lcEmail2.Text = Rmngr.GetString("lcEmail2.Text")
        Me.lcLicenceFilePath.Text = Rmngr.GetString("lcLicenceFilePath.Text")
        Me.sbCancel.Text = Rmngr.GetString("sbCancel.Text")
        Me.sbSave.Text = Rmngr.GetString("sbSave.Text")
        Me.sbSendProductKey.Text = Rmngr.GetString("sbSendProductKey.Text")
    End Sub
End Class
