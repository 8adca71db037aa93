Imports Xunit
Imports LabelSample

Public Class LabelSampleTests

    <Fact>
    Public Sub ShowsPrefectureAndCityLargeOnTwoLinesThenClears()
        Ui.Run(Sub()
                   Using form As New Form1
                       form.Show()
                       ' Label3 starts at 20 points and bold, before any button is pressed.
                       Assert.Equal(20.0F, form.Label3.Font.Size)
                       Assert.True(form.Label3.Font.Bold)
                       form.TextBox1.Text = "神奈川県"
                       form.TextBox2.Text = "横浜市"
                       form.Button1.PerformClick()
                       ' Button1 joins the two boxes with CRLF, so the prefecture and the city
                       ' show on separate lines.
                       Assert.Equal("神奈川県" & vbCrLf & "横浜市", form.Label3.Text)
                       ' Focus is put on TextBox2 first, so the last assertion proves that Button2
                       ' moves focus to TextBox1 rather than leaving it where it was.
                       form.TextBox2.Select()
                       form.Button2.PerformClick()
                       Assert.Equal({"", "", ""}, {form.TextBox1.Text, form.TextBox2.Text, form.Label3.Text})
                       Assert.Same(form.TextBox1, form.ActiveControl)
                   End Using
               End Sub)
    End Sub
End Class
