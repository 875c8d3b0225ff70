Imports System.Drawing.Printing

' J7 and J8: the preview and the print of Form1's script through SampleFrame's one PrintDocument.
Public Class PrintPreview
    Inherits ProgramTest

    ' J7 is licensed: the test begins behind the check, as Form1_Load enables it with a licence.
    <Fact>
    Public Sub LongScriptPreviewsOnItsPagesAndPrintsTheSame()
        Dim main = MainWindow()
        ' These three steps repeat the licensed state that Form1_Load sets, and they also enable
        ' the page-setup preview menu.
        main.StatusBar2.Items(4).Text = "Jfilm 3"
        main.impopag.Enabled = True
        main.RichTextBox1.MaxLength = 500000
        ' 150 numbered lines joined by line feeds make sure the preview needs more than one page.
        main.RichTextBox1.Text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(n) "Riga " & n & " della sceneggiatura."))
        Dim frame = Forms.SampleFrame
        Dim printed As New List(Of Integer), onPrinter As New List(Of Boolean)
        ' stampato is private to SampleFrame, so it is read by reflection once for every page the
        ' PrintDocument produces.
        Dim stampato = GetType(Jfilm30.SampleFrame).GetField("stampato", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        AddHandler frame.PrintDocument1.PrintPage, Sub(sender, e)
                                                                 printed.Add(CInt(stampato.GetValue(frame)))
                                                                 ' IsPreview is false only when a page goes to the
                                                                 ' printer and not to the preview.
                                                                 onPrinter.Add(Not frame.PrintDocument1.PrintController.IsPreview)
                                                             End Sub
        Dim previewed As Integer(), shown As Integer
        Dialogs.Answering(Sub() main.impopag.PerformClick(),
                          Sub(dialog)
                              ' DoEvents lets the preview control render its pages before they are
                              ' counted.
                              Application.DoEvents()
                              ' page_infos is a private field of Mono's PrintPreviewControl, and
                              ' its length is the number of pages shown.
                              Dim pages = GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                              shown = DirectCast(pages.GetValue(frame.PrintPreviewControl1), PreviewPageInfo()).Length
                              previewed = printed.ToArray()
                              ' The preview's records are cleared, so the lists hold only the
                              ' pages printed by Command1.
                              printed.Clear()
                              onPrinter.Clear()
                              frame.Command1.PerformClick()
                              frame.Close()
                          End Sub)
        Assert.True(shown > 1)
        Assert.Equal(previewed.Length, shown)
        ' The last recorded value equals the script's length, so the whole text reached the final
        ' page.
        Assert.Equal(Len(main.RichTextBox1.Text), previewed.Last())
        ' The print must break its pages at exactly the same points as the preview.
        Assert.Equal(previewed, printed.ToArray())
        Assert.All(onPrinter, Sub(printer) Assert.True(printer))
    End Sub

    ' J8: File > Imposta stampante; the preview and print then use the printer set there.
    <Fact>
    Public Sub PrinterSetupReachesThePreview()
        Dim main = MainWindow()
        Dialogs.Answering(Sub() main.impostamp.PerformClick(),
                          Sub(dialog)
                              ' The first NumericUpDown inside a group box of the printer dialog
                              ' is set to 2 before OK.
                              dialog.Controls.OfType(Of GroupBox).SelectMany(Function(g) g.Controls.OfType(Of NumericUpDown)).First().Value = 2
                              Dialogs.Click("OK")(dialog)
                          End Sub)
        main.StatusBar2.Items(4).Text = "Jfilm 3"
        main.impopag.Enabled = True
        Dim copies As Short
        Dialogs.Answering(Sub() main.impopag.PerformClick(),
                          Sub(dialog)
                              ' The copy count is read from SampleFrame's PrintDocument while the
                              ' preview dialog is open.
                              copies = Forms.SampleFrame.PrintDocument1.PrinterSettings.Copies
                              dialog.Close()
                          End Sub)
        Assert.Equal(2S, copies)
    End Sub
End Class
