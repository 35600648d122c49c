''' <summary>
''' Small window that shows the current time, refreshed on every Timer1 tick and once on load;
''' setmypos places it.
''' </summary>
Public Class datetimeform
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick, MyBase.Load
        Label1.Text = System.DateTime.Now.ToString()
    End Sub

    Public Sub setmypos(ByVal x As Integer, ByVal y As Integer)
        Me.Location = New Point(x, y)
    End Sub
End Class
