' J25: Strumenti > Statistiche shows Form8 with the figures of Form1's script.
Public Class Statistics
    Inherits ProgramTest

    ''' <summary>
    ''' Sets two lines a page in Text5 before Stats runs, so page counts come from that setting; the
    ''' four Form8 labels are returned in order.
    ''' </summary>
    Private Function Figures(ByVal script As String) As String()
        Dim main = MainWindow()
        main.Text5.Text = "2"
        main.RichTextBox1.Text = script
        main.Stats.PerformClick()
        Dim stats = Forms.Form8
        Return {stats.Label1.Text, stats.Label2.Text, stats.Label3.Text, stats.Label4.Text}
    End Function

    <Fact>
    Public Sub ScriptOverThreePagesOfTwoLines()
        ' 53 letters plus 4 line feeds give 57 characters; the dashes count as words (5+2+1+3+1 =
        ' 12); 5 lines at 2 a page need 3 pages.
        Dim script = "INT. - CASA - GIORNO" & vbLf & "Anna entra." & vbLf & "ANNA" & vbLf & "Ciao a tutti." & vbLf & "Esce."
        Assert.Equal({"Caratteri: 57", "Parole: 12", "Righe: 5", "Pagine: 3"}, Figures(script))
    End Sub

    <Fact>
    Public Sub EmptyScriptHasOneLineOnOnePage()
        ' Even empty text counts as one line on one page.
        Assert.Equal({"Caratteri: 0", "Parole: 0", "Righe: 1", "Pagine: 1"}, Figures(""))
    End Sub
End Class
