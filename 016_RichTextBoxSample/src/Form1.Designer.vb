<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.切り取りTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.コピーCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.貼り付けPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.スタイルSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.見出しToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.本文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.箇条書きToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.色CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.赤RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.青SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黒BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.編集EToolStripMenuItem, Me.スタイルSToolStripMenuItem, Me.色CToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(367, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くOToolStripMenuItem, Me.保存SToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '開くOToolStripMenuItem
        '
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.開くOToolStripMenuItem.Text = "開く(&O)"
        '
        '保存SToolStripMenuItem
        '
        Me.保存SToolStripMenuItem.Name = "保存SToolStripMenuItem"
        Me.保存SToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.保存SToolStripMenuItem.Text = "保存(&S)"
        '
        '編集EToolStripMenuItem
        '
        Me.編集EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.切り取りTToolStripMenuItem, Me.コピーCToolStripMenuItem, Me.貼り付けPToolStripMenuItem})
        Me.編集EToolStripMenuItem.Name = "編集EToolStripMenuItem"
        Me.編集EToolStripMenuItem.Size = New System.Drawing.Size(61, 22)
        Me.編集EToolStripMenuItem.Text = "編集(&E)"
        '
        '切り取りTToolStripMenuItem
        '
        Me.切り取りTToolStripMenuItem.Name = "切り取りTToolStripMenuItem"
        Me.切り取りTToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.切り取りTToolStripMenuItem.Text = "切り取り(&T)"
        '
        'コピーCToolStripMenuItem
        '
        Me.コピーCToolStripMenuItem.Name = "コピーCToolStripMenuItem"
        Me.コピーCToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.コピーCToolStripMenuItem.Text = "コピー(&C)"
        '
        '貼り付けPToolStripMenuItem
        '
        Me.貼り付けPToolStripMenuItem.Name = "貼り付けPToolStripMenuItem"
        Me.貼り付けPToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.貼り付けPToolStripMenuItem.Text = "貼り付け(&P)"
        '
        'スタイルSToolStripMenuItem
        '
        Me.スタイルSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.見出しToolStripMenuItem, Me.本文ToolStripMenuItem, Me.箇条書きToolStripMenuItem})
        Me.スタイルSToolStripMenuItem.Name = "スタイルSToolStripMenuItem"
        Me.スタイルSToolStripMenuItem.Size = New System.Drawing.Size(86, 22)
        Me.スタイルSToolStripMenuItem.Text = "スタイル(&S)"
        '
        '見出しToolStripMenuItem
        '
        Me.見出しToolStripMenuItem.Name = "見出しToolStripMenuItem"
        Me.見出しToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.見出しToolStripMenuItem.Text = "見出し(&T)"
        '
        '本文ToolStripMenuItem
        '
        Me.本文ToolStripMenuItem.Name = "本文ToolStripMenuItem"
        Me.本文ToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.本文ToolStripMenuItem.Text = "本文(&C)"
        '
        '箇条書きToolStripMenuItem
        '
        Me.箇条書きToolStripMenuItem.Name = "箇条書きToolStripMenuItem"
        Me.箇条書きToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.箇条書きToolStripMenuItem.Text = "箇条書き(&B)"
        '
        '色CToolStripMenuItem
        '
        Me.色CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.赤RToolStripMenuItem, Me.青SToolStripMenuItem, Me.黒BToolStripMenuItem})
        Me.色CToolStripMenuItem.Name = "色CToolStripMenuItem"
        Me.色CToolStripMenuItem.Size = New System.Drawing.Size(50, 22)
        Me.色CToolStripMenuItem.Text = "色(&C)"
        '
        '赤RToolStripMenuItem
        '
        Me.赤RToolStripMenuItem.Name = "赤RToolStripMenuItem"
        Me.赤RToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.赤RToolStripMenuItem.Text = "赤(&R)"
        '
        '青SToolStripMenuItem
        '
        Me.青SToolStripMenuItem.Name = "青SToolStripMenuItem"
        Me.青SToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.青SToolStripMenuItem.Text = "青(&S)"
        '
        '黒BToolStripMenuItem
        '
        Me.黒BToolStripMenuItem.Name = "黒BToolStripMenuItem"
        Me.黒BToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.黒BToolStripMenuItem.Text = "黒(&B)"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 26)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(367, 236)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 262)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保存SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り取りTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コピーCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付けPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents スタイルSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 見出しToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 本文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 箇条書きToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 色CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 赤RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 青SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黒BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

End Class
