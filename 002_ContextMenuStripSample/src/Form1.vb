' A right mouse press on the rich text box rebuilds the shared context menu with cut, copy and
' paste items, plus a size-and-color submenu holding a font-size text box and a color drop-down
' list. Each item's handler acts on RichTextBox1's current selection. The size box applies a typed
' size when Enter is pressed, and the color list applies a color when an entry is chosen. Both
' then close the menu through RichTextBox1.ContextMenuStrip, which the mouse-down handler assigns.
Imports System.Windows.Forms

Public Class Form1
   Private Sub RichTextBox1_MouseDown(sender As Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles RichTextBox1.MouseDown

      '右クリックでない場合は何もしない
      If e.Button <> Windows.Forms.MouseButtons.Right Then
         Exit Sub
      End If

      '切り取りメニュー作成
      Dim CutMenu As New ToolStripMenuItem( _
               "切り取り(&T)", Nothing, AddressOf CutMenu_Click)

      'コピーメニュー作成
      Dim CopyMenu As New ToolStripMenuItem( _
               "コピー(&C)", Nothing, AddressOf CopyMenu_Click)

      '貼り付けメニュー作成
      Dim PasteMenu As New ToolStripMenuItem( _
               "貼り付け(&P)", Nothing, AddressOf PasteMenu_Click)

      '区切り線
      Dim FormatSep As New ToolStripSeparator()

      'サイズと色メニュー作成
      Dim FormatMenu As New ToolStripMenuItem("サイズと色(&F)")

      'サイズテキストボックス作成
      Dim SizeBox As New ToolStripTextBox
      With SizeBox
         .BackColor = Color.AliceBlue
         .Size = New Size(30, 25)
         .TextBoxTextAlign = HorizontalAlignment.Right
         ' Shows the current point size of the selection, e.g. 9 for 9pt text; empty when the
         ' selection mixes fonts (SelectionFont is Nothing then).
         If RichTextBox1.SelectionFont IsNot Nothing Then .Text = RichTextBox1.SelectionFont.Size
      End With
      'サイズテキストボックスイベントハンドラを設定
      AddHandler SizeBox.KeyDown, AddressOf SizeBox_KeyDown

      '色コンボボックス作成
      Dim ColorList As New ToolStripComboBox
      Dim ColorTable() As String = _
         New String() {"（色の選択）", "黒色", "青色", "赤色"}
      With ColorList
         .BackColor = Color.AliceBlue
         .Size = New Size(100, 25)
         .DropDownStyle = ComboBoxStyle.DropDownList
         .Items.AddRange(ColorTable)
         ' Index 0 is a placeholder prompt, so picking a real color raises SelectedIndexChanged.
         ' This index is set before the handler is attached, so setting it here applies no color.
         .SelectedIndex = 0
      End With
      'カラーコンボボックスイベントハンドラを設定
      AddHandler ColorList.SelectedIndexChanged, _
                 AddressOf ColorList_SelectedIndexChanged

      'ショートカットメニューを構成するアイテムを追加
      ContextMenuStrip1.Items.Clear()
      ' The menu is rebuilt on every right press, so the items are cleared first; without Clear,
      ' each press would append another full set of items.
      ContextMenuStrip1.Items.AddRange(New ToolStripItem() _
               {CutMenu, CopyMenu, PasteMenu, FormatSep, FormatMenu})

      'サイズテキストボックスと色コンボボックスをサイズと色メニューに追加
      FormatMenu.DropDownItems.AddRange( _
               New ToolStripItem() {SizeBox, ColorList})

      'ショートカットメニュー追加
      RichTextBox1.ContextMenuStrip = ContextMenuStrip1

   End Sub

   Private Sub CutMenu_Click(ByVal sender As Object, _
                ByVal e As System.EventArgs)
      RichTextBox1.Cut()
   End Sub

   Private Sub CopyMenu_Click(ByVal sender As Object, _
                ByVal e As System.EventArgs)
      RichTextBox1.Copy()
   End Sub

   Private Sub PasteMenu_Click(ByVal sender As Object, _
                ByVal e As System.EventArgs)
      RichTextBox1.Paste()
   End Sub

   Private Sub SizeBox_KeyDown(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyEventArgs)
      Dim size As Single

      'Enterキーが押された場合
      If e.KeyData = Keys.Return Then
         Dim NewSize As String = sender.Text()

         'テキストボックス内の値をサイズ数値に変換する
         If Single.TryParse(NewSize, size) Then
            With RichTextBox1
               'サイズ数値をRichTextBoxコントロールに設定し,
               'メニューを閉じる
               .SelectionFont = New Font( _
                     If(.SelectionFont, .Font).Name, size)
               .ContextMenuStrip.Close()
            End With
         End If
         'Enterキーイベントをキャンセル
         e.SuppressKeyPress = True
      End If
   End Sub

   Private Sub ColorList_SelectedIndexChanged( _
                ByVal sender As Object, _
                ByVal e As System.EventArgs)
      With RichTextBox1
         'カラーコンボボックス内で選択された項目の色を設定し,
         'メニューを閉じる
         Select Case sender.Text()
            Case "黒色"
               .SelectionColor = Color.Black
            Case "青色"
               .SelectionColor = Color.Blue
            Case "赤色"
               .SelectionColor = Color.Red
         End Select
         .ContextMenuStrip.Close()
      End With
   End Sub

End Class
