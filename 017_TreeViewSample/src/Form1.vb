''' <summary>
''' Form1 lets the user build and inspect the nodes of TreeView1 through a context menu and three
''' buttons. The menu handlers add a root node, add a child under the selected node, or delete the
''' selected node after a Yes/No confirmation. The last two need a selection and stop with a message
''' when there is none. Button1 and Button2 expand or collapse every node. Button3 passes each
''' top-level node to ShowNodePath, which recursively shows every node's full path in a modal
''' message box. All state lives in TreeView1 itself, and the handlers share no fields.
''' </summary>
Public Class Form1

#Region "トップレベルに追加するTToolStripMenuItem_Click イベント（コンテキストメニュー）"

    ''' <summary>
    ''' トップレベルに追加するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub トップレベルに追加するTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles トップレベルに追加するTToolStripMenuItem.Click

        ' InputBox returns an empty string on Cancel, so Cancel and an empty entry both add
        ' nothing. Any non-empty text is added as is, including whitespace or text that repeats an
        ' existing node's text.
        Dim strAddNodeText = ""

        '追加するTreeNodeに表示する文字列の入力
        strAddNodeText = InputBox("トップレベルに追加する項目を入力してください。", "ルートツリーノードの追加")

        'キャンセルされていないか
        If strAddNodeText <> "" Then
            'Treeにノードを追加
            Me.TreeView1.Nodes.Add(strAddNodeText)
        End If
    End Sub
#End Region

#Region "選択項目の配下に追加するSToolStripMenuItem_Click イベント（コンテキストメニュー）"

    ''' <summary>
    ''' 選択項目の配下に追加するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 選択項目の配下に追加するSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択項目の配下に追加するSToolStripMenuItem.Click

        '追加するTreeNodeに表示する文字列
        Dim strAddNodeText = ""

        '追加する項目を選択しているかのチェック
        If Me.TreeView1.SelectedNode Is Nothing Then
            ' With no selection there is no parent to add under, so the handler only shows this
            ' message and never opens the input prompt.
            System.Windows.Forms.MessageBox.Show("追加する個所の項目を選択してください。", _
                                                 "子ノードの追加")
        Else
            '追加対象のノードの配下にノードを追加
            '現在選択している枝の親の文字列を取得（タイトル表示に使用）
            Dim strTitle As String = Me.TreeView1.SelectedNode.Text

            '追加するtreenodeに表示する文字列の入力
            strAddNodeText = InputBox(strTitle + "の配下に追加する項目を入力してください。", _
                                      "子ノードの追加")

            '追加する文字が入力されているか（キャンセルされてない）
            If strAddNodeText <> "" Then
                'Treeに選択されているノードの子ノードを追加
                Me.TreeView1.SelectedNode.Nodes.Add(strAddNodeText)
            End If
        End If
    End Sub
#End Region

#Region "選択項目を削除するDToolStripMenuItem_Click イベント（コンテキストメニュー）"

    ''' <summary>
    ''' 選択項目を削除するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 選択項目を削除するDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 選択項目を削除するDToolStripMenuItem.Click

        '削除する項目を選択しているかのチェック
        If Me.TreeView1.SelectedNode Is Nothing Then
            ' With no selection there is nothing to remove, so only this message is shown and no
            ' confirmation is asked.
            System.Windows.Forms.MessageBox.Show("削除する項目を選択してください。", _
                                                 "選択項目の削除")
        Else
            '現在選択している枝のパスを取得
            Dim strTitle As String = Me.TreeView1.SelectedNode.FullPath

            '選択されているノードを削除するかを確認
            Dim dr As DialogResult
            ' FullPath joins the texts of the node and its ancestors with the tree's
            ' PathSeparator. For example, child "B" under root "A" shows as "A\B" with the default
            ' separator, so the user sees exactly which branch will go.
            dr = System.Windows.Forms.MessageBox.Show(strTitle + "を削除しますか？", _
                                                      "選択項目の削除", _
                                                      MessageBoxButtons.YesNo)

            'Yesが選択された
            If dr = Windows.Forms.DialogResult.Yes Then
                ' Remove detaches the node together with all of its descendants, so confirming
                ' deletes the whole subtree, not just one entry.
                Me.TreeView1.SelectedNode.Remove()
            End If
        End If
    End Sub
#End Region

#Region "展開 クリックイベント"

    ''' <summary>
    ''' 展開クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '全てのノードを開く
        Me.TreeView1.ExpandAll()
    End Sub
#End Region

#Region "省略クリックイベント"

    ''' <summary>
    ''' 省略クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '全てのノードを閉じる
        Me.TreeView1.CollapseAll()
    End Sub
#End Region

#Region "確認クリックイベント"

    ''' <summary>
    ''' 確認クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Only top-level nodes are walked here; ShowNodePath reaches every level below them.
        Dim n As Windows.Forms.TreeNode

        '全ノードについて
        For Each n In Me.TreeView1.Nodes

            '下位ノードを含めパスを表示していく
            ShowNodePath(n)
        Next
    End Sub

    ''' <summary>
    ''' 確認処理（コール元）
    ''' </summary>
    ''' <param name="n"></param>
    ''' <remarks></remarks>
    Private Sub ShowNodePath(ByVal n As Windows.Forms.TreeNode)
        ' The parent's path is shown before recursing into its children, giving a depth-first
        ' pre-order walk with one modal box per node. For root A with children B and C, the boxes
        ' read A, A\B, then A\C. Recursion depth equals tree depth.
        System.Windows.Forms.MessageBox.Show(n.FullPath, "確認")

        '再帰的に処理
        Dim nn As Windows.Forms.TreeNode

        '全ノードについて
        For Each nn In n.Nodes
            'パスを表示
            ShowNodePath(nn)
        Next
    End Sub
#End Region

End Class
