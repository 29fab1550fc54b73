Public Class Form21

    Private Sub Form21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "設備の設計 （" & FilenameDir & "）"
    End Sub

    Private Sub Button2102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2102.Click
        Me.Close()
    End Sub

End Class
