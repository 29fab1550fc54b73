Public Class Form11

    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ウエル外壁での地下水位低下量（群井） （" & FilenameDir & "）"
    End Sub

    Private Sub Button1102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1102.Click
        Me.Close()
    End Sub

End Class
