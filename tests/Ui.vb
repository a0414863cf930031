<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user does: Main shown on screen, and the dialogs it opens
''' answered by a timer while they wait.
''' </summary>
Module Ui

    Function ShowMain() As Main
        Dim form As New Main()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Clicks a toolbar button as the mouse does: Mono's PerformClick alone does not raise the
    ''' toolbar's ItemClicked, which Main handles.
    ''' </summary>
    Sub ClickToolbar(ByVal item As ToolStripItem)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item.Owner, {New ToolStripItemClickedEventArgs(item)})
    End Sub

    ''' <summary>
    ''' Runs open, answers the first modal dialog it shows with answer, and returns what answer read.
    ''' </summary>
    Function AnswerDialog(ByVal open As Action, ByVal answer As Func(Of Form, String)) As String
        Dim seen As String = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms
                                           If dialog.Modal Then
                                               timer.Stop()
                                               seen = answer(dialog)
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            open()
        End Using
        Return seen
    End Function

    ''' <summary>
    ''' Closes a message box and returns its text.
    ''' </summary>
    Function CloseMessage(ByVal box As Form) As String
        Dim text As String = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
        box.Close()
        Return text
    End Function

End Module
