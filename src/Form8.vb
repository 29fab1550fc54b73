''' <summary>
''' A menu form whose load step makes sure the file named by savefile exists and puts FilenameDir in
''' the title bar. Each button closes it and shows one other form modally, disposing that form once
''' it returns. Button806 only closes.
''' </summary>
Public Class Form8
    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening savefile in Random mode creates it if it is missing, and closing it straight
        ' away leaves nothing held open.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileClose(filenum)
        Me.Text = "計算処理 （" & FilenameDir & "）"

        ' NEWF values 999 and 999999 leave normal window order; any other value keeps this form
        ' above other windows.
        If NEWF = 999 Or NEWF = 999999 Then
        Else
            Me.TopMost = True
        End If

    End Sub

    Private Sub Button801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button801.Click
        ' The handler keeps running after Close, so the next form opens modally from here.
        Me.Close()
        Dim frm9 As New Form9
        frm9.ShowDialog()
        frm9.Dispose()

    End Sub

    Private Sub Button802_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button802.Click
        Me.Close()
        Dim frm10 As New Form10
        frm10.ShowDialog()
        frm10.Dispose()
        ' The flag is set only after Form10 has been closed and disposed.
        Module1.frm10 = True
    End Sub

    Private Sub Button803_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button803.Click
        Me.Close()
        Dim frm11 As New Form11
        frm11.ShowDialog()
        frm11.Dispose()

    End Sub

    Private Sub Button804_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button804.Click
        Me.Close()
        Dim frm12 As New Form12
        frm12.ShowDialog()
        frm12.Dispose()

    End Sub

    Private Sub Button805_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button805.Click
        Me.Close()
        Dim frm13 As New Form13
        frm13.ShowDialog()
        frm13.Dispose()

    End Sub

    Private Sub Button806_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button806.Click
        Me.Close()
    End Sub

    Private Sub Form8_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    ''' <summary>
    ''' Button1 follows the same close-then-show pattern, for Form21.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Dim frm21 As New Form21
        frm21.ShowDialog()
        frm21.Dispose()

    End Sub
End Class
