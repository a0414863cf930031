''' <summary>
''' The main window checks one e-mail address in up to five steps and writes each step's progress
''' into a log box. It then shows OK or BAD with an icon and an explanation. The toolbar and Help
''' menu open web pages and pre-filled mail messages, run a version check, and show the About
''' dialog. WaitPrompt disables the form and shows a centred progress label. Each caller must
''' afterwards restore the cursor, re-enable the form and hide that label. Every handler reads
''' startPath to decide whether errors are swallowed.
''' </summary>
Public Class Main

    ''' <summary>
    ''' Captured when the form is built; each handler compares it with "*Debug" to choose its error
    ''' mode.
    ''' </summary>
    Private startPath As String = Application.StartupPath

    Private Sub bCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCheck.Click
        ' When the startup folder does not end in "Debug", a runtime error moves on to the next
        ' statement instead of raising, so the form is still re-enabled at the end.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim desc As String
        ' Trimmed, so input made only of spaces counts as empty in step 1.
        Dim email As String = tbEmail.Text.Trim
        desc = String.Empty
        ' Starts as False; each branch below sets it, and it alone decides OK or BAD.
        Dim bReal As Boolean
        Dim mxServer As String = String.Empty

        ' This disables the whole form, which stays unusable until the restore lines at the end of
        ' this handler.
        WaitPrompt("Now checking, please wait...")
        tbInteraction.Clear()

        '--1. Check email address input.
        tbInteraction.Text &= "1. Checking input..."
        If email.Length < 1 Then
            bReal = False
            desc = "Please input an email address to check."
            tbInteraction.Text &= "ERROR"
        Else
            tbInteraction.Text &= "OK" & vbNewLine

            '--2. Check email address format.
            tbInteraction.Text &= "2. Checking email address format..."
            If Not SelfService.CheckEmailFormat(email) Then
                bReal = False
                desc = "Invalid email address format."
                tbInteraction.Text &= "ERROR"
            Else
                tbInteraction.Text &= "OK" & vbNewLine

                '--NOTE: known unsupport yahoo.com, compuserve.com, rocketmail.com, dialnet.co.uk and so forth.

                '--3. Check whether the mx server supports checking email existing.
                tbInteraction.Text &= "3. Checking whether the email server supports email verifying...OK"
                If email.Split("@")(1).ToLower Like "yahoo.*" Then
                    bReal = True
                    desc = email.Split("@")(1).ToLower & " does not support email verifying, think of it as a valid mailbox."
                Else
                    ' These exact domains, like the pattern above, are reported as existing
                    ' without contacting any server. Their log therefore stops at step 3.
                    Select Case email.Split("@")(1).ToLower
                        Case "compuserve.com", "dialnet.co.uk", "rocketmail.com"
                            bReal = True
                            desc = email.Split("@")(1).ToLower & " does not support email verifying, think of it as a valid mailbox."
                        Case Else

                            tbInteraction.Text &= ControlChars.CrLf

                            '--4. Extract the mx server name.
                            tbInteraction.Text &= "4. Checking email domain name..."
                            ' An empty result is how a failed lookup is recognised here.
                            mxServer = SelfService.GetMXServer(email)
                            If mxServer.Length < 1 Then
                                bReal = False
                                desc = "Invalid email server or cannot connect to it in your network environment."
                                tbInteraction.Text &= "ERROR"
                            Else

                                tbInteraction.Text &= "OK" & ControlChars.CrLf

                                '--5. Check email address existing.
                                tbInteraction.Text &= "5. Checking email address existing..."
                                ' The log was cleared at the start, so the step-5 prompt appears
                                ' once. Replace puts the outcome right after it.
                                If SelfService.CheckEmailExists(email, mxServer) Then
                                    bReal = True
                                    desc = "Email address REALLY exists on " & email.Split("@")(1) & "."
                                    tbInteraction.Text = tbInteraction.Text.Replace("5. Checking email address existing...", "5. Checking email address existing...OK")
                                Else
                                    bReal = False
                                    desc = "Email address does NOT exists on " & email.Split("@")(1) & "."
                                    tbInteraction.Text = tbInteraction.Text.Replace("5. Checking email address existing...", "5. Checking email address existing...ERROR")
                                End If

                            End If
                    End Select
                End If
            End If
        End If

        ' pbOK and pbBad sit at the same location, so exactly one of them is made visible.
        If bReal Then
            lResult.Text = "OK"
            lResult.ForeColor = Color.Blue
            pbOK.Visible = True
            pbBad.Visible = False
        Else
            lResult.Text = "BAD"
            lResult.ForeColor = Color.Red
            pbOK.Visible = False
            pbBad.Visible = True
        End If

        lDesc.Text = desc

        tbInteraction.Text &= ControlChars.CrLf & ControlChars.CrLf & "Done."

        ' Focus returns to the address box; the last three lines undo WaitPrompt. Leaving any of
        ' them out keeps the form disabled or the wait cursor showing.
        tbEmail.Focus()
        Cursor.Current = Cursors.Default
        Me.Enabled = True
        lProgress.Visible = False

    End Sub

    Private Sub bEmpty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bEmpty.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        tbEmail.Text = ""
        tbEmail.Focus()
    End Sub

    ''' <summary>
    ''' Shows a prompt over the form and blocks input. Callers must undo each change themselves.
    ''' </summary>
    Private Sub WaitPrompt(ByVal prompt As String)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        With Me
            Cursor.Current = Cursors.WaitCursor
            .Enabled = False
            .lProgress.Visible = True
            .lProgress.Text = prompt
            ' Centres the label in the client area.
            .lProgress.Location = New Point((.ClientSize.Width - .lProgress.Width) / 2, (.ClientSize.Height - .lProgress.Height) / 2)
            .lProgress.BringToFront()
            ' Refresh paints the prompt at once, because the work that follows runs on this thread
            ' and no repaint happens until the handler returns.
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Only the two toolbar buttons are matched. Any other item, including the Help drop-down
    ''' button itself, does nothing.
    ''' </summary>
    Private Sub ToolbarClicked(ByRef tsi As ToolStripItem)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Select Case tsi.Name
            Case "tsbHome"
                Shell("explorer ""http://www.ElraVex.com/email-checker/""", AppWinStyle.NormalFocus)
            Case "tsbDonate"
                Shell("explorer ""https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID""", AppWinStyle.NormalFocus)
        End Select
    End Sub

    ''' <summary>
    ''' Every toolbar item click arrives here and is dispatched by item name.
    ''' </summary>
    Private Sub ts_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ts.ItemClicked
        ToolbarClicked(e.ClickedItem)
    End Sub

    Private Sub tsddb_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsddbHelp.DropDownItemClicked
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The menu is closed first, so it is not left open over a message box or the disabled
        ' form.
        tsddbHelp.HideDropDown()

        Select Case e.ClickedItem.Name
            Case "tsmiHome"
                Shell("explorer ""http://www.ElraVex.com/email-checker/""", AppWinStyle.NormalFocus)
            Case "tsmiSupport"
                ' The mailto link opens the default mail program with the subject and body filled
                ' in.
                System.Diagnostics.Process.Start("mailto:support@elravex.com?subject=Support request for Email Checker Basic.&body=" & _
                                                 "Hi, I have several questions about using Email Checker Basic as below, and want to get your support as soon as possible, thank you.")
            Case "tsmiReport"
                ' The report message is created only if the user answers OK.
                If MsgBox("If you encounter an unsupported email server," & vbNewLine & _
                          "please let us know, we will test it and add it to the known unsupported email servers list." & vbNewLine & vbNewLine & _
                          "Note: the unsupported email server means that checking any email address on it will always get 'Exists' or 'NOT Exists' result." & _
                          vbNewLine & vbNewLine & _
                          "Now, please click <OK> to report it.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    System.Diagnostics.Process.Start("mailto:support@elravex.com?subject=Report Unsupported Email Server - 'SERVER NAME HERE'")
                End If
            Case "tsmiCheckVersion"
                ' Uses the same pairing with WaitPrompt as the check button, followed by the same
                ' three restore steps.
                WaitPrompt("Checking update, please wait...")
                SelfService.CheckLatestVer(False)
                Cursor.Current = Cursors.Default
                Me.Enabled = True
                lProgress.Visible = False
            Case "tsmiRecommend"
                ' Inside the mailto text, %0A encodes line breaks and %25 encodes the percent
                ' sign.
                System.Diagnostics.Process.Start("mailto:?subject=Recommend 100%25 FREE software - Email Checker Basic: check if email address is really existing (from 'your name here').&body=" & _
                                                 "Hi,%0A%0AI'm using Email Checker Basic, it can check and verify whether the email address is valid (format or syntax) and really existing on the corresponding email server without sending. Usually, I use it to maintain a clean emailing list.%0A%0AYou should have a test!%0A%0A" & _
                                                 "Official page: http://www.ElraVex.com/email-checker%0A" & _
                                                 "Direct download: http://www.ElraVex.com/email-checker/email-checker-basic.zip")
            Case "tsmiAbout"
                ' Opened modally, so the main form waits until About closes.
                About.ShowDialog()
        End Select
    End Sub

End Class
