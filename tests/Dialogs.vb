' Answers the modal dialogs (MsgBox, InputBox, file and colour dialogs) that the program opens while
' a test runs, by finding the open dialog and filling it in, as a user would.
Public Module Dialogs

    ' Runs action; each modal dialog that opens meanwhile goes, in turn, to the next answer. A dialog
    ' beyond the answers is cancelled and fails the test, as does an answer left unused.
    Public Sub Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim unexpected As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If dialog.Modal AndAlso dialog.Visible AndAlso seen.Add(dialog) Then
                        If queue.Count > 0 Then
                            queue.Dequeue()(dialog)
                        Else
                            unexpected.Add(dialog.Text)
                            dialog.Close()
                        End If
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Assert.Empty(unexpected)
        Assert.Empty(queue)
    End Sub

    ' The controls of a form, and theirs, all the way down.
    Friend Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ' Clicks the dialog's button with that caption (Yes, No, OK, Cancel, Open, Save...).
    Public Function Click(ByVal caption As String) As Action(Of Form)
        Return Sub(dialog) Controls(dialog).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = caption).PerformClick()
    End Function

    ' Notes the message of a MsgBox into the list, then clicks its button.
    Public Function Read(ByVal messages As List(Of String), Optional ByVal caption As String = "OK") As Action(Of Form)
        Return Sub(dialog)
                   ' Mono's message box draws its text itself and holds it in msgbox_text.
                   messages.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialog)))
                   Click(caption)(dialog)
               End Sub
    End Function

    ' Types the text into an InputBox and clicks OK.
    Public Function Enter(ByVal text As String) As Action(Of Form)
        Return Sub(dialog)
                   Controls(dialog).OfType(Of TextBox).First().Text = text
                   Click("OK")(dialog)
               End Sub
    End Function

    ' Types a full path into a file dialog's name box and clicks its Open or Save button.
    Public Function PickFile(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   Controls(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = path
                   Controls(dialog).OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

End Module
