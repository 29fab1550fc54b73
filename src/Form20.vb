Public Class Form20

    Private Sub Form20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "設備設計 （" & FilenameDir & "）"
    End Sub

    Private Sub Button2002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2002.Click
        Me.Close()
    End Sub

End Class
