Imports Xunit
Imports ListBoxSample

Public Class ListBoxSampleTests

    Private Shared Function Entries(form As Form1) As String()
        ' Entries come back in list order, so the assertions check position as well as content.
        Return form.ListBox1.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub InsertAppendsANewEntryOrPutsItBeforeTheSelectedOne()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       Assert.Equal({"札幌", "仙台", "横浜"}, Entries(form))
                       form.TextBox1.Text = "福岡"
                       ' Nothing is selected, so 福岡 is added at the end.
                       form.Button1.PerformClick()
                       ' With index 1 (仙台) selected, 盛岡 goes in before it, at index 1.
                       form.ListBox1.SelectedIndex = 1
                       form.TextBox1.Text = "盛岡"
                       form.Button1.PerformClick()
                       Assert.Equal({"札幌", "盛岡", "仙台", "横浜", "福岡"}, Entries(form))
                       ' An insert also clears the selection.
                       Assert.Equal(-1, form.ListBox1.SelectedIndex)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertRefusesAnEmptyEntryAndOneAlreadyThereInOtherCase()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' Kobe is added straight to the list so that KOBE, typed next, differs only
                       ' in case. The first click below runs with the text box still empty.
                       form.ListBox1.Items.Add("Kobe")
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick(), "OK")
                       form.TextBox1.Text = "KOBE"
                       shown.AddRange(Ui.Answering(Sub() form.Button1.PerformClick(), "OK"))
                       ' The empty box gives the first message, and KOBE the second, so the
                       ' duplicate check ignores case.
                       Assert.Equal({"追加項目が未入力です。", "すでに登録されています。"}, shown.Select(Function(s) s.Text).ToArray())
                       ' Both refusals use the same caption.
                       Assert.All(shown, Sub(s) Assert.Equal("追加項目の挿入", s.Caption))
                       Assert.Equal({"札幌", "仙台", "横浜", "Kobe"}, Entries(form))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedEntryOrSaysNoneIsSelected()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' With nothing selected, Delete gives exactly one message and removes
                       ' nothing.
                       Dim shown = Ui.Answering(Sub() form.Button2.PerformClick(), "OK")
                       Assert.Equal("項目が選択されていません。", shown.Single().Text)
                       ' Index 1 is 仙台, so 札幌 and 横浜 remain.
                       form.ListBox1.SelectedIndex = 1
                       form.Button2.PerformClick()
                       Assert.Equal({"札幌", "横浜"}, Entries(form))
                   End Using
               End Sub)
    End Sub
End Class
