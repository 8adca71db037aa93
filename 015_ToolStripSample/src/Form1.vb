''' <summary>
''' A small rich-text editor: toolbar buttons cut, copy and paste through the RichTextBox's own
''' clipboard methods, a combo box sets the font size of the selection, and menu items recolour it.
''' Cut and Copy are enabled only while text is selected, and Paste is never disabled here.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ToolStripComboBox1にフォントサイズを格納
        Dim fs As String() = New String() {"8", "9", "10", "12", "16", "20", "24"}
        ToolStripComboBox1.Items.AddRange(fs)
        ToolStripComboBox1.Text = 9
    End Sub

    Private Sub RichTextBox1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        '選択された文字列を有効にする
        Dim f As Boolean = (RichTextBox1.SelectedText <> "")
        ToolStripButton1.Enabled = f
        ToolStripButton2.Enabled = f
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub ToolStripComboBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripComboBox1.KeyDown
        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Enter do not match here.
        If e.KeyData = Keys.Enter Then
            Dim fsize As Single

            'フォントサイズを取得
            If Single.TryParse(ToolStripComboBox1.Text, fsize) Then
                '選択範囲のフォントサイズを変更
                With RichTextBox1
                    ' SelectionFont is Nothing when the selection mixes fonts, so the control's
                    ' own font name is used instead; only the name is kept, so a bold selection
                    ' becomes regular.
                    Dim fname As String = If(.SelectionFont IsNot Nothing, .SelectionFont.Name, .Font.Name)
                    .SelectionFont = New Font(fname, fsize)
                    ' Moves focus from the toolbar back to the text box so typing continues there.
                    .Select()
                End With
            End If
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        'フォントサイズを変更
        With RichTextBox1
            Dim fname As String = If(.SelectionFont IsNot Nothing, .SelectionFont.Name, .Font.Name)
            ' The item text, such as "12", is converted implicitly to a Single size of 12 points.
            .SelectionFont = New Font(fname, ToolStripComboBox1.Text)
            .Select()
        End With
    End Sub

    Private Sub 赤色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 赤色ToolStripMenuItem.Click
        ' With no selection, the colour applies to text typed next at the caret.
        RichTextBox1.SelectionColor = Color.Red
    End Sub

    Private Sub 青色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 青色ToolStripMenuItem.Click
        RichTextBox1.SelectionColor = Color.Blue
    End Sub

    Private Sub 黒色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黒色ToolStripMenuItem.Click
        RichTextBox1.SelectionColor = Color.Black
    End Sub
End Class
