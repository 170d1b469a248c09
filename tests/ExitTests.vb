''' <summary>
''' A start with the user's saved skin and language, then Secure exit logging the user out, on a
''' main window of their own.
''' </summary>
<TestFixture>
Public Class ExitTests
    Private oMain As frmMain

    <OneTimeSetUp>
    Public Sub OpenMainWindow()
        ' The skin and language are saved before the main window opens, so the login that Open
        ' runs has to apply them to the window.
        TestHost.Exec("UPDATE CNS_USER SET STR_SKIN = 'Caramel', STR_LANGUAGE = 'TR' WHERE STR_USER = 'sys'")
        oMain = MainWindow.Open()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseMainWindow()
        MainWindow.Close()
        ' The language goes back to EN both in CNS_USER and in sUserLanguage, so fixtures that run
        ' later start in English.
        TestHost.Exec("UPDATE CNS_USER SET STR_LANGUAGE = 'EN' WHERE STR_USER = 'sys'")
        sUserLanguage = "EN"
    End Sub

    <Test, Order(1)>
    Public Sub LoginAppliesTheUsersSavedSkinAndLanguage()
        Assert.AreEqual("Caramel", oMain.dlfMain.LookAndFeel.SkinName)
        Assert.AreEqual("Raporu Kaydet", oMain.bbiSave.Caption)
    End Sub

    <Test, Order(2)>
    Public Sub SecureExitOffersToSaveThenLogsTheUserOutAndCloses()
        MainWindow.LoadReport(MainWindow.AddReport("Before exit"))
        Dialogs.Reset()
        ' Every message box during the exit is answered No, and the last assertion allows exactly
        ' one of them.
        Dialogs.Reply = DialogResult.No
        ' Open set every IS_ONLINE to 0 before logging sys in, so 1 here comes from that login.
        Assert.AreEqual(1, TestHost.Scalar("SELECT IS_ONLINE FROM CNS_USER WHERE STR_USER = 'sys'"))
        TestHost.Click(oMain.bbiSecureExit)
        Assert.AreEqual(0, TestHost.Scalar("SELECT IS_ONLINE FROM CNS_USER WHERE STR_USER = 'sys'"))
        Assert.IsTrue(oMain.IsDisposed)
        Assert.AreEqual(1, Dialogs.Messages.Count, String.Join(" | ", Dialogs.Messages))
    End Sub

    ''' <summary>
    ''' In one case the registration dialog is cancelled. In the other the registration is saved and
    ''' the login dialog is cancelled.
    ''' </summary>
    <TestCase(True, False), TestCase(False, True), Order(3)>
    Public Sub CancelInAStartDialogClosesTheMainWindowOnceShown(ByVal bCancelRegistration As Boolean, ByVal bCancelLogin As Boolean)
        sUserLanguage = Nothing
        Dialogs.Reset()
        Dialogs.Handle(Of frmRegister)(Sub(f)
                                           f.beLicenceFile.Text = Path.Combine(TestHost.DataDir, "licence.txt")
                                           If bCancelRegistration Then f.sbCancel.PerformClick() Else f.sbSave.PerformClick()
                                       End Sub)
        Dialogs.Handle(Of frmLogin)(Sub(f) If bCancelLogin Then f.sbCancel.PerformClick() Else MainWindow.LogIn(f))
        ' A new frmMain is used rather than the window from Open, and the handlers above must
        ' already be registered before Show starts the registration and login dialogs.
        Using f As New frmMain
            f.Show()
            Application.DoEvents()
            Assert.IsTrue(f.IsDisposed)
        End Using
        ' An empty list also means Dialogs logged no failed handler and no unanswered dialog.
        Assert.IsEmpty(Dialogs.Messages)
    End Sub
End Class
