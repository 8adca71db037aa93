Imports Xunit
Imports TreeViewSample

Public Class TreeViewSampleTests

    ''' <summary>A tree 東京 (新宿) and 大阪, built through the menu.</summary>
    Private Shared Sub Build(form As Form1)
        ' Each click blocks while its modal input box is open. The Answering timer still ticks
        ' inside that modal loop and fills the boxes in order: 東京 first, then 大阪.
        Ui.Answering(Sub()
                         form.トップレベルに追加するTToolStripMenuItem.PerformClick()
                         form.トップレベルに追加するTToolStripMenuItem.PerformClick()
                     End Sub, "東京", "大阪")
        ' 東京 must be selected first, because the child is added under the selected node.
        form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
        Ui.Answering(Sub() form.選択項目の配下に追加するSToolStripMenuItem.PerformClick(), "新宿")
    End Sub

    <Fact>
    Public Sub AddsTopLevelAndChildNodesThroughInputBoxes()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       Dim shown = Ui.Answering(Sub() form.トップレベルに追加するTToolStripMenuItem.PerformClick(), "東京")
                       ' Caption is the dialog's title bar text.
                       Assert.Equal("ルートツリーノードの追加", shown.Single().Caption)
                       form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
                       shown = Ui.Answering(Sub() form.選択項目の配下に追加するSToolStripMenuItem.PerformClick(), "新宿")
                       ' For an input box, Text is its label prompt, which names the selected
                       ' node.
                       Assert.Equal("東京の配下に追加する項目を入力してください。", shown.Single().Text)
                       ' The explicit array makes Nothing a single reply, which cancels the box. A
                       ' bare Nothing would be taken as the whole reply array, and the queue would
                       ' receive a null. The next check shows that cancelling adds nothing.
                       Ui.Answering(Sub() form.トップレベルに追加するTToolStripMenuItem.PerformClick(), New Object() {Nothing})
                       Assert.Equal(1, form.TreeView1.Nodes.Count)
                       Assert.Equal("新宿", form.TreeView1.Nodes(0).Nodes(0).Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub WithNothingSelectedAddChildAndDeleteOnlyTellTheUser()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' Both message boxes are answered "OK", and shown records their texts in
                       ' the order they opened.
                       Dim shown = Ui.Answering(Sub()
                                                    form.選択項目の配下に追加するSToolStripMenuItem.PerformClick()
                                                    form.選択項目を削除するDToolStripMenuItem.PerformClick()
                                                End Sub, "OK", "OK")
                       Assert.Equal({"追加する個所の項目を選択してください。", "削除する項目を選択してください。"}, shown.Select(Function(s) s.Text).ToArray())
                       ' Neither command changes the tree when nothing is selected.
                       Assert.Equal(0, form.TreeView1.Nodes.Count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesTheBranchOnlyOnYes()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       Build(form)
                       form.TreeView1.SelectedNode = form.TreeView1.Nodes(0).Nodes(0)
                       ' The prompt uses the node's full path with the TreeView's "\" separator.
                       ' Answering "No" keeps the branch.
                       Dim shown = Ui.Answering(Sub() form.選択項目を削除するDToolStripMenuItem.PerformClick(), "No")
                       Assert.Equal("東京\新宿を削除しますか？", shown.Single().Text)
                       Assert.Equal(1, form.TreeView1.Nodes(0).Nodes.Count)
                       form.TreeView1.SelectedNode = form.TreeView1.Nodes(0)
                       ' Answering "Yes" on 東京 removes it together with its child 新宿.
                       Ui.Answering(Sub() form.選択項目を削除するDToolStripMenuItem.PerformClick(), "Yes")
                       Assert.Equal({"大阪"}, form.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpandCollapseAndConfirmWalkTheWholeTree()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       Build(form)
                       ' Button1 expands 東京 and Button2 collapses it again.
                       form.Button1.PerformClick()
                       Assert.True(form.TreeView1.Nodes(0).IsExpanded)
                       form.Button2.PerformClick()
                       Assert.False(form.TreeView1.Nodes(0).IsExpanded)
                       ' Button3 opens one message box per node, with parents before their
                       ' children: 東京, 東京\新宿 and then 大阪. It therefore needs three OKs.
                       Dim shown = Ui.Answering(Sub() form.Button3.PerformClick(), "OK", "OK", "OK")
                       Assert.Equal({"東京", "東京\新宿", "大阪"}, shown.Select(Function(s) s.Text).ToArray())
                   End Using
               End Sub)
    End Sub
End Class
