Imports System.Globalization
Imports System.Net
Imports System.Threading
Imports System.Web.Services.Protocols
Imports Xunit

''' <summary>
''' Each job of Send, called as a caller calls it, against the replacement service that
''' stubs/start.sh serves at the endpoint of the default setting. Every test uses texts of its own
''' and compares credit before and after, so neither order nor earlier runs matter.
''' </summary>
Public Class ServiceTests

    ''' <summary>
    ''' The tests take these to be the configured numbers of accounts alice, bob and carol: an empty
    ''' sender shows alice's number, and a message reaches bob's inbox only because Bob's number is
    ''' among the recipients.
    ''' </summary>
    Private Const Alice As String = "4917000000001", Bob As String = "4917000000002", Carol As String = "4917000000003"
    Private ReadOnly client As New Send()
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own tag; contains and
    ''' does-not-contain checks on the shared inboxes and job lists then see only that test's texts.
    ''' </summary>
    Private ReadOnly tag As String = Guid.NewGuid().ToString("N")

    Private Shared Function Stamp(ByVal value As Date) As String
        ' Invariant culture keeps the digits and separators in the form the service's exact-format
        ' parse accepts, whatever the machine culture.
        Return value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    Private Function Balance() As Integer
        Return CInt(client.QueryBalance("alice", "alice-pw"))
    End Function

    Private Shared Function JobId(ByVal reply As String) As Integer
        ' An "ERROR ..." reply fails the test here; "OK 12" gives 12.
        Assert.StartsWith("OK ", reply)
        Return CInt(reply.Substring(3))
    End Function

    Private Function BobsMessagesToday() As String
        ' A stamp of today at 00:00:00 still picks every message of today, because the "on" mode
        ' compares only calendar days.
        Return client.GetRecivedSMS("bob", "bob-pw", Stamp(Date.Today))
    End Function

    Private Function JobLine(ByVal id As Integer) As String
        ' The window from yesterday to three days ahead covers jobs sent now and jobs scheduled
        ' two days ahead; the id filter leaves at most one line, with "|" between fields and the
        ' status last.
        Return client.GetGetJobsWithStatusResult("alice", "alice-pw", Stamp(Date.Today.AddDays(-1)), Stamp(Date.Today.AddDays(3)), "|", CStr(id))
    End Function

    <Fact>
    Public Sub SimpleSmsOfEachOperationReachesTheRecipient()
        Dim before As Integer = Balance()
        JobId(client.SendSimpleSMS("alice", "alice-pw", Bob, tag & " simple"))
        JobId(client.SendSimpleSMS2("alice", "alice-pw", Bob, tag & " simple2"))
        JobId(client.SendSimpleSMS3("7", "alice", "alice-pw", Bob, "Shop", tag & " simple3"))
        JobId(client.SendSimpleSMS4("alice", "alice-pw", "Shop", Bob, tag & " simple4"))
        ' Each of the four sends has one recipient, so it costs one credit.
        Assert.Equal(before - 4, Balance())
        Dim inbox As String = BobsMessagesToday()
        ' Appending a line break to both the inbox and the searched text makes " simple" match
        ' only as a whole message, not as the start of " simple2".
        Assert.Contains(";" & Alice & ";" & tag & " simple" & vbLf, inbox & vbLf)
        Assert.Contains(";" & Alice & ";" & tag & " simple2", inbox)
        ' SendSimpleSMS3 and SendSimpleSMS4 pass "Shop" as sender, so it replaces alice's number
        ' in Bob's inbox.
        Assert.Contains(";Shop;" & tag & " simple3", inbox)
        Assert.Contains(";Shop;" & tag & " simple4", inbox)
    End Sub

    <Fact>
    Public Sub TextWithCaptionSenderTypeAndSendDate()
        ' Two days ahead at 09:00 lies after every possible now, so this job stays open; its line
        ' shows an empty data field between text and type.
        Dim later As String = Stamp(Date.Today.AddDays(2).AddHours(9))
        Dim openJob As Integer = JobId(client.SendText("alice", "alice-pw", "Caption", "Shop", Bob, tag & " text", "2", later))
        Assert.Equal(openJob & "|" & later & "|Shop|" & Bob & "|" & tag & " text||2|open", JobLine(openJob))
        Dim sentJob As Integer = JobId(client.SendText2("alice", "alice-pw", "Caption", "Shop", Bob, tag & " text2", "3", ""))
        ' An empty send date means now, so this job is delivered at once.
        Assert.EndsWith("|3|sent", JobLine(sentJob))
        Assert.Contains(";Shop;" & tag & " text2", BobsMessagesToday())
        ' The open job must not have reached Bob yet; the line-break trick keeps " text" from
        ' matching inside " text2".
        Assert.DoesNotContain(tag & " text" & vbLf, BobsMessagesToday() & vbLf)
    End Sub

    <Fact>
    Public Sub OneTextToSeveralRecipientsCostsACreditEach()
        Dim before As Integer = Balance()
        JobId(client.SendSMS("alice", "alice-pw", "Caption", "", New String() {Bob, Carol}, tag & " sms", 1, Date.Now))
        JobId(client.SendSMS2("alice", "alice-pw", "Caption", "", New String() {Bob, Carol, Alice}, tag & " sms2", 1, Date.Now))
        Dim id As Integer = JobId(client.SMSCR("alice", "alice-pw", "Caption", tag & " smscr", "", System.Text.Encoding.UTF8.GetBytes(Bob & ";" & Carol), Date.Now, 4))
        ' Two recipients, then three, then two cost 7 credits; SendSMS2 may include alice herself.
        Assert.Equal(before - 7, Balance())
        ' In a job line the recipients are joined by ",", apart from the field separator.
        Assert.Contains(Bob & "," & Carol & "|" & tag & " smscr||4|sent", JobLine(id))
        Dim inbox As String = BobsMessagesToday()
        Assert.Contains(tag & " sms" & vbLf, inbox & vbLf)
        Assert.Contains(tag & " sms2", inbox)
        Assert.Contains(tag & " smscr", inbox)
    End Sub

    <Fact>
    Public Sub BinaryContentIsStoredAsGiven()
        Dim data As Byte() = {0, 1, 2, 250, 255}
        ' SendBinURL leaves the text empty, puts the URL in the data field and stores the types as
        ' "5/6".
        Assert.Contains("||http://example.org/" & tag & "|5/6|", JobLine(JobId(client.SendBinURL("alice", "alice-pw", Bob, 5, 6, "http://example.org/" & tag, Date.Now))))
        ' SendBinData's byte array comes back base64-encoded in the data field, while
        ' SendBinData2's data string below stays as given.
        Assert.Contains("|" & tag & " bin|AAEC+v8=|5/6|", JobLine(JobId(client.SendBinData("alice", "alice-pw", Bob, tag & " bin", 5, 6, data, Date.Now))))
        Assert.Contains("|" & tag & " bin2|0A0B|7/8|", JobLine(JobId(client.SendBinData2("alice", "alice-pw", Bob, tag & " bin2", 7, 8, "0A0B", ""))))
        ' SendUDH puts its data after an empty text field and leaves the types empty, so the line
        ' ends in "||" before the status.
        Assert.Contains("|Shop|" & Bob & "||" & tag & "udh||", JobLine(JobId(client.SendUDH("alice", "alice-pw", Bob, "Shop", tag & "udh", ""))))
    End Sub

    <Fact>
    Public Sub WapPushCarriesTextAndLink()
        Dim id As Integer = JobId(client.WapPush("alice", "alice-pw", Bob, tag & " wap", "http://example.org/wap", ""))
        ' WapPush keeps the text and the link in separate fields; the inbox shows the text, since
        ' a non-empty text wins over the data.
        Assert.Contains("|" & tag & " wap|http://example.org/wap||sent", JobLine(id))
        Assert.Contains(tag & " wap", BobsMessagesToday())
    End Sub

    <Fact>
    Public Sub MmsCarriesItsData()
        Dim id As Integer = JobId(client.SendMMS("alice", "alice-pw", Bob, "Shop", tag & "mms", ""))
        ' SendMMS carries its content only as data, so both the text and the types fields are
        ' empty.
        Assert.Contains("|Shop|" & Bob & "||" & tag & "mms||sent", JobLine(id))
    End Sub

    <Fact>
    Public Sub BalanceOfBothOperationsFallsWithASend()
        ' Both balance operations read the same credit, so they must agree before the send and
        ' both fall by one after it.
        Dim before As Integer = CInt(client.QueryBalance2("alice", "alice-pw"))
        Assert.Equal(before, Balance())
        JobId(client.SendSimpleSMS2("alice", "alice-pw", Bob, tag))
        Assert.Equal(CStr(before - 1), client.QueryBalance2("alice", "alice-pw"))
    End Sub

    <Fact>
    Public Sub ReceivedSmsArrivesInTheRecipientsInboxAndIsNewOnlyOnce()
        ' A start one minute in the past is sure to lie before the delivery stamp of the message
        ' sent next.
        Dim since As String = Stamp(Date.Now.AddMinutes(-1))
        JobId(client.SendSimpleSMS2("alice", "alice-pw", Bob, tag & " first"))
        For Each inbox As String In {client.RecivedSMS("bob", "bob-pw", since), client.RecivedSMS2("bob", "bob-pw", since),
                                     BobsMessagesToday(), client.GetRecivedSMS2("bob", "bob-pw", Stamp(Date.Today))}
            Assert.Contains(";" & Alice & ";" & tag & " first", inbox)
        Next
        ' A start one minute ahead lies after the message, so "after" must leave it out.
        Assert.DoesNotContain(tag, client.RecivedSMS("bob", "bob-pw", Stamp(Date.Now.AddMinutes(1))))
        ' Takes the timestamp as the inbox shows it, in whole seconds, for the next check.
        Dim shown As String = client.RecivedSMS("bob", "bob-pw", since).Split(vbLf(0)).Last(Function(l) l.Contains(tag & " first")).Split(";"c)(0)
        ' "After" is strict, so asking from the message's own shown time must leave that message
        ' out.
        Assert.DoesNotContain(tag & " first", client.RecivedSMS2("bob", "bob-pw", shown))
        ' Yesterday's day does not match a message delivered today.
        Assert.DoesNotContain(tag, client.GetRecivedSMS("bob", "bob-pw", Stamp(Date.Today.AddDays(-1))))
        ' The earlier "after" and "on" reads do not mark messages as fetched, so the first text is
        ' still new here; this read marks it.
        Assert.Contains(tag & " first", client.GetNewRecivedSMS("bob", "bob-pw"))
        JobId(client.SendSimpleSMS2("alice", "alice-pw", Bob, tag & " second"))
        Dim newer As String = client.GetNewRecivedSMS2("bob", "bob-pw")
        Assert.Contains(tag & " second", newer)
        Assert.DoesNotContain(tag & " first", newer)
        ' Both texts have now been fetched once, so a third read finds nothing of this test.
        Assert.DoesNotContain(tag, client.GetNewRecivedSMS("bob", "bob-pw"))
    End Sub

    <Fact>
    Public Sub JobsAreListedWithSeparatorAndStatus()
        Dim id As Integer = JobId(client.SendSimpleSMS2("alice", "alice-pw", Bob, tag & " job"))
        Dim first As String = Stamp(Date.Today), last As String = Stamp(Date.Today.AddDays(1))
        ' GetJobs uses ";" as separator, so the id is followed by ";".
        Assert.Contains(id & ";", client.GetJobs("alice", "alice-pw", first, last))
        ' A window that ends yesterday cannot hold a job sent today.
        Assert.DoesNotContain(tag, client.GetJobs("alice", "alice-pw", Stamp(Date.Today.AddDays(-2)), Stamp(Date.Today.AddDays(-1))))
        ' Jobs are listed only for the account that sent them, so bob sees none of alice's.
        Assert.DoesNotContain(tag, client.GetJobs("bob", "bob-pw", first, last))
        Dim line As String = client.GetJobs1("alice", "alice-pw", first, last, "#", CStr(id))
        ' The pattern is id, date, alice's number as the default sender, Bob, text, then empty
        ' data and types fields, with no status field.
        Assert.Matches("^" & id & "#[-0-9: ]+#" & Alice & "#" & Bob & "#" & tag & " job##$", line)
        ' The status variant differs only by one more field appended.
        Assert.Equal(line & "#sent", client.GetGetJobsWithStatusResult("alice", "alice-pw", first, last, "#", CStr(id)))
    End Sub

    <Fact>
    Public Sub CancellingAnOpenJobGivesItsCreditBack()
        Dim before As Integer = Balance()
        ' One recipient string holding two numbers is split on ";", and a send date two days ahead
        ' keeps the job open, so the charge is 2.
        Dim id As Integer = JobId(client.SendText2("alice", "alice-pw", "", "", Bob & ";" & Carol, tag, "", Stamp(Date.Today.AddDays(2))))
        Assert.Equal(before - 2, Balance())
        Assert.Equal("OK " & id, client.StornoOpenJob("alice", "alice-pw", id))
        Assert.Equal(before, Balance())
        ' Cancelling gives back the credit, and the job stays listed with status "cancelled".
        Assert.EndsWith("|cancelled", JobLine(id))
    End Sub

    <Fact>
    Public Sub AsyncCallRaisesItsCompletedEventAndCanBeCancelled()
        Dim done As New ManualResetEvent(False), reply As SendSimpleSMS2CompletedEventArgs = Nothing
        AddHandler client.SendSimpleSMS2Completed, Sub(sender, e)
                                                     reply = e
                                                     done.Set()
                                                 End Sub
        client.SendSimpleSMS2Async("alice", "alice-pw", Bob, tag & " async", "state")
        Assert.True(done.WaitOne(30000))
        ' The user state given to the async call comes back unchanged in the event arguments.
        Assert.Equal("state", reply.UserState)
        ' Looks up the job line by its id and the default ";" separator, to prove that the async
        ' send was stored and not only answered.
        Assert.Contains(tag & " async", client.GetJobs("alice", "alice-pw", Stamp(Date.Today), Stamp(Date.Today.AddDays(1))).Split(vbLf(0)).First(Function(l) l.StartsWith(CStr(JobId(reply.Result)) & ";")))
        done.Reset()
        Dim cancelled As QueryBalanceCompletedEventArgs = Nothing
        AddHandler client.QueryBalanceCompleted, Sub(sender, e)
                                                     cancelled = e
                                                     done.Set()
                                                 End Sub
        ' Port 0 lets the system pick a free port; the listener accepts connections but never
        ' answers, so the next call stays pending until it is cancelled.
        Dim silent As New Sockets.TcpListener(IPAddress.Loopback, 0)
        silent.Start()
        client.Url = "http://localhost:" & CType(silent.LocalEndpoint, IPEndPoint).Port & "/Send.asmx"
        client.QueryBalanceAsync("alice", "alice-pw", "cancel me")
        ' Cancelling with the same user state ends that pending call; the completed event still
        ' fires, with Cancelled set.
        client.CancelAsync("cancel me")
        Assert.True(done.WaitOne(30000))
        Assert.True(cancelled.Cancelled)
        ' Reading Result from cancelled event arguments throws instead of returning a value.
        Assert.Throws(Of InvalidOperationException)(Function() cancelled.Result)
        silent.Stop()
    End Sub

    <Fact>
    Public Sub ErrorsReachTheCaller()
        ' A failed login reaches the client as a SOAP fault, for a wrong password as well as for
        ' an unknown account.
        Assert.Throws(Of SoapException)(Function() client.QueryBalance("alice", "wrong"))
        Assert.Throws(Of SoapException)(Function() client.SMSCR("nobody", "alice-pw", "", "", "", New Byte() {}, Date.Now, 0))
        Dim before As Integer = Balance()
        ' " ; " trims down to no recipient, so the service refuses the send and charges nothing.
        Assert.StartsWith("ERROR", client.SendSimpleSMS2("alice", "alice-pw", " ; ", tag))
        Assert.Equal(before, Balance())
        ' The test takes carol's configured credit to be 1, too little for two recipients, so her
        ' balance must stay unchanged.
        Assert.StartsWith("ERROR", client.SendSMS2("carol", "carol-pw", "", "", New String() {Alice, Bob}, tag, 0, Date.Now))
        Assert.Equal("1", client.QueryBalance("carol", "carol-pw"))
        Dim sent As Integer = JobId(client.SendSimpleSMS2("alice", "alice-pw", Carol, tag))
        ' A job sent at once is no longer open, so it cannot be cancelled, and bob cannot cancel
        ' alice's job at all.
        Assert.StartsWith("ERROR", client.StornoOpenJob("alice", "alice-pw", sent))
        Assert.StartsWith("ERROR", client.StornoOpenJob("bob", "bob-pw", sent))
        client.Url = "http://localhost:1/Send.asmx"
        ' The test expects no service on port 1, so the call fails in transport as a WebException
        ' rather than as a SOAP fault.
        Assert.Throws(Of WebException)(Function() client.QueryBalance("alice", "alice-pw"))
    End Sub
End Class
