Imports Xunit

Public Class ConfigureTests

    <Fact>
    Public Sub NewSendTakesTheConfiguredLocalEndpointWithDefaultCredentialsUntilItMovesAway()
        Dim client As New Send()
        ' A new client is expected to start at the local endpoint with default credentials on, to
        ' keep them after a move to another localhost port written in another case, to drop them
        ' after a move to port 80, and not to get them back on returning to 8080.
        Assert.Equal("http://localhost:8080/Send.asmx", client.Url)
        Assert.True(client.UseDefaultCredentials)
        client.Url = "http://LocalHost:9000/Send.asmx"
        Assert.True(client.UseDefaultCredentials)
        client.Url = "http://localhost:80/Send.asmx"
        Assert.False(client.UseDefaultCredentials)
        client.Url = "http://localhost:8080/Send.asmx"
        Assert.False(client.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub CredentialsAssignedByTheCallerStayAcrossUrlChanges()
        Dim client As New Send()
        ' Credentials that the caller sets itself are expected to survive a move to a remote host.
        client.UseDefaultCredentials = True
        client.Url = "http://sms.example.org/Send.asmx"
        Assert.True(client.UseDefaultCredentials)
    End Sub
End Class
