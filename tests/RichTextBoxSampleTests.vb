Imports System.IO
Imports Xunit
Imports RichTextBoxSample

Public Class RichTextBoxSampleTests

    ''' <summary>The file 開く and 保存 use; MONO_IOMAP=all puts it in the documents folder.</summary>
    Private Shared ReadOnly SampleFile As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "RichTextSample.rtf")

    ''' <summary>Runs body with the sample file moved out of the way, and puts it back after.</summary>
    Private Shared Sub WithoutSampleFile(body As Action)
        ' Any existing sample file is moved to a ".kept" name so the test starts without it.
        Dim kept = SampleFile & ".kept"
        If File.Exists(SampleFile) Then File.Move(SampleFile, kept)
        Try
            Ui.Run(body)
        Finally
            ' Whatever file the test wrote is deleted before the kept one is moved back, so the
            ' move cannot find its target taken.
            File.Delete(SampleFile)
            If File.Exists(kept) Then File.Move(kept, SampleFile)
        End Try
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsBackTheStyledText()
        WithoutSampleFile(Sub()
                              Using form As New Form1
                                  form.Show()
                                  form.RichTextBox1.Text = "Title"
                                  form.RichTextBox1.SelectAll()
                                  ' The text is made red before saving, so the reopened file can
                                  ' be checked for the colour as well as the text.
                                  form.赤RToolStripMenuItem.PerformClick()
                                  form.保存SToolStripMenuItem.PerformClick()
                                  ' The saved file must be RTF, not plain text.
                                  Assert.StartsWith("{\rtf", File.ReadAllText(SampleFile))
                                  ' Clearing first means any text seen after 開く came from the
                                  ' file.
                                  form.RichTextBox1.Clear()
                                  form.開くOToolStripMenuItem.PerformClick()
                                  ' TrimEnd allows for a trailing newline in the loaded text.
                                  Assert.Equal("Title", form.RichTextBox1.Text.TrimEnd())
                                  ' The first character must come back red.
                                  form.RichTextBox1.Select(0, 1)
                                  Assert.Equal(Color.Red.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                              End Using
                          End Sub)
    End Sub

    <Fact>
    Public Sub OpenWithNoSavedFileShowsTheError()
        WithoutSampleFile(Sub()
                              Using form As New Form1
                                  form.Show()
                                  ' With no file, 開く shows exactly one message, and that message
                                  ' names the file.
                                  Dim shown = Ui.Answering(Sub() form.開くOToolStripMenuItem.PerformClick(), "OK")
                                  Assert.Contains("RichTextSample.rtf", shown.Single().Text)
                              End Using
                          End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboard()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' The menu items are passed as cut, copy and paste, in that order.
                       Ui.CutCopyPaste(form.RichTextBox1, form.切り取りTToolStripMenuItem, form.コピーCToolStripMenuItem, form.貼り付けPToolStripMenuItem)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub StylesSetTheSelectionFont()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "text"
                       form.RichTextBox1.SelectAll()
                       ' 見出し gives 12 points bold, and 本文 gives 9 points regular.
                       form.見出しToolStripMenuItem.PerformClick()
                       Assert.Equal({12, 1}, Style(form))
                       form.本文ToolStripMenuItem.PerformClick()
                       Assert.Equal({9, 0}, Style(form))
                       form.見出しToolStripMenuItem.PerformClick()
                       ' 箇条書き applied after 見出し sets the font back to 9 points regular.
                       form.箇条書きToolStripMenuItem.PerformClick()
                       Assert.Equal({9, 0}, Style(form))
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Point size and boldness of the selection. Mono's RichTextBox keeps no paragraph indent or
    ''' bullet (SelectionIndent and SelectionBullet read back 0 and False), so only the font is checked.
    ''' </summary>
    Private Shared Function Style(form As Form1) As Integer()
        With form.RichTextBox1
            ' The size is rounded to a whole number, and bold is given as 1 or 0, so the result
            ' compares with integer arrays.
            Return {CInt(.SelectionFont.Size), If(.SelectionFont.Bold, 1, 0)}
        End With
    End Function

    <Fact>
    Public Sub ColoursRecolourTheSelection()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "text"
                       form.RichTextBox1.SelectAll()
                       ' 青 and then 黒 recolour the whole selection.
                       form.青SToolStripMenuItem.PerformClick()
                       Assert.Equal(Color.Blue.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       form.黒BToolStripMenuItem.PerformClick()
                       Assert.Equal(Color.Black.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AWebLinkIsHandedToTheSystemAndOtherSchemesAreIgnored()
        ' Mono's Process.Start first runs the address as a program path relative to the current
        ' folder (its xdg-open fallback never runs in Mono 6.8): a program at that path writes
        ' down what it was handed.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' The script appends its own $0 to this file, one line per run.
        Dim record = Path.Combine(folder, "record.txt")
        ' Path.Combine makes "http:" a folder, so the script sits at http:/localhost/page under
        ' the temporary folder.
        Dim handler = Path.Combine(folder, "http:", "localhost", "page")
        Directory.CreateDirectory(Path.GetDirectoryName(handler))
        File.WriteAllText(handler, "#!/bin/sh" & vbLf & "echo ""$0"" >> " & record & vbLf)
        ' chmod makes the script executable. Waiting for chmod to exit makes sure the script can
        ' run before any link is clicked.
        Process.Start("chmod", "+x " & handler).WaitForExit()
        Dim before = Environment.CurrentDirectory
        ' The current folder is switched so that a relative path resolves inside the temporary
        ' folder. It is put back in Finally.
        Environment.CurrentDirectory = folder
        Try
            Ui.Run(Sub()
                       Using form As New Form1
                           form.Show()
                           ' The file link must be ignored. It is raised first so that a run of it
                           ' would appear before the web link's line.
                           Ui.Raise(form.RichTextBox1, "OnLinkClicked", New LinkClickedEventArgs("file:///etc/hosts"))
                           Ui.Raise(form.RichTextBox1, "OnLinkClicked", New LinkClickedEventArgs("http://localhost/page"))
                       End Using
                   End Sub)
            Dim until = DateTime.Now.AddSeconds(10)
            ' This polls every 100 ms for up to ten seconds, because the script runs in a separate
            ' process.
            Do Until File.Exists(record) OrElse DateTime.Now > until
                Threading.Thread.Sleep(100)
            Loop
            ' The script reports the address resolved against the folder, with its double slash
            ' kept. Exactly one line shows that the file link ran nothing.
            Assert.Equal({handler.Replace("http:", "http:/")}, File.ReadAllLines(record))
        Finally
            Environment.CurrentDirectory = before
            ' Deleting the folder recursively removes the script and the record.
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
