''' <summary>
''' Lets the user browse with a menu-driven form: the user types a URL into an input dialog to open
''' it in WebBrowser1, saves the current page's address into ToolStripComboBox1, and picks a saved
''' entry from that combo box to reopen it in the same browser.
''' </summary>
Public Class Form1

    'Web閲覧メニュー【ページの表示】クリック時の処理
    Private Sub ページの表示OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ページの表示OToolStripMenuItem.Click

        ' InputBox returns an empty string on Cancel, so the check below skips navigation then.
        Dim url As String = ""

        'ユーザーが入力したURLを取得
        url = InputBox("表示するページのURLを入力してください。", "ページの表示", "http://")

        'urlが空文字でない場合
        If url <> "" Then

            'ブラウザにURLを指定して表示する
            WebBrowser1.Navigate(url)
        End If
    End Sub

    'Web閲覧メニュー【このページをリストに追加】クリック時の処理
    Private Sub このページをリストに追加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles このページをリストに追加AToolStripMenuItem.Click

        ' Stays empty when no page has loaded yet, so nothing is added.
        Dim url As String = ""

        'ブラウザに表示されているページのアドレスを取得
        If WebBrowser1.Url IsNot Nothing Then
            ' Duplicates are not checked, so saving the same page twice lists it twice.
            url = WebBrowser1.Url.ToString
        End If

        'urlが空文字でない場合
        If url <> "" Then

            'コンボボックスにURLを追加する
            ToolStripComboBox1.Items.Add(url)
        End If
    End Sub

    '終了メニュー【終了】クリック時の処理
    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click

        'アプリケーションを終了する
        Application.Exit()
    End Sub

    'コンボボックスのインデックス値が変わったときの処理
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        'ブラウザにURLを指定して表示する
        WebBrowser1.Navigate(ToolStripComboBox1.SelectedItem.ToString)
    End Sub
End Class
