' A form that lets the user set margins, preview and print the text of TextBox1 over as many pages
' as it needs. On load, the form sets 79-unit margins, which are hundredths of an inch, and turns
' OriginAtMargins off. The page-setup button keeps the dialog's minimum margins inside the
' printer's printable area. The print and preview buttons set the shared IsPrint flag before pages
' are produced, and the PrintPage handler reads it to choose an origin shift. The handler keeps
' the unprinted rest of the text between pages in a Static variable.
Imports System.Drawing.Printing

Public Class Form1

    ''' <summary>
    ''' True only for a real print job; PrintPage uses it to pick which origin correction to apply.
    ''' </summary>
    Dim IsPrint As Boolean = False

    'フォームのロード
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'PrintDocumentのオプションを指定
        With PrintDocument1.DefaultPageSettings.Margins
            .Left = 79   '左
            .Top = 79    '上
            .Right = 79  '右
            .Bottom = 79 '下
        End With
        '印刷するドキュメント名(印刷中ダイアログボックスなどに表示される)
        PrintDocument1.DocumentName = "PrintDocumentのサンプルコード"
        '印刷時の座標指定
        PrintDocument1.OriginAtMargins = False
    End Sub

    'ボタンをクリック(「ページ設定」ボタン)
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PageSetupDialog1.EnableMetric = True              'メートル法を使用
        PageSetupDialog1.Document = PrintDocument1        'ページ設定を反映
        '余白の最小値を制限する
        With PrintDocument1.DefaultPageSettings
            PageSetupDialog1.MinMargins.Left = CInt(.PrintableArea.X)   '左
            PageSetupDialog1.MinMargins.Top = CInt(.PrintableArea.Y)    '上
            ' The right minimum is paper width less printable width less the left hard margin,
            ' e.g. 827 - 800 - 15 = 12.
            PageSetupDialog1.MinMargins.Right = CInt(.PaperSize.Width - _
                .PrintableArea.Width - .PrintableArea.X)   '右
            PageSetupDialog1.MinMargins.Bottom = CInt(.PaperSize.Height - _
                .PrintableArea.Height - .PrintableArea.Y)  '下
        End With
        PageSetupDialog1.ShowDialog()
    End Sub

    'ボタンをクリック(「印刷」ボタン)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PrintDialog1.Document = PrintDocument1   'ページ設定を反映
        PrintDialog1.AllowPrintToFile = False    'ファイルへの印刷ボタンを無効
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            ' Set before Print() because PrintPage runs during that call and reads the flag.
            IsPrint = True
            PrintDocument1.Print()
        End If
    End Sub

    'ボタンをクリック(「印刷プレビュー」ボタン)
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        With PrintPreviewDialog1
            .Document = PrintDocument1                              'ページ設定を反映
            .UseAntiAlias = True
        End With
        IsPrint = False
        PrintPreviewDialog1.ShowDialog()
    End Sub

    'ページ印刷時のイベント
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        With PrintDocument1.DefaultPageSettings
            ' On a printer, the shift moves the origin back by the hard margin, or by the margin
            ' when OriginAtMargins is on, so MarginBounds is drawn where it falls on the paper.
            If IsPrint Then
                '実際に印刷中
                If PrintDocument1.OriginAtMargins Then
                    '原点を余白の境界上にしている場合
                    e.Graphics.TranslateTransform(.Margins.Left * -1, _
                        .Margins.Top * -1)
                Else
                    '原点を印刷可能領域の境界上にしている場合
                    e.Graphics.TranslateTransform(.HardMarginX * -1, _
                        .HardMarginY * -1)
                End If
            Else
                'PrintPreviewDialogで表示中
                If PrintDocument1.OriginAtMargins Then
                    ' In preview, a shift is applied only when OriginAtMargins is on, and it uses
                    ' the margin minus the hard margin.
                    e.Graphics.TranslateTransform((.Margins.Left - .HardMarginX) * -1, _
                                                  (.Margins.Top - .HardMarginY) * -1)
                End If
            End If
        End With


        ' Static keeps the remaining text across PrintPage calls, and Nothing means a new job, so
        ' the text is reloaded from TextBox1.
        Static strPrint As String
        If strPrint Is Nothing Then
            strPrint = TextBox1.Text
        End If

        Dim charsFitted As Integer  'Integer型。印刷範囲に収まる文字数が格納される
        Dim linesFilled As Integer  'Integer型。PrintPageイベントで印刷した行数が格納される

        'MeasureString : MeasureStringメソッドは、印刷範囲内に文字列が収まる最大文字数と、
        '行数を返す。
        '印刷可能領域の高さ--->Rectangleを指定する時は余白をPageSetupDialog1.MinMarginsで制限しておくことが必要

        Dim printFont As New Font("ＭＳ ゴシック", 10)
        ' charsFitted receives how many characters fit in the margin box; e.g. with 5000
        ' characters of which 3000 fit, 2000 are left for the next page.
        e.Graphics.MeasureString(strPrint, _
                                 printFont, _
                                 e.MarginBounds.Size, _
                                 StringFormat.GenericTypographic, _
                                 charsFitted, linesFilled)

        e.Graphics.DrawString(strPrint.Substring(0, charsFitted), _
                              printFont, _
                              Brushes.Black, _
                              e.MarginBounds, _
                              StringFormat.GenericTypographic)
        printFont.Dispose()

        '印刷した文字列を削除
        strPrint = strPrint.Substring(charsFitted)
        ' HasMorePages True makes PrintPage run again, and resetting the text to Nothing lets a
        ' later preview or print start from the full text.
        If strPrint.Length > 0 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            strPrint = Nothing
        End If
    End Sub

End Class
