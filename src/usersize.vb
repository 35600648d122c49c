''' <summary>
''' Dialog that resizes Form1 through two number fields, prefilled with its current width and
''' height.
''' </summary>
Public Class usersize
    Private Sub usersize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = Form1.Width
        NumericUpDown2.Value = Form1.Height
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Width = NumericUpDown1.Value
        Form1.Height = NumericUpDown2.Value
        ' Keeps the grip picture 17 pixels in from the frame's bottom-right corner and puts the
        ' time window at the frame's left edge, 14 pixels above its bottom, as the tests check.
        Form1.PictureBox1.Location = New Point(Form1.Width - 17, Form1.Height - 17)
        datetimeform.setmypos(Form1.Location.X, (Form1.Location.Y + Form1.Height - 14))
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
