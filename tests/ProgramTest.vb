' Runs each test in a working folder of its own, where the program's c:\ paths land (MONO_IOMAP),
' and closes the program's forms afterwards.
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "jfilm-test-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly before As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "c:"))
        ' Mono's file dialogs reopen the last folder, else the Desktop: one of them must exist, or
        ' the dialog stops on a message box.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Environment.CurrentDirectory = Folder
    End Sub

    Friend ReadOnly Property Forms As Jfilm30.My.MyProject.MyForms
        Get
            Return Jfilm30.My.MyProject.Forms
        End Get
    End Property

    ' Form1 as the program makes it (My.Forms), shown so that Form1_Load runs.
    Friend Function MainWindow() As Jfilm30.Form1
        Return Shown(Forms.Form1)
    End Function

    ' A form shown without a modal loop, once its Load has run.
    Friend Shared Function Shown(Of T As Form)(ByVal f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Raises a control's own event (key or mouse), as the control does when the user acts on it.
    Friend Shared Sub Raise(ByVal c As Object, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Behind the licence check, disposing Form1 would ask to save or End the test run.
            If TypeOf f Is Jfilm30.Form1 Then DirectCast(f, Jfilm30.Form1).StatusBar2.Items(4).Text = "Shareware"
            f.Dispose()
        Next
        Environment.CurrentDirectory = before
        Directory.Delete(Folder, True)
    End Sub
End Class
