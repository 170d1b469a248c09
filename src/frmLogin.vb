' A login dialog that passes the typed user name and password to CheckUserLogin. It closes with OK
' only on success, and otherwise puts focus on the field the returned status blames; Cancel closes
' it with Cancel.
Imports DevExpress.XtraEditors
Public Class frmLogin

    Private Sub sbOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbOk.Click

        ' Any other status leaves the dialog open and unchanged.
        Select Case CheckUserLogin(teUserName.Text, teUserPassword.Text)

            Case mdlTORROVELAnalysis.UserLoginStatus.NoError

                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case mdlTORROVELAnalysis.UserLoginStatus.InvalidUserName
                teUserName.Focus()
            Case mdlTORROVELAnalysis.UserLoginStatus.WrongPassword
                teUserPassword.Focus()
        End Select

    End Sub

    Private Sub sbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
End Class
