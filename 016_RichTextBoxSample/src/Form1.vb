''' <summary>
''' Wraps RichTextBox1 in a small Windows Forms editor whose menu handlers act on the control's
''' current selection. File handlers load and save one fixed RTF file in the user's Documents
''' folder, and the edit handlers use the control's own clipboard methods. Each paragraph preset
''' sets indent, font and bullet together, so switching presets fully replaces the earlier style. A
''' clicked link opens only when it parses as an absolute http, https, ftp or mailto URI.
''' </summary>
Public Class Form1

    '-----------------------------------------------------

    'ファイルを開く  ※開くダイアログを作ると手間なので事前に作って置いたファイルを開いてます？
    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        ' The path is built the same way as in the save handler, so loading reads back exactly
        ' what saving wrote.
        Dim ファイル名 As String
        ファイル名 = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ファイル名 += "\RichTextSample.rtf"
        ' A missing or non-RTF file is reported in a message.
        Try
            RichTextBox1.LoadFile(ファイル名)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'ファイルの保存  ※保存ダイアログを作ると手間なので事前に作って事前に作って置いた場所にファイルを作成して保存？
    Private Sub 保存SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripMenuItem.Click
        Dim ファイル名 As String
        ファイル名 = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ファイル名 += "\RichTextSample.rtf"
        ' This writes RTF to the same fixed path and overwrites any earlier save.
        RichTextBox1.SaveFile(ファイル名)
    End Sub

    '「編集」からクリップボードを操作

    '「切り取る」
    Private Sub 切り取りTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切り取りTToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    '「コピー」
    Private Sub コピーCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピーCToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    '「貼り付け」
    Private Sub 貼り付けPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    '段落の設定

    '「見出し」
    Private Sub 見出しToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 見出しToolStripMenuItem.Click
        With RichTextBox1
            .SelectionIndent = 0  '開始位置
            ' The family comes from the control's base font, not the selection's, so any other
            ' family in the selection reverts to it.
            .SelectionFont = New Font(RichTextBox1.Font.Name, 12, FontStyle.Bold)
            .SelectionBullet = False
        End With
    End Sub

    '「本文」
    Private Sub 本文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 本文ToolStripMenuItem.Click
        With RichTextBox1
            ' The indents form levels: heading 0, body 10, bullet 20 pixels.
            .SelectionIndent = 10  '開始位置
            .SelectionFont = New Font(RichTextBox1.Font.Name, 9)
            .SelectionBullet = False
        End With
    End Sub

    '「箇条書き」
    Private Sub 箇条書きToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 箇条書きToolStripMenuItem.Click
        With RichTextBox1
            .SelectionIndent = 20
            .SelectionFont = New Font(RichTextBox1.Font.Name, 9)
            .SelectionBullet = True
        End With
    End Sub

    '文字色の設定

    '「赤」
    Private Sub 赤RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 赤RToolStripMenuItem.Click
        ' With no text selected, the colour applies to what is typed next at the caret.
        RichTextBox1.SelectionColor = Color.Red
    End Sub

    '「青」
    Private Sub 青SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 青SToolStripMenuItem.Click
        RichTextBox1.SelectionColor = Color.Blue
    End Sub

    '「黒」
    Private Sub 黒BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 黒BToolStripMenuItem.Click
        RichTextBox1.SelectionColor = Color.Black
    End Sub

    'クリックイベント
    Private Sub RichTextBox1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Dim リンク As Uri = Nothing
        ' Relative or malformed link text fails here, so nothing is launched.
        If Not Uri.TryCreate(e.LinkText, UriKind.Absolute, リンク) Then
            Return
        End If
        If リンク.Scheme = Uri.UriSchemeHttp OrElse
           リンク.Scheme = Uri.UriSchemeHttps OrElse
           リンク.Scheme = Uri.UriSchemeFtp OrElse
           リンク.Scheme = Uri.UriSchemeMailto Then
            Call System.Diagnostics.Process.Start(リンク.AbsoluteUri)
        End If
    End Sub

    '-----------------------------------------------------

End Class
