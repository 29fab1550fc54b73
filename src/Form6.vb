Public Class Form6

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "影響範囲・ディープウエル設置位置 （" & FilenameDir & "）"
    End Sub

    Private Sub Button602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button602.Click
        Me.Close()
    End Sub

End Class
