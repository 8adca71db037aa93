Imports Xunit
Imports ListViewSample

Public Class ListViewSampleTests

    <Fact>
    Public Sub StartsWithThreeCountriesAndFlagsOfBothSizes()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' Each row is shown as its sub-item texts joined by "|": country, capital
                       ' and currency.
                       Assert.Equal({"日本|東京|円", "アメリカ合衆国|ワシントンD.C.|米ドル", "韓国|ソウル|ウォン"},
                                    form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray())
                       ' Each row's image index equals its row index.
                       Assert.Equal({0, 1, 2}, form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.ImageIndex).ToArray())
                       ' Both image lists hold three images.
                       Assert.Equal(3, form.ImageList1.Images.Count)
                       Assert.Equal(3, form.ImageList2.Images.Count)
                       ' ImageList2 is keyed by file name. The key at index 2 goes with the 韓国
                       ' row, which uses image 2.
                       Assert.Equal("CTRSKOR.ICO", form.ImageList2.Images.Keys(2))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewChangeCyclesTheFourViewsAndLeavesTileAlone()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       Dim seen As New List(Of View)
                       ' Four clicks are recorded, one view per click.
                       For i = 1 To 4
                           form.Button1.PerformClick()
                           seen.Add(form.ListView1.View)
                       Next
                       ' The views run LargeIcon, List, SmallIcon, Details.
                       Assert.Equal({View.LargeIcon, View.List, View.SmallIcon, View.Details}, seen.ToArray())
                       ' Tile is outside the cycle, so a click must leave it unchanged.
                       form.ListView1.View = View.Tile
                       form.Button1.PerformClick()
                       Assert.Equal(View.Tile, form.ListView1.View)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfirmListsTheSelectedRowsOnePerLine()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' Rows 0 and 2 are selected, with row 1 skipped between them.
                       form.ListView1.Items(0).Selected = True
                       form.ListView1.Items(2).Selected = True
                       Dim shown = Ui.Answering(Sub() form.Button2.PerformClick(), "OK")
                       Assert.Equal("確認", shown.Single().Caption)
                       ' Each selected row is its sub-items joined by ", ", and rows are joined by
                       ' CRLF in list order. Here that gives two lines, 日本 then 韓国.
                       Assert.Equal("日本, 東京, 円" & vbCrLf & "韓国, ソウル, ウォン", shown.Single().Text)
                   End Using
               End Sub)
    End Sub
End Class
