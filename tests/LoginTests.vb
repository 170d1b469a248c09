''' <summary>Logging in through frmLogin and CheckUserLogin's branches.</summary>
<TestFixture>
Public Class LoginTests

    ''' <summary>
    ''' Runs before each test. It clears the recorded dialog messages and puts every user offline.
    ''' The online warning from CheckUserLogin depends on IS_ONLINE, so without this reset the
    ''' message counts below would change with test order.
    ''' </summary>
    <SetUp>
    Public Sub ResetUser()
        Dialogs.Reset()
        TestHost.Exec("UPDATE CNS_USER SET IS_ONLINE = 0")
    End Sub

    <Test>
    Public Sub LoginFormAcceptsSysAndMarksUserOnline()
        Using f As New frmLogin
            Assert.AreEqual("", f.teUserPassword.Text)
            f.teUserName.Text = "sys"
            f.teUserPassword.Text = "sys"
            f.Show()
            ' sbOk_Click is private, so it is invoked through TestHost.CallPrivate with the OK
            ' button as sender and empty event args.
            TestHost.CallPrivate(f, "sbOk_Click", f.sbOk, EventArgs.Empty)
            Assert.AreEqual(DialogResult.OK, f.DialogResult)
        End Using
        ' A successful login through the form sets IS_ONLINE to 1 for that user and records the
        ' name in sCurrentUser, without showing any message.
        Assert.AreEqual(1, TestHost.Scalar("SELECT IS_ONLINE FROM CNS_USER WHERE STR_USER = 'sys'"))
        Assert.AreEqual("sys", sCurrentUser)
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    <Test>
    Public Sub CheckUserLoginRefusesUnknownUserAndWrongPasswordAndWarnsWhenOnline()
        ' Order matters here. The two refusals come first and are checked to leave sys offline.
        ' Then two good logins follow: the second finds sys already online, which adds the third
        ' message while still returning NoError.
        Assert.AreEqual(CInt(UserLoginStatus.InvalidUserName), CheckUserLogin("nobody", "x"))
        Assert.AreEqual(CInt(UserLoginStatus.WrongPassword), CheckUserLogin("sys", "wrong"))
        Assert.AreEqual(0, TestHost.Scalar("SELECT IS_ONLINE FROM CNS_USER WHERE STR_USER = 'sys'"))
        Assert.AreEqual(CInt(UserLoginStatus.NoError), CheckUserLogin("sys", "sys"))
        Assert.AreEqual(CInt(UserLoginStatus.NoError), CheckUserLogin("sys", "sys"))
        Assert.AreEqual(3, Dialogs.Messages.Count)
        StringAssert.Contains("not supported username", Dialogs.Messages(0))
        StringAssert.Contains("password does not matching", Dialogs.Messages(1))
        StringAssert.Contains("online", Dialogs.Messages(2))
    End Sub

    <Test>
    Public Sub CancelLeavesTheLoginDialogWithoutLoggingIn()
        ' Cancel closes the dialog with DialogResult.Cancel and never logs in, so sys keeps the
        ' offline state set by SetUp.
        Using f As New frmLogin
            f.Show()
            f.sbCancel.PerformClick()
            Assert.AreEqual(DialogResult.Cancel, f.DialogResult)
        End Using
        Assert.AreEqual(0, TestHost.Scalar("SELECT IS_ONLINE FROM CNS_USER WHERE STR_USER = 'sys'"))
    End Sub
End Class
