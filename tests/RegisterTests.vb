''' <summary>The registration dialog's refusals (its sending and loading are in the main window's tests).</summary>
<TestFixture>
Public Class RegisterTests

    ''' <summary>
    ''' Clears recorded messages so each test sees only its own.
    ''' </summary>
    <SetUp>
    Public Sub ResetDialogs()
        Dialogs.Reset()
    End Sub

    <Test>
    Public Sub SendingTheProductKeyRefusesTwoDifferentAddresses()
        Using f As New frmRegister
            f.Show()
            ' The addresses differ only in letter case and are still refused, so the comparison is
            ' case sensitive.
            f.teEmail1.Text = "one@example.org"
            f.teEmail2.Text = "One@example.org"
            f.sbSendProductKey.PerformClick()
        End Using
        CollectionAssert.AreEqual({"The two e-mail addresses do not match. Type the same address in both fields."}, Dialogs.Messages)
    End Sub

    <Test>
    Public Sub AnUnreadableLicenceFileIsRefusedAndTheDialogStaysOpen()
        Using f As New frmRegister
            f.Show()
            ' A path to a file that does not exist is refused. DialogResult stays None, the form
            ' stays visible, and exactly one read error is shown.
            f.beLicenceFile.Text = Path.Combine(TestHost.DataDir, "no-such-licence.txt")
            f.sbSave.PerformClick()
            Assert.AreEqual(DialogResult.None, f.DialogResult)
            Assert.IsTrue(f.Visible)
        End Using
        CollectionAssert.AreEqual({"The licence file could not be read."}, Dialogs.Messages)
    End Sub
End Class
