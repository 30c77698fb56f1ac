' Example: a caller of the library. Usage: ACCOUNT PASSWORD RECIPIENT[;RECIPIENT...] TEXT
' Queries the balance, sends the text, lists today's jobs and fetches the new received SMS.
Module Program
    Sub Main(ByVal args() As String)
        If args.Length < 4 Then
            Console.WriteLine("Usage: ACCOUNT PASSWORD RECIPIENT[;RECIPIENT...] TEXT")
            Return
        End If
        Dim client As New Send()
        Dim today As String = Date.Today.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
        Console.WriteLine("Balance: " & client.QueryBalance(args(0), args(1)))
        Console.WriteLine("Sent: " & client.SendSimpleSMS2(args(0), args(1), args(2), args(3)))
        Console.WriteLine("Today's jobs:" & vbLf & client.GetJobs(args(0), args(1), today, Date.Today.AddDays(1).ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)))
        Console.WriteLine("New received SMS:" & vbLf & client.GetNewRecivedSMS(args(0), args(1)))
    End Sub
End Module
