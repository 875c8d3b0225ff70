Namespace My
    ' The start: My.Application runs Form1 as the main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Jfilm30.Form1
        End Sub
    End Class
End Namespace
