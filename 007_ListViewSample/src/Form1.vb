''' <summary>
''' Fills a three-column country list with capital and currency at load, lets one button cycle the
''' display mode and another report the selected rows, whose sub-item indexes depend on the rows
''' built at load.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 見出しの作成
        ListView1.Columns.Add("国名", 100)
        ListView1.Columns.Add("首都", 80)
        ListView1.Columns.Add("通貨", 60)

        ' 項目の追加
        ListView1.Items.Add("日本", 0)
        ListView1.Items.Add("アメリカ合衆国", 1)
        ListView1.Items.Add("韓国", 2)

        ' 下位項目の追加
        ListView1.Items(0).SubItems.Add("東京")
        ListView1.Items(0).SubItems.Add("円")
        ListView1.Items(1).SubItems.Add("ワシントンD.C.")
        ListView1.Items(1).SubItems.Add("米ドル")
        ListView1.Items(2).SubItems.Add("ソウル")
        ListView1.Items(2).SubItems.Add("ウォン")

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' リストビューの画面構成の変更
        Select Case ListView1.View
            Case View.Details
                ListView1.View = View.LargeIcon
            Case View.LargeIcon
                ListView1.View = View.List
            Case View.List
                ListView1.View = View.SmallIcon
            Case View.SmallIcon
                ListView1.View = View.Details
        End Select

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' With nothing selected, the loop adds nothing and an empty message is shown.
        Dim msg As String = ""
        Dim i As Integer

        ' 選択されている項目の取得
        For i = 0 To ListView1.SelectedItems.Count - 1
            If msg <> "" Then msg = msg & vbCrLf
            ' Each row reads three sub-items, so an item with fewer than two added sub-items would
            ' throw here.
            msg = msg & ListView1.SelectedItems(i).SubItems(0).Text & ", "
            msg = msg & ListView1.SelectedItems(i).SubItems(1).Text & ", "
            msg = msg & ListView1.SelectedItems(i).SubItems(2).Text
        Next i

        ' 結果表示
        MessageBox.Show(msg, "確認")

    End Sub

End Class
