' A small working replacement of the SMS gateway's SOAP service that class Send calls (XML
' namespace http://cetix.de/SendSMS, binding SendSoap), so that the library runs on this
' machine. It is not the real gateway. Accounts come from web.config; credit, jobs and inboxes
' live in memory while the service runs. stubs/start.sh builds and serves it.
' Dates given as strings are read as yyyy-MM-dd HH:mm:ss (invariant culture; the time may be
' left out), and an empty string means now. Replies are plain text, one record a line: an
' accepted send answers "OK <job id>", an error "ERROR <reason>"; a failed login is a SOAP fault.
Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Each web method hands its credentials to Login, which builds the account table from the
''' "account:" app settings on its first call, throws on a bad login, and delivers every open job
''' whose send date has passed before it returns the account. The returned account then goes to
''' Submit, Inbox, ListJobs or Cancel. The string-date Submit overload parses the date and splits
''' recipients on ";" before passing them to the Date overload. Operations differ only in which
''' arguments fill a job's recipients, sender, text, data and types; binary ones join MsgType and
''' binTyp as types such as "5/6". Accounts and jobs live as long as the process, so jobs from all
''' callers share one id sequence.
''' </summary>
<WebService(Namespace:=Send.Ns)>
Public Class Send
    Inherits WebService

    Public Const Ns As String = "http://cetix.de/SendSMS"

    Private Class Account
        Public Password, Number As String
        Public Credit As Integer
        Public Inbox As New List(Of Message)
    End Class

    Private Class Message
        Public Time As Date
        Public Sender, Text As String
        Public Fetched As Boolean
    End Class

    Private Class Job
        Public Id As Integer
        Public Account As Account
        Public Recipients() As String
        Public Sender, Text, Data, Types As String
        Public SendDate As Date
        Public Status As String
    End Class

    Private Shared accounts As Dictionary(Of String, Account)
    Private Shared ReadOnly jobs As New List(Of Job)

    ' --- Sending -----------------------------------------------------------------------------

    <WebMethod, SoapRpcMethod(Ns & "/SendSimpleSMS", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function SendSimpleSMS(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String) As String
        Return Submit(Login(User, Password), Recipient, "", SMSText, "", "", "")
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendSimpleSMS2", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendSimpleSMS2(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String) As String
        Return Submit(Login(User, Password), Recipient, "", SMSText, "", "", "")
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendSimpleSMS3", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendSimpleSMS3(ByVal ID As String, ByVal USERNAME As String, ByVal PASSWORD As String, ByVal DESTADDR As String, ByVal SOURCEADDR As String, ByVal MESSAGE As String) As String
        Return Submit(Login(USERNAME, PASSWORD), DESTADDR, SOURCEADDR, MESSAGE, "", "", "")
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendSimpleSMS4", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendSimpleSMS4(ByVal USER As String, ByVal PASS As String, ByVal VON As String, ByVal AN As String, ByVal TEXT As String) As String
        Return Submit(Login(USER, PASS), AN, VON, TEXT, "", "", "")
    End Function

    <WebMethod, SoapRpcMethod(Ns & "/SendText", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function SendText(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String) As String
        Return Submit(Login(User, Password), Recipient, Sender, SMSText, "", SmsTyp, SendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendText2", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendText2(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String) As String
        Return Submit(Login(User, Password), Recipient, Sender, SMSText, "", SmsTyp, SendDate)
    End Function

    <WebMethod, SoapRpcMethod(Ns & "/SendSMS", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function SendSMS(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date) As String
        Return Submit(Login(User, Password), Recipient, Sender, SMSText, "", CStr(SmsTyp), SendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendSMS2", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendSMS2(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date) As String
        Return Submit(Login(User, Password), Recipient, Sender, SMSText, "", CStr(SmsTyp), SendDate)
    End Function

    ''' <summary>The serial names the account; the bytes are its recipients' numbers as text, separated by ";".</summary>
    <WebMethod, SoapRpcMethod(Ns & "/SMSCR", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function SMSCR(ByVal serial As String, ByVal password As String, ByVal caption As String, ByVal Msg As String, ByVal Sender As String, <SoapElement(DataType:="base64Binary")> ByVal bRecipient() As Byte, ByVal SendDate As Date, ByVal SmsTyp As Integer) As String
        Dim numbers As String = If(bRecipient Is Nothing, "", System.Text.Encoding.UTF8.GetString(bRecipient))
        Return Submit(Login(serial, password), numbers.Split(";"c), Sender, Msg, "", CStr(SmsTyp), SendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendBinURL", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendBinURL(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal URL As String, ByVal sendDate As Date) As String
        Return Submit(Login(User, Password), Split(Recipient, ";"), "", "", URL, MsgType & "/" & binTyp, sendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendBinData", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendBinData(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, <XmlElement(DataType:="base64Binary")> ByVal Data() As Byte, ByVal sendDate As Date) As String
        Return Submit(Login(User, Password), Split(Recipient, ";"), "", strMsg, Convert.ToBase64String(If(Data, New Byte() {})), MsgType & "/" & binTyp, sendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendBinData2", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendBinData2(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal Data As String, ByVal sendDate As String) As String
        Return Submit(Login(User, Password), Recipient, "", strMsg, Data, MsgType & "/" & binTyp, sendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendUDH", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendUDH(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal sendDate As String) As String
        Return Submit(Login(User, Password), Recipient, Sender, "", Data, "", sendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/WapPush", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function WapPush(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Text As String, ByVal Url As String, ByVal sendDate As String) As String
        Return Submit(Login(User, Password), Recipient, "", Text, Url, "", sendDate)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/SendMMS", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function SendMMS(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal SendDate As String) As String
        Return Submit(Login(User, Password), Recipient, Sender, "", Data, "", SendDate)
    End Function

    ' --- Balance -----------------------------------------------------------------------------

    <WebMethod, SoapDocumentMethod(Ns & "/QueryBalance", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function QueryBalance(ByVal User As String, ByVal Password As String) As String
        Return CStr(Login(User, Password).Credit)
    End Function

    <WebMethod, SoapRpcMethod(Ns & "/QueryBalance2", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function QueryBalance2(ByVal User As String, ByVal Password As String) As String
        Return CStr(Login(User, Password).Credit)
    End Function

    ' --- Received SMS ------------------------------------------------------------------------

    <WebMethod, SoapRpcMethod(Ns & "/RecivedSMS2", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function RecivedSMS2(ByVal User As String, ByVal Password As String, ByVal strLastDate As String) As String
        Return Inbox(Login(User, Password), strLastDate, "after")
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/RecivedSMS", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function RecivedSMS(ByVal User As String, ByVal Password As String, ByVal strLastDate As String) As String
        Return Inbox(Login(User, Password), strLastDate, "after")
    End Function

    <WebMethod, SoapRpcMethod(Ns & "/GetRecivedSMS2", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function GetRecivedSMS2(ByVal User As String, ByVal Password As String, ByVal SearchDate As String) As String
        Return Inbox(Login(User, Password), SearchDate, "on")
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/GetRecivedSMS", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetRecivedSMS(ByVal User As String, ByVal Password As String, ByVal SearchDate As String) As String
        Return Inbox(Login(User, Password), SearchDate, "on")
    End Function

    <WebMethod, SoapRpcMethod(Ns & "/GetNewRecivedSMS2", RequestNamespace:=Ns, ResponseNamespace:=Ns)>
    Public Function GetNewRecivedSMS2(ByVal User As String, ByVal Password As String) As String
        Return Inbox(Login(User, Password), "", "new")
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/GetNewRecivedSMS", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetNewRecivedSMS(ByVal User As String, ByVal Password As String) As String
        Return Inbox(Login(User, Password), "", "new")
    End Function

    ' --- Jobs --------------------------------------------------------------------------------

    <WebMethod, SoapDocumentMethod(Ns & "/GetJobs", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetJobs(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String) As String
        Return ListJobs(Login(User, Password), StartDate, EndDate, ";", "", False)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/GetJobs1", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetJobs1(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String) As String
        Return ListJobs(Login(User, Password), StartDate, EndDate, Trennzeichen, JobId, False)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/GetGetJobsWithStatusResult", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GetGetJobsWithStatusResult(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String) As String
        Return ListJobs(Login(User, Password), StartDate, EndDate, Trennzeichen, JobId, True)
    End Function

    <WebMethod, SoapDocumentMethod(Ns & "/StornoOpenJob", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function StornoOpenJob(ByVal User As String, ByVal Password As String, ByVal JobId As Integer) As String
        Return Cancel(Login(User, Password), JobId)
    End Function

    ' --- State, under one lock: every helper below is synchronized on the class ---------------

    ''' <summary>Reads the accounts from web.config on first use, checks the login and sends the jobs whose time has come.</summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Private Shared Function Login(ByVal user As String, ByVal password As String) As Account
        If accounts Is Nothing Then
            accounts = New Dictionary(Of String, Account)
            For Each key As String In System.Configuration.ConfigurationManager.AppSettings.AllKeys
                If key.StartsWith("account:") Then
                    Dim fields() As String = System.Configuration.ConfigurationManager.AppSettings(key).Split(";"c)
                    accounts.Add(key.Substring(8), New Account With {.Password = fields(0), .Number = fields(1), .Credit = CInt(fields(2))})
                End If
            Next
        End If
        Dim account As Account = Nothing
        If user Is Nothing OrElse Not accounts.TryGetValue(user, account) OrElse account.Password <> password Then
            Throw New SoapException("Login failed: unknown account or wrong password.", SoapException.ClientFaultCode)
        End If
        For Each job As Job In jobs
            If job.Status = "open" AndAlso job.SendDate <= Date.Now Then Deliver(job)
        Next
        Return account
    End Function

    ''' <summary>Stamps the message in whole seconds, as replies show it, so that it is not "after" its own shown time.</summary>
    Private Shared Sub Deliver(ByVal job As Job)
        job.Status = "sent"
        For Each number As String In job.Recipients
            For Each other As Account In accounts.Values
                If other.Number = number Then other.Inbox.Add(New Message With {.Time = New Date((Date.Now.Ticks \ TimeSpan.TicksPerSecond) * TimeSpan.TicksPerSecond), .Sender = job.Sender, .Text = If(job.Text <> "", job.Text, job.Data)})
            Next
        Next
    End Sub

    Private Shared Function TryParseDate(ByVal text As String, ByRef value As Date) As Boolean
        If String.IsNullOrEmpty(text) Then
            value = Date.Now
            Return True
        End If
        Return Date.TryParseExact(text, {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function

    Private Shared Function Submit(ByVal account As Account, ByVal recipients As String, ByVal sender As String, ByVal text As String, ByVal data As String, ByVal types As String, ByVal sendDate As String) As String
        Dim at As Date
        If Not TryParseDate(sendDate, at) Then Return "ERROR send date is not yyyy-MM-dd HH:mm:ss: " & sendDate
        Return Submit(account, Split(recipients, ";"), sender, text, data, types, at)
    End Function

    ''' <summary>One credit a recipient; the job is open until its send date, else sent at once.</summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Private Shared Function Submit(ByVal account As Account, ByVal recipients() As String, ByVal sender As String, ByVal text As String, ByVal data As String, ByVal types As String, ByVal sendDate As Date) As String
        Dim numbers() As String = (From r In If(recipients, New String() {}) Where Trim(r) <> "" Select Trim(r)).ToArray()
        If numbers.Length = 0 Then Return "ERROR no recipient given"
        If account.Credit < numbers.Length Then Return "ERROR too little credit: " & account.Credit & " for " & numbers.Length & " recipients"
        account.Credit -= numbers.Length
        Dim job As New Job With {.Id = jobs.Count + 1, .Account = account, .Recipients = numbers, .Sender = If(sender <> "", sender, account.Number),
            .Text = text, .Data = data, .Types = types, .SendDate = sendDate, .Status = "open"}
        jobs.Add(job)
        If sendDate <= Date.Now Then Deliver(job)
        Return "OK " & job.Id
    End Function

    ''' <summary>The account's messages received "after" the date, "on" its day, or "new": not fetched before.</summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Private Shared Function Inbox(ByVal account As Account, ByVal dateText As String, ByVal mode As String) As String
        Dim since As Date
        If Not TryParseDate(dateText, since) Then Return "ERROR date is not yyyy-MM-dd HH:mm:ss: " & dateText
        Dim lines As New List(Of String)
        For Each message As Message In account.Inbox
            If If(mode = "new", Not message.Fetched, If(mode = "on", message.Time.Date = since.Date, message.Time > since)) Then
                lines.Add(message.Time.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & ";" & message.Sender & ";" & message.Text)
                message.Fetched = message.Fetched OrElse mode = "new"
            End If
        Next
        Return String.Join(vbLf, lines)
    End Function

    ''' <summary>A line a job of the account whose send date lies between the two dates: id, send date, sender, recipients, text, data, types and, withStatus, the status.</summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Private Shared Function ListJobs(ByVal account As Account, ByVal startText As String, ByVal endText As String, ByVal separator As String, ByVal jobId As String, ByVal withStatus As Boolean) As String
        Dim first, last As Date
        If Not TryParseDate(startText, first) OrElse Not TryParseDate(endText, last) Then Return "ERROR dates are not yyyy-MM-dd HH:mm:ss: " & startText & ", " & endText
        Dim lines As New List(Of String)
        For Each job As Job In jobs
            If job.Account Is account AndAlso job.SendDate >= first AndAlso job.SendDate <= last AndAlso (String.IsNullOrEmpty(jobId) OrElse CStr(job.Id) = jobId) Then
                Dim fields As New List(Of String) From {CStr(job.Id), job.SendDate.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture), job.Sender, String.Join(",", job.Recipients), job.Text, job.Data, job.Types}
                If withStatus Then fields.Add(job.Status)
                lines.Add(String.Join(separator, fields))
            End If
        Next
        Return String.Join(vbLf, lines)
    End Function

    ''' <summary>Cancels an open job of the account and gives its credit back.</summary>
    <MethodImpl(MethodImplOptions.Synchronized)>
    Private Shared Function Cancel(ByVal account As Account, ByVal jobId As Integer) As String
        Dim job As Job = jobs.Find(Function(j) j.Id = jobId AndAlso j.Account Is account)
        If job Is Nothing Then Return "ERROR no job " & jobId & " of this account"
        If job.Status <> "open" Then Return "ERROR job " & jobId & " is " & job.Status & ", not open"
        job.Status = "cancelled"
        account.Credit += job.Recipients.Length
        Return "OK " & jobId
    End Function
End Class
