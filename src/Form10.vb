Public Class Form10

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "群井戸または単一井戸の水位低下量 （" & FilenameDir & "）"
    End Sub

    Private Sub Button1002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1002.Click
        Me.Close()
    End Sub

End Class
