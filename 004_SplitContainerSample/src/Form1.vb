''' <summary>
''' Fills the list with three web addresses on load. Picking one sends the embedded browser to that
''' address. The link label collapses or expands the split container's list panel and rewrites its
''' own text to match.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'リストの内容を追加します
        ListBox1.Items.Add("http://gihyo.jp/book")
        ListBox1.Items.Add("http://www.yahoo.co.jp/")
        ListBox1.Items.Add("http://www.google.co.jp/")
    End Sub

    'リストボックスでの要素の選択が変わった場合
    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        'Webブラウザーのページに選択した内容を移動します
        WebBrowser1.Navigate(ListBox1.SelectedItem)
    End Sub

    'リストの表示/非表示の切り替え
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Panel1Collapsed is the only state checked. After each click, the label text names the
        ' action the next click will perform.
        If SplitContainer1.Panel1Collapsed Then
            '折り畳まれてる？展開する
            SplitContainer1.Panel1Collapsed = False
            LinkLabel1.Text = "<< リストを隠す "
        Else
            '展開されてる折り畳む
            SplitContainer1.Panel1Collapsed = True
            LinkLabel1.Text = ">> リストを表示する"
        End If
    End Sub
End Class
