''' <summary>
''' A status strip drives a WebBrowser control: its split button and menu items prompt for a URL, go
''' home, back or forward, or reload. After each completed document load, two status labels and
''' their tooltips show the page title and URL. Back and forward start disabled on load, and each
''' completed load then sets them from the browser's history flags.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ToolTipを表示する
        StatusStrip1.ShowItemToolTips = True
        '一番左のメニューにToolTipを設定
        ToolStripSplitButton1.ToolTipText = "ページの表示"
        '「戻る」と「進む」を無効にする
        戻るBToolStripMenuItem.Enabled = False
        進むNToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Clicking the button face, rather than its dropdown arrow, takes the same prompt path as the
    ''' menu item.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick(sender As Object, e As EventArgs) Handles ToolStripSplitButton1.ButtonClick
        'ページの表示
        ShowPage()
    End Sub

    Private Sub ページの表示PToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ページの表示PToolStripMenuItem.Click
        'ページの表示
        ShowPage()
    End Sub

    Private Sub ホームの表示HToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ホームの表示HToolStripMenuItem.Click
        'ホームの表示
        WebBrowser1.GoHome()
    End Sub

    Private Sub 戻るBToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 戻るBToolStripMenuItem.Click
        '戻る
        WebBrowser1.GoBack()
    End Sub

    Private Sub 進むNToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進むNToolStripMenuItem.Click
        '進む
        WebBrowser1.GoForward()
    End Sub

    Private Sub 更新UToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 更新UToolStripMenuItem.Click
        '更新
        WebBrowser1.Refresh()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        'タイトルを設定
        With ToolStripStatusLabel1
            ' The title is set first so the tooltip below reuses it, giving for example
            ' "<タイトル>Example" when the page title is "Example".
            .Text = WebBrowser1.DocumentTitle
            '一応ToolTipにもタイトルを設定しておく
            ' ToolTipが項目からはみ出す場合などに中身を読める
            .ToolTipText = "<タイトル>" & .Text
        End With
        ' - With ToolStripStatusLabel1  ここまで

        'URLを設定
        With ToolStripStatusLabel2
            .Text = WebBrowser1.Url.ToString
            '一応ToolTipにURLを設定しておく
            ' ToolTipが項目からはみ出す場合などに中身を読める
            .ToolTipText = "<URL>" & .Text
        End With
        ' - With ToolStripStatusLabel2  ここまで

        '「戻る」と「進む」を有効/無効にするかを設定
        戻るBToolStripMenuItem.Enabled = WebBrowser1.CanGoBack
        進むNToolStripMenuItem.Enabled = WebBrowser1.CanGoForward
    End Sub

    '***************************************************
    'ページを表示する
    '***************************************************
    Private Sub ShowPage()
        'URLを入力させる
        Dim url As String = ""
        url = InputBox("表示するページのURLを入力してください。",
                       "ページの表示",
                       "http://")

        ' キャンセルボタンが押されたときは何もしない（空になっている）
        If url <> "" Then
            ' Navigation is asynchronous; the labels and the back/forward states update later in
            ' DocumentCompleted, not here.
            WebBrowser1.Navigate(url)
        End If
    End Sub
End Class
