Imports System.IO
Imports Xunit
Imports PrintDocumentSample

Public Class PrintDocumentSampleTests

    ''' <summary>Where the PDF printer (CUPS cups-pdf, the default printer) puts printed pages.</summary>
    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>A form holding a text of 300 numbered lines, and a count of the pages it produces.</summary>
    Private Shared Function Open(pages As List(Of Integer)) As Form1
        ' BeginPrint adds a 0 for each print job, and PrintPage adds one to the last entry. A
        ' print followed by a preview of five pages each therefore gives {5, 5}.
        Dim form As New Form1
        form.Show()
        form.TextBox1.Text = String.Join(vbCrLf, Enumerable.Range(1, 300).Select(Function(i) "Line " & i.ToString("000")))
        AddHandler form.PrintDocument1.BeginPrint, Sub() pages.Add(0)
        AddHandler form.PrintDocument1.PrintPage, Sub() pages(pages.Count - 1) += 1
        Return form
    End Function

    <Fact>
    Public Sub PrintThenPreviewGiveTheSamePagesEachFromTheTop()
        ' Print first: after a preview, Mono's PrintPreviewControl leaves its own print controller
        ' on the document, so a later Print sends nothing to the printer.
        Dim started = DateTime.Now.AddSeconds(-1)
        ' This collects one count per job, in the order the jobs run.
        Dim pages As New List(Of Integer)
        Ui.Run(Sub()
                   Using form = Open(pages)
                       ' Button2 prints, and the print dialog is answered OK.
                       Ui.Answering(Sub() form.Button2.PerformClick(), "OK")
                       ' Button3 previews, and the preview window is closed.
                       Ui.Answering(Sub() form.Button3.PerformClick(), "Close")
                   End Using
               End Sub)
        Assert.Equal(2, pages.Count)
        Assert.True(pages(0) > 1, "the text needs more than one page")
        ' The preview must render as many pages as the print did, so a second run starts again
        ' from the top.
        Assert.Equal(pages(0), pages(1))
        Dim pdf As String = Nothing
        ' This polls every half second for up to 60 seconds for a PDF written after the start
        ' time. The start time is set one second early to allow for timestamp rounding.
        Dim until = DateTime.Now.AddSeconds(60)
        Do While pdf Is Nothing AndAlso DateTime.Now < until
            Threading.Thread.Sleep(500)
            pdf = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder).FirstOrDefault(Function(f) File.GetLastWriteTime(f) > started), Nothing)
        Loop
        Assert.NotNull(pdf)
        ' The extra second lets the PDF finish being written before it is read.
        Threading.Thread.Sleep(1000)
        ' pdfinfo pads its "Pages:" field with spaces, and the page count must match the printed
        ' job.
        Assert.Contains("Pages:           " & pages(1), Ui.Output("pdfinfo", pdf))
        Dim text = Ui.Output("pdftotext", pdf, "-").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("Line 001", text.First().Trim())
        Assert.Contains("Line 300", text.Select(Function(t) t.Trim()))
        File.Delete(pdf)
    End Sub

    <Fact>
    Public Sub CancelInThePrintDialogPrintsNothing()
        Dim pages As New List(Of Integer)
        Ui.Run(Sub()
                   Using form = Open(pages)
                       ' Cancel must close the single dialog without starting a job, so no
                       ' BeginPrint fires and the list stays empty.
                       Dim shown = Ui.Answering(Sub() form.Button2.PerformClick(), "Cancel")
                       Assert.Single(shown)
                   End Using
               End Sub)
        Assert.Empty(pages)
    End Sub

    <Fact>
    Public Sub PageSetupOpensOnTheDocumentAndItsMarginsChangeThePages()
        Dim pages As New List(Of Integer)
        Ui.Run(Sub()
                   Using form = Open(pages)
                       ' A preview with the default margins records pages(0).
                       Ui.Answering(Sub() form.Button3.PerformClick(), "Close")
                       ' Button1 opens page setup. The dialog's top margin field is set to 100 and
                       ' confirmed with its OK button.
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick(),
                                                New Action(Of Form)(Sub(dialog)
                                                                        dialog.Controls.Find("textbox_top", True).Single().Text = "100"
                                                                        CType(dialog.Controls.Find("button_ok", True).Single(), Button).PerformClick()
                                                                    End Sub))
                       Assert.Single(shown)
                       Assert.Same(form.PrintDocument1, form.PageSetupDialog1.Document)
                                      ' Margins are in hundredths of an inch. The range matches
                                      ' 100 mm: 100 / 25.4 × 100 ≈ 393.7.
                                      Assert.InRange(form.PrintDocument1.DefaultPageSettings.Margins.Top, 393, 394)
                       ' A second preview records pages(1) with the larger top margin.
                       Ui.Answering(Sub() form.Button3.PerformClick(), "Close")
                   End Using
               End Sub)
        Assert.True(pages(1) > pages(0), "a larger margin leaves less room on each page")
    End Sub
End Class
