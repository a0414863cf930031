''' <summary>
''' The checks behind the main window: an address's format, its domain's mail server (DNS MX) and
''' that server's answer for the mailbox, and the check for a newer version of the program.
''' </summary>
Module SelfService

    ''' <summary>
    ''' True for one @ between a local part and a domain that holds a dot.
    ''' </summary>
    Public Function CheckEmailFormat(ByVal email As String) As Boolean
        Return Regex.IsMatch(email, "^[\w.+'-]+@[\w-]+(\.[\w-]+)+$")
    End Function

    ''' <summary>
    ''' The host of the domain's MX record with the lowest preference, or "" when the lookup fails
    ''' or finds none. The name server is the NameServer setting ("address:port"); empty means the
    ''' system's resolver.
    ''' </summary>
    Public Function GetMXServer(ByVal email As String) As String
        Try
            Dim nameServer As String = ConfigurationManager.AppSettings("NameServer")
            Dim lookup As LookupClient
            If String.IsNullOrEmpty(nameServer) Then
                lookup = New LookupClient()
            Else
                lookup = New LookupClient(IPAddress.Parse(nameServer.Split(":")(0)), CInt(nameServer.Split(":")(1)))
            End If

            Dim best = lookup.Query(email.Split("@")(1), QueryType.MX).Answers.MxRecords().OrderBy(Function(mx) mx.Preference).FirstOrDefault()
            If best Is Nothing Then
                Return ""
            End If
            Return best.Exchange.Value.TrimEnd(".")
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Asks the mail server on port 25 whether it takes the address as a recipient (HELO, MAIL
    ''' FROM, RCPT TO, QUIT), without sending a message. False when it refuses or cannot be
    ''' reached.
    ''' </summary>
    Public Function CheckEmailExists(ByVal email As String, ByVal mxServer As String) As Boolean
        Try
            Using client As New TcpClient(mxServer, 25)
                Dim reader As New StreamReader(client.GetStream())
                Dim writer As New StreamWriter(client.GetStream())
                writer.NewLine = vbCrLf
                writer.AutoFlush = True

                If Not SmtpReply(reader).StartsWith("220") Then Return False
                writer.WriteLine("HELO " & Dns.GetHostName())
                If Not SmtpReply(reader).StartsWith("250") Then Return False
                writer.WriteLine("MAIL FROM:<>")
                If Not SmtpReply(reader).StartsWith("250") Then Return False
                writer.WriteLine("RCPT TO:<" & email & ">")
                Dim exists As Boolean = SmtpReply(reader).StartsWith("2")
                writer.WriteLine("QUIT")
                Return exists
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads one reply, skipping the lines of a multiline one ("250-..."), and returns its last line.
    ''' </summary>
    Private Function SmtpReply(ByVal reader As StreamReader) As String
        Dim line As String = reader.ReadLine()
        Do While line IsNot Nothing AndAlso line.Length > 3 AndAlso line(3) = "-"
            line = reader.ReadLine()
        Loop
        Return If(line, "")
    End Function

    ''' <summary>
    ''' Downloads the latest version number from the UpdateUrl setting and compares it with this
    ''' program's. A newer version is always told; when silent, nothing else is.
    ''' </summary>
    Public Sub CheckLatestVer(ByVal silent As Boolean)
        Dim latest As Version = Nothing
        Try
            Using web As New WebClient()
                Version.TryParse(web.DownloadString(ConfigurationManager.AppSettings("UpdateUrl")).Trim, latest)
            End Using
        Catch
        End Try

        If latest IsNot Nothing AndAlso latest > My.Application.Info.Version Then
            MsgBox("A newer version " & latest.ToString & " is available, please download it from the homepage http://www.ElraVex.com/email-checker/.", MsgBoxStyle.Information)
        ElseIf Not silent Then
            If latest Is Nothing Then
                MsgBox("Cannot check the latest version now, please try again later.", MsgBoxStyle.Exclamation)
            Else
                MsgBox("You are using the latest version " & My.Application.Info.Version.ToString & ".", MsgBoxStyle.Information)
            End If
        End If
    End Sub

End Module
