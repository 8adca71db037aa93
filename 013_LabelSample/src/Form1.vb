''' <summary>
''' Joins the two text box entries into the label, one per line, and clears all three fields again.
''' The label's larger bold font is set once on load.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Font properties are read-only, so a new Font keeps the family name but sets 20 points,
        ' bold.
        Me.Label3.Font = New Font(Me.Label3.Font.Name, 20, FontStyle.Bold)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Label3.Text = Me.TextBox1.Text & vbCrLf & Me.TextBox2.Text
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TextBox1.Text = ""
        Me.TextBox2.Text = ""
        Me.Label3.Text = ""
        ' Focus goes back to the first box so the next entry can be typed at once.
        Me.TextBox1.Select()
    End Sub
End Class
