' The Tasti rapidi window (Form6) and the registration dialog (Form3), as Form1 uses them.
Public Class ShortcutsAndRegistration
    Inherits ProgramTest

    ' J18: Visualizza > Nascondi / Mostra la finestra Tasti rapidi.
    <Fact>
    Public Sub ShortcutsWindowHidesAndShowsAgain()
        Dim main = MainWindow()
        main.tr.PerformClick()
        Assert.Equal("&Mostra la finestra Tasti Rapidi", main.tr.Text)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is Jfilm30.Form6)
        main.tr.PerformClick()
        Assert.True(Forms.Form6.Visible)
        Assert.True(Forms.Form6.Label10.Visible)
    End Sub

    ' J28: ? > Registrazione opens with empty fields in Shareware.
    <Fact>
    Public Sub RegistrationDialogOpensEmptyInShareware()
        Dim main = MainWindow()
        Dim fields As String = Nothing
        Dialogs.Answering(Sub() main.mnu402.PerformClick(),
                          Sub(dialog)
                              Dim registration = DirectCast(dialog, Jfilm30.Form3)
                              fields = registration.Text2.Text & registration.Text1.Text
                              Dialogs.Click("OK")(dialog)
                          End Sub)
        Assert.Equal("", fields)
    End Sub
End Class
