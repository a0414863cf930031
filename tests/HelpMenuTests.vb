''' <summary>
''' Help > Check Latest Version against the version file that stubs/start serves, and Help > About.
''' </summary>
Public Class HelpMenuTests

    ''' <summary>
    ''' Points the UpdateUrl setting elsewhere and returns the one it had. Mono's RefreshSection
    ''' reloads nothing, so the setting is changed where Mono keeps the loaded configuration.
    ''' </summary>
    Private Function SetUpdateUrl(ByVal url As String) As String
        ' Reaches the runtime's private configSystem field and its Configuration property, so it
        ' breaks if those internal names change. The new value is changed only in memory, and
        ' CheckLatestVer's next AppSettings lookup reads it.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
        Dim system As Object = GetType(ConfigurationManager).GetField("configSystem", flags).GetValue(Nothing)
        Dim config As Configuration = system.GetType().GetProperty("Configuration", flags).GetValue(system)
        Dim before As String = config.AppSettings.Settings("UpdateUrl").Value
        config.AppSettings.Settings("UpdateUrl").Value = url
        Return before
    End Function

    Private Function CheckVersion() As String
        Using form As Main = ShowMain()
            ' The MsgBox blocks inside the click until AnswerDialog's timer closes it. The
            ' "latest" and "cannot check" texts only appear when the menu item runs CheckLatestVer
            ' not silent.
            Dim message As String = AnswerDialog(Sub() form.tsmiCheckVersion.PerformClick(), AddressOf CloseMessage)
            Assert.True(form.Enabled)
            Return message
        End Using
    End Function

    <Fact>
    Sub SameVersionIsTheLatest()
        Assert.Equal("You are using the latest version 1.0.0.0.", CheckVersion())
    End Sub

    <Fact>
    Sub NewerVersionIsTold()
        Dim newer As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/update/newer.txt")
        File.WriteAllText(newer, "9.9.0.0" & vbLf)
        Dim before As String = SetUpdateUrl("http://127.0.0.1:8053/newer.txt")
        Try
            Assert.Equal("A newer version 9.9.0.0 is available, please download it from the homepage http://www.ElraVex.com/email-checker/.", CheckVersion())
        Finally
            ' Restoring the setting and deleting the file keeps later tests on the original update
            ' file.
            SetUpdateUrl(before)
            File.Delete(newer)
        End Try
    End Sub

    <Fact>
    Sub NoAnswerCannotCheck()
        ' Nothing should answer on port 9, so DownloadString throws, latest stays Nothing, and the
        ' "cannot check" message follows.
        Dim before As String = SetUpdateUrl("http://127.0.0.1:9/version.txt")
        Try
            Assert.Equal("Cannot check the latest version now, please try again later.", CheckVersion())
        Finally
            SetUpdateUrl(before)
        End Try
    End Sub

    <Fact>
    Sub AboutShowsTheProgramAndOKCloses()
        Using form As Main = ShowMain()
            Dim shown As String = AnswerDialog(Sub() form.tsmiAbout.PerformClick(),
                                               Function(dialog As Form)
                                                   Dim about As About = DirectCast(dialog, About)
                                                   about.bOK.PerformClick()
                                                   Return about.lProduct.Text & " " & about.lVersion.Text
                                               End Function)
            Assert.Equal("Email Checker Basic Version 1.0.0.0", shown)
            ' This assumes the menu opens the default About instance.
            Assert.False(My.Forms.About.Visible)
        End Using
    End Sub

End Class
