Imports Xunit
Imports ContextMenuStripSample

Public Class ContextMenuStripSampleTests

    ''' <summary>Right-clicks the text box, as the user opens the menu.</summary>
    Private Shared Sub RightClick(form As Form1)
        ' The press uses the right button at point (10, 10) with one click; the test below shows
        ' that this is the only press that builds the menu.
        Ui.Raise(form.RichTextBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0))
    End Sub

    ''' <summary>
    ''' Index 4 is the fifth entry, "サイズと色(&amp;F)". Its drop-down holds the size box at index 0 and
    ''' the colour list at index 1. Call this only after a right-click, because before that the
    ''' strip has no items.
    ''' </summary>
    Private Shared Function FormatItems(form As Form1) As ToolStripItemCollection
        Return CType(form.ContextMenuStrip1.Items(4), ToolStripMenuItem).DropDownItems
    End Function

    ''' <summary>
    ''' The text is set before Enter is pressed, so the key handler reads the new value. Enter goes
    ''' to the inner TextBox control, not to the ToolStripTextBox wrapper.
    ''' </summary>
    Private Shared Sub PressEnter(sizeBox As ToolStripTextBox, text As String)
        sizeBox.Text = text
        Ui.Raise(sizeBox.TextBox, "OnKeyDown", New KeyEventArgs(Keys.Return))
    End Sub

    <Fact>
    Public Sub RightClickBuildsTheMenuOnceAndLeftClickDoesNot()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' A left-button press must leave the menu unbuilt, so Items stays empty.
                       Ui.Raise(form.RichTextBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                       Assert.Empty(form.ContextMenuStrip1.Items)
                       ' The menu is opened twice on purpose. The next assertion expects exactly
                       ' five entries, so the second right-click must not add a second set.
                       RightClick(form)
                       RightClick(form)
                       ' The empty string is the separator at index 3, between paste and the
                       ' size-and-colour submenu.
                       Assert.Equal({"切り取り(&T)", "コピー(&C)", "貼り付け(&P)", "", "サイズと色(&F)"},
                                    form.ContextMenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray())
                       Assert.Same(form.ContextMenuStrip1, form.RichTextBox1.ContextMenuStrip)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteGoThroughTheClipboard()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       RightClick(form)
                       With form.ContextMenuStrip1
                           ' Cut, copy and paste are items 0, 1 and 2, in the order the first test
                           ' asserts.
                           Ui.CutCopyPaste(form.RichTextBox1, .Items(0), .Items(1), .Items(2))
                       End With
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SizeBoxSetsTheSelectionSizeOnlyForANumber()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "abc"
                       form.RichTextBox1.SelectAll()
                       RightClick(form)
                       Dim sizeBox = CType(FormatItems(form)(0), ToolStripTextBox)
                       ' When the menu is built, the size box is filled with the point size of the
                       ' current selection.
                       Assert.Equal(form.RichTextBox1.SelectionFont.Size.ToString(), sizeBox.Text)
                       ' The menu is shown so that the test can check whether each Enter closes
                       ' it.
                       form.ContextMenuStrip1.Show(form.RichTextBox1, New Point(5, 5))
                       ' Text that is not a number must change nothing: the selection keeps the
                       ' control's own font size and the menu stays open.
                       PressEnter(sizeBox, "大きく")
                       Assert.Equal(form.RichTextBox1.Font.Size, form.RichTextBox1.SelectionFont.Size)
                       Assert.True(form.ContextMenuStrip1.Visible)
                       ' A valid number applies the size, here 20 points, and closes the menu.
                       PressEnter(sizeBox, "20")
                       Assert.Equal(20.0F, form.RichTextBox1.SelectionFont.Size)
                       Assert.False(form.ContextMenuStrip1.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ColourListRecoloursAndThePlaceholderOnlyCloses()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.RichTextBox1.Text = "abc"
                       form.RichTextBox1.SelectAll()
                       RightClick(form)
                       Dim colours = CType(FormatItems(form)(1), ToolStripComboBox)
                       ' Index 0 is the placeholder entry, and it is selected when the menu is
                       ' built.
                       Assert.Equal(0, colours.SelectedIndex)
                       ' Indexes 3, 2 and 1 give red, blue and black in turn.
                       colours.SelectedIndex = 3
                       Assert.Equal(Color.Red.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       colours.SelectedIndex = 2
                       Assert.Equal(Color.Blue.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       colours.SelectedIndex = 1
                       Assert.Equal(Color.Black.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       ' The selection is left blue with the menu open. Choosing the placeholder
                       ' must then keep blue and only close the menu.
                       colours.SelectedIndex = 2
                       form.ContextMenuStrip1.Show(form.RichTextBox1, New Point(5, 5))
                       colours.SelectedIndex = 0
                       Assert.Equal(Color.Blue.ToArgb(), form.RichTextBox1.SelectionColor.ToArgb())
                       Assert.False(form.ContextMenuStrip1.Visible)
                   End Using
               End Sub)
    End Sub
End Class
