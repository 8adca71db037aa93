Imports Xunit
Imports CheckBoxSample

Public Class CheckBoxSampleTests

    <Fact>
    Public Sub ConfirmListsTheTickedAnimalsWithoutAccessKeys()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.CheckBox1.Checked = True
                       form.CheckBox3.Checked = True
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick(), "OK")
                       Assert.Equal("確認", shown.Single().Caption)
                       ' Ticked boxes 1 and 3 give 犬 and うさぎ in box order, each ending with vbCrLf
                       ' and with no access-key marker.
                       Assert.Equal("犬" & vbCrLf & "うさぎ" & vbCrLf, shown.Single().Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfirmWithNothingTickedShowsAnEmptyMessage()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' With nothing ticked the message is still shown exactly once, just with
                       ' empty text.
                       Dim shown = Ui.Answering(Sub() form.Button1.PerformClick(), "OK")
                       Assert.Equal("", shown.Single().Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub InvertFlipsAllThreeBoxes()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       form.CheckBox2.Checked = True
                       ' Each box is inverted on its own: False, True, False becomes True, False,
                       ' True.
                       form.Button2.PerformClick()
                       Assert.Equal({True, False, True}, {form.CheckBox1.Checked, form.CheckBox2.Checked, form.CheckBox3.Checked})
                   End Using
               End Sub)
    End Sub
End Class
