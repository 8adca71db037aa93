Imports Xunit
Imports ToolStripSample

Public Class ToolStripSampleTests

    ''' <summary>
    ''' Types into the size box and then raises the protected OnKeyDown with Enter, found by
    ''' reflection, just as a key press would.
    ''' </summary>
    Private Shared Sub PressEnter(form As Form1, text As String)
        form.ToolStripComboBox1.Text = text
        ' OnKeyDown is raised on the hosted ComboBox control, not on the ToolStripComboBox that
        ' wraps it.
        Ui.Raise(form.ToolStripComboBox1.ComboBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    <Fact>
    Public Sub OffersSizesEightToTwentyFourStartingAtNine()
        ' Ui.Run runs the body on its own STA thread, which the clipboard test needs, and rethrows
        ' any assertion failure on the test thread.
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' The index of each size in this list matters later: SelectedIndex 6 means
                       ' "24".
                       Assert.Equal({"8", "9", "10", "12", "16", "20", "24"}, form.ToolStripComboBox1.Items.Cast(Of String).ToArray())
                       Assert.Equal("9", form.ToolStripComboBox1.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CutAndCopyAreEnabledOnlyWithASelection()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "dog cat"
                       ' SelectAll: Mono's Select(start, length) reports the change before the length is set.
                       form.RichTextBox1.SelectAll()
                       ' Button1 and Button2 are cut and copy, in the same order they are passed
                       ' to CutCopyPaste.
                       Assert.True(form.ToolStripButton1.Enabled AndAlso form.ToolStripButton2.Enabled)
                       ' A zero length leaves only a caret and no selection, so both buttons must
                       ' turn off again.
                       form.RichTextBox1.Select(1, 0)
                       Assert.False(form.ToolStripButton1.Enabled OrElse form.ToolStripButton2.Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboard()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' The helper copies "dog", cuts "cat" and pastes it at the start, checking
                       ' both the clipboard and the text after each click.
                       Ui.CutCopyPaste(form.RichTextBox1, form.ToolStripButton1, form.ToolStripButton2, form.ToolStripButton3)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EnterSetsTheSizeOnlyForANumberAndChoosingSetsIt()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "text"
                       form.RichTextBox1.SelectAll()
                       Dim before = form.RichTextBox1.SelectionFont.Size
                       ' "big" is not a number, so pressing Enter must leave the selected font
                       ' size unchanged.
                       PressEnter(form, "big")
                       Assert.Equal(before, form.RichTextBox1.SelectionFont.Size)
                       PressEnter(form, "14")
                       Assert.Equal(14.0F, form.RichTextBox1.SelectionFont.Size)
                       ' Choosing an item sets the size without Enter; index 6 is "24".
                       form.ToolStripComboBox1.SelectedIndex = 6
                       Assert.Equal(24.0F, form.RichTextBox1.SelectionFont.Size)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ColourItemsRecolourTheSelection()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "text"
                       form.RichTextBox1.SelectAll()
                       form.赤色ToolStripMenuItem.PerformClick()
                       ' The test compares ToArgb because Color equality also compares names, and
                       ' a named Color.Red is not equal to an unnamed colour with the same ARGB
                       ' value.
                       Assert.Equal(Color.Red.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       form.青色ToolStripMenuItem.PerformClick()
                       Assert.Equal(Color.Blue.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       form.黒色ToolStripMenuItem.PerformClick()
                       Assert.Equal(Color.Black.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                   End Using
               End Sub)
    End Sub
End Class
