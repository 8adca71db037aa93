''' <summary>
''' Keeps a list box of unique, non-empty entries, starting with three preset items. Button1 inserts
''' the text box's text before the selected entry, or appends it when nothing is selected, and
''' Button2 removes the selected entry.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim itms() As String = {"札幌", "仙台", "横浜"}
        ListBox1.Items.AddRange(itms)
    End Sub

    '追加するアイテムがListBoxに入っていないか調べるプロシージャ
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim additem As String = TextBox1.Text
        If additem = "" Then
            MessageBox.Show("追加項目が未入力です。", "追加項目の挿入")
            Exit Sub
        End If

        ' FindStringExact returns -1 only when no item matches the whole text, ignoring case, so
        ' repeated entries are rejected.
        If ListBox1.FindStringExact(additem) = -1 Then
            Dim index As Integer = ListBox1.SelectedIndex
            If index = -1 Then
                ListBox1.Items.Add(additem)
            Else
                ' The new item takes the selected slot and pushes the selected item down one
                ' place. Clearing the selection makes the next addition append unless the user
                ' selects again.
                ListBox1.Items.Insert(index, additem)
                ListBox1.ClearSelected()
            End If
        Else
            MessageBox.Show("すでに登録されています。", "追加項目の挿入")
        End If

    End Sub

    '削除するアイテムが選択されているか調べるプロシージャ
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim index As Integer = ListBox1.SelectedIndex
        If index = -1 Then
            MessageBox.Show("項目が選択されていません。", "選択項目の削除")
        Else
            ListBox1.Items.RemoveAt(index)
        End If

    End Sub

End Class
