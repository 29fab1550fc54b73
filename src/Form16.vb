Public Class Form16

    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button1602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1602.Click
        Me.Close()
    End Sub

End Class
