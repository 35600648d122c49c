''' <summary>
''' Shows the product name and the version from the application's assembly info in the title and two
''' labels, and closes when Button1 is clicked.
''' </summary>
Public Class AboutBox1
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("Info über {0}", My.Application.Info.ProductName)
        Label1.Text = My.Application.Info.ProductName
        Label2.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
