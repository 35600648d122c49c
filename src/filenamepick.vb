''' <summary>
''' Dialog for the file-name pattern and date format: it copies both texts from the settings form on
''' load and writes them back only when Button1 is clicked, while Button2 discards the edits.
''' </summary>
Public Class filenamepick
    Private Sub filenamepick_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pic_filename.Text = settings.pic_filename.Text
        pic_dateformat.Text = settings.pic_dateformat.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        settings.pic_filename.Text = pic_filename.Text
        settings.pic_dateformat.Text = pic_dateformat.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
