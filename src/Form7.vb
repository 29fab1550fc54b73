Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "水位低下の確認位置 （" & FilenameDir & "）"
    End Sub

    Private Sub Button702_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button702.Click
        Me.Close()
    End Sub

End Class
