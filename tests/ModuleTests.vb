''' <summary>The module's rules that the saves rest on: new ids from CNS_COUNTER, dates as SQL text.</summary>
<TestFixture>
Public Class ModuleTests

    ''' <summary>
    ''' Clears recorded messages so each test checks only the messages it caused.
    ''' </summary>
    <SetUp>
    Public Sub ResetDialogs()
        Dialogs.Reset()
    End Sub

    <Test>
    Public Sub GetIdFromCounterHandsOutTheNextIdAndKeepsIt()
        ' GetIdFromCounter increments INT_COUNTER for the table and returns the new value. With a
        ' counter of 40, two calls return 41 and 42, and the table then holds 42.
        Dim iBefore As Integer = CInt(TestHost.Scalar("SELECT INT_COUNTER FROM CNS_COUNTER WHERE STR_TABLE = 'CNS_REPORT'"))
        Assert.AreEqual(iBefore + 1, GetIdFromCounter("CNS_REPORT"))
        Assert.AreEqual(iBefore + 2, GetIdFromCounter("CNS_REPORT"))
        Assert.AreEqual(iBefore + 2, CInt(TestHost.Scalar("SELECT INT_COUNTER FROM CNS_COUNTER WHERE STR_TABLE = 'CNS_REPORT'")))
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    <Test>
    Public Sub GetIdFromCounterNeverHandsOneIdToTwoClients()
        ' Two threads take 25 ids each and add them to a ConcurrentBag, since both add at once.
        ' Fifty distinct values mean no id was returned to both threads.
        Dim lIds As New Concurrent.ConcurrentBag(Of Integer)
        Dim aTakeIds As Threading.ThreadStart = Sub()
                                                    For i As Integer = 1 To 25
                                                        lIds.Add(GetIdFromCounter("CNS_REPORT"))
                                                    Next
                                                End Sub
        Dim aClients() As Threading.Thread = {New Threading.Thread(aTakeIds), New Threading.Thread(aTakeIds)}
        Array.ForEach(aClients, Sub(t) t.Start())
        Array.ForEach(aClients, Sub(t) t.Join())
        Assert.AreEqual(50, lIds.Distinct().Count())
        Assert.IsEmpty(Dialogs.Messages)
    End Sub

    <Test>
    Public Sub GetIdFromCounterGivesZeroAndSaysSoWhenTheDatabaseIsUnreachable()
        Try
            ' Nothing listens on port 1 of the loopback address, so opening the connection fails
            ' within the three-second timeout. GetIdFromCounter then returns 0 and shows a single
            ' error message.
            sLocalConnection = "Data Source=127.0.0.1,1;Initial Catalog=QSReportsforSQL;User ID=sa;Password=QSReport1;Connect Timeout=3"
            Assert.AreEqual(0, GetIdFromCounter("CNS_REPORT"))
        Finally
            ' Restored in Finally so the following tests reach the real database.
            sLocalConnection = TestHost.ConnectionString
        End Try
        CollectionAssert.AreEqual({"Get ID error."}, Dialogs.Messages)
    End Sub

    <Test>
    Public Sub ConvertToSQLDateTimeWritesYearMonthDayAndTime()
        ' Under both cultures the month and day are written without leading zeros, the hour is on
        ' a 24-hour clock, and minutes and seconds use two digits. A value with no time part ends
        ' in 00:00:00.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Assert.AreEqual("2026-1-5 09:05:07", ConvertToSQLDateTime(New DateTime(2026, 1, 5, 9, 5, 7)))
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Assert.AreEqual("2026-1-5 21:05:07", ConvertToSQLDateTime(New DateTime(2026, 1, 5, 21, 5, 7)))
        Assert.AreEqual("2026-1-5 00:00:00", ConvertToSQLDateTime(New DateTime(2026, 1, 5)))
    End Sub
End Class
