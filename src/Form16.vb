Public Class Form16

    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "試用版"
        ' UserID, EndDate and DAYSFor are set by Form1_Load before it shows this form.
        Label1601.Text = "ユーザーID：" & UserID
        Label1602.Text = "試用期限：" & Format(EndDate, "yyyy/MM/dd")
        Label1603.Text = "残り日数：" & DAYSFor & "日"
        If CDbl(DAYSFor) < 0 Then
            Label1604.Text = "試用期間が終了しました。OK で終了します。"
        End If
    End Sub

    Private Sub Button1601_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1601.Click
        Me.Close()
    End Sub

    ' MFO9 lets Form1's Timer1 end an expired trial, once this notice has been closed.
    Private Sub Form16_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MFO9 = True
    End Sub

End Class
