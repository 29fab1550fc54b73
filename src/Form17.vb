Public Class Form17

    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button1702_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1702.Click
        Me.Close()
    End Sub

End Class
