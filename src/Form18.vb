Public Class Form18

    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "計画地下水位の計画位置 （" & FilenameDir & "）"
    End Sub

    Private Sub Button1802_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1802.Click
        Me.Close()
    End Sub

End Class
