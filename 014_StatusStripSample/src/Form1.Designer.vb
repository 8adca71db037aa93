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

    'Windows フォーム デザイナによって必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナによって必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ページの表示PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ホームの表示HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.戻るBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進むNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.更新UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 222)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(345, 27)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripStatusLabel1.Text = "（白紙）"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripStatusLabel2.Text = "（URLの指定なし）"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ページの表示PToolStripMenuItem, Me.ホームの表示HToolStripMenuItem, Me.ToolStripSeparator1, Me.戻るBToolStripMenuItem, Me.進むNToolStripMenuItem, Me.更新UToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = Global.StatusStripSample.My.Resources.Resources.Web
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 25)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'ページの表示PToolStripMenuItem
        '
        Me.ページの表示PToolStripMenuItem.Image = Global.StatusStripSample.My.Resources.Resources.Web
        Me.ページの表示PToolStripMenuItem.Name = "ページの表示PToolStripMenuItem"
        Me.ページの表示PToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ページの表示PToolStripMenuItem.Text = "ページの表示(&P)"
        '
        'ホームの表示HToolStripMenuItem
        '
        Me.ホームの表示HToolStripMenuItem.Image = Global.StatusStripSample.My.Resources.Resources.Home
        Me.ホームの表示HToolStripMenuItem.Name = "ホームの表示HToolStripMenuItem"
        Me.ホームの表示HToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ホームの表示HToolStripMenuItem.Text = "ホームの表示(&H)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        '戻るBToolStripMenuItem
        '
        Me.戻るBToolStripMenuItem.Image = Global.StatusStripSample.My.Resources.Resources.GoToPrevious
        Me.戻るBToolStripMenuItem.Name = "戻るBToolStripMenuItem"
        Me.戻るBToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.戻るBToolStripMenuItem.Text = "戻る(&B)"
        '
        '進むNToolStripMenuItem
        '
        Me.進むNToolStripMenuItem.Image = Global.StatusStripSample.My.Resources.Resources.GoToNext
        Me.進むNToolStripMenuItem.Name = "進むNToolStripMenuItem"
        Me.進むNToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.進むNToolStripMenuItem.Text = "進む(&N)"
        '
        '更新UToolStripMenuItem
        '
        Me.更新UToolStripMenuItem.Image = Global.StatusStripSample.My.Resources.Resources.Refresh
        Me.更新UToolStripMenuItem.Name = "更新UToolStripMenuItem"
        Me.更新UToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.更新UToolStripMenuItem.Text = "更新(&U)"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(345, 222)
        Me.WebBrowser1.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 249)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ページの表示PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホームの表示HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 戻るBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 進むNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更新UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
