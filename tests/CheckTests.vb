''' <summary>
''' Check Now, Empty, Homepage and Make Donation on the main window, against the stand-ins that stubs/start runs.
''' </summary>
Public Class CheckTests

    ''' <summary>
    ''' Shows Main, types the address and clicks Check Now, then returns the still-open form so the
    ''' caller's Using disposes it. Each test asserts straight after PerformClick, so it relies on
    ''' the whole check finishing inside the click.
    ''' </summary>
    Private Function Check(ByVal email As String) As Main
        Dim form As Main = ShowMain()
        form.tbEmail.Text = email
        form.bCheck.PerformClick()
        Return form
    End Function

    <Fact>
    Sub EmptyAddressStopsAtStepOne()
        ' A whitespace-only address must stop before step 2: the log holds no "2." and the window
        ' is left enabled.
        Using form As Main = Check("   ")
            Assert.Equal("BAD", form.lResult.Text)
            Assert.Equal("Please input an email address to check.", form.lDesc.Text)
            Assert.DoesNotContain("2.", form.tbInteraction.Text)
            Assert.True(form.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ListedMailboxExists()
        ' The lowest-preference MX of example.test is localhost, as SelfServiceTests checks. So
        ' CheckEmailExists talks to whatever answers on localhost port 25, which must accept alice
        ' and refuse bob for these two tests.
        Using form As Main = Check("alice@example.test")
            Assert.Equal("OK", form.lResult.Text)
            Assert.Equal("Email address REALLY exists on example.test.", form.lDesc.Text)
            Assert.Contains("5. Checking email address existing...OK", form.tbInteraction.Text)
            Assert.True(form.pbOK.Visible)
        End Using
    End Sub

    <Fact>
    Sub UnlistedMailboxDoesNotExist()
        Using form As Main = Check("bob@example.test")
            Assert.Equal("BAD", form.lResult.Text)
            Assert.Equal("Email address does NOT exists on example.test.", form.lDesc.Text)
            Assert.Contains("5. Checking email address existing...ERROR", form.tbInteraction.Text)
        End Using
    End Sub

    <Fact>
    Sub MalformedAddressIsRefused()
        Using form As Main = Check("alice.example.test")
            Assert.Equal("BAD", form.lResult.Text)
            Assert.Equal("Invalid email address format.", form.lDesc.Text)
        End Using
    End Sub

    <Fact>
    Sub DomainWithoutMXGivesServerMessage()
        ' With no MX record, GetMXServer returns "", and the log must show step 4 as ERROR.
        Using form As Main = Check("alice@nomx.test")
            Assert.Equal("BAD", form.lResult.Text)
            Assert.Equal("Invalid email server or cannot connect to it in your network environment.", form.lDesc.Text)
            Assert.Contains("4. Checking email domain name...ERROR", form.tbInteraction.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("someone@yahoo.com")>
    <InlineData("someone@CompuServe.com")>
    Sub UnverifiableDomainsAreTakenAsValid(ByVal email As String)
        ' These domains must skip the server steps entirely: step 4 never appears in the log, yet
        ' the result is OK.
        Using form As Main = Check(email)
            Assert.Equal("OK", form.lResult.Text)
            Assert.EndsWith(" does not support email verifying, think of it as a valid mailbox.", form.lDesc.Text)
            Assert.DoesNotContain("4.", form.tbInteraction.Text)
        End Using
    End Sub

    <Fact>
    Sub EmptyClearsTheAddress()
        Using form As Main = ShowMain()
            form.tbEmail.Text = "alice@example.test"
            form.bEmpty.PerformClick()
            Assert.Equal("", form.tbEmail.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("tsbHome", "http://www.ElraVex.com/email-checker/")>
    <InlineData("tsbDonate", "https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")>
    Sub ToolbarLinksGoToTheBrowser(ByVal button As String, ByVal url As String)
        ' The opened link is seen through a log file in the temp folder. It is deleted first so a
        ' file from an earlier run cannot pass the test.
        Dim log As String = Path.Combine(Path.GetTempPath(), "explorer.log")
        File.Delete(log)
        Using form As Main = ShowMain()
            ' Main handles the toolbar's ItemClicked, so the click goes through ClickToolbar
            ' rather than PerformClick.
            ClickToolbar(form.ts.Items(button))
            ' The test waits up to 50 × 100 ms = 5 s. If the file never appears, ReadAllText
            ' throws and the test fails.
            For wait As Integer = 1 To 50
                If File.Exists(log) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal(url, File.ReadAllText(log).Trim())
        End Using
    End Sub

End Class
