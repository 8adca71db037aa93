''' <summary>
''' One button reports the captions of the three checked boxes in a message box, and another button
''' flips every box's checked state.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim msg As String = ""
        If (CheckBox1.Checked = True) Then
            ' Drops the last four characters of the caption, so a 10-character caption gives its
            ' first 6; a caption shorter than four characters makes Substring throw.
            msg += CheckBox1.Text.Substring(0, CheckBox1.Text.Length - 4) & vbCrLf
        End If
        If (CheckBox2.Checked = True) Then
            msg += CheckBox2.Text.Substring(0, CheckBox2.Text.Length - 4) & vbCrLf
        End If
        If (CheckBox3.Checked = True) Then
            msg += CheckBox3.Text.Substring(0, CheckBox3.Text.Length - 4) & vbCrLf
        End If

        ' With no box checked, the message box is shown with empty text.
        MessageBox.Show(msg, "確認")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CheckBox1.Checked = Not CheckBox1.Checked
        CheckBox2.Checked = Not CheckBox2.Checked
        CheckBox3.Checked = Not CheckBox3.Checked
    End Sub
End Class
