Public Class Form18

    ''' <summary>
    ''' Loads the planned position and the wells and shows the chosen mode and the point P.
    ''' </summary>
    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        Call KEIKAKUGET()
        FileClose(filenum)
        Me.Text = "計画地下水位の計画位置 （" & FilenameDir & "）"

        ' A new project holds Z(0) = 0, so no mode is checked and P is not shown.
        If Z(0) = 1 Then
            RadioButton1801.Checked = True
        ElseIf Z(0) = 2 Then
            RadioButton1802.Checked = True
        ElseIf Z(0) = 3 Then
            RadioButton1803.Checked = True
        End If
        If Z(0) <> 0 Then
            TextBox1801.Text = Format(Z(1), "###,##0.000")
            TextBox1802.Text = Format(Z(2), "###,##0.000")
        End If
    End Sub

    ''' <summary>
    ''' P is typed in only for the arbitrary position; the other modes compute it.
    ''' </summary>
    Private Sub RadioButton1803_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1803.CheckedChanged
        TextBox1801.ReadOnly = Not RadioButton1803.Checked
        TextBox1802.ReadOnly = Not RadioButton1803.Checked
    End Sub

    Private Sub Button1801_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1801.Click
        If RadioButton1801.Checked Then
            Z(0) = 1
        ElseIf RadioButton1802.Checked Then
            Z(0) = 2
        ElseIf RadioButton1803.Checked Then
            If Not IsNumeric(TextBox1801.Text) Or Not IsNumeric(TextBox1802.Text) Then
                MsgBox("計画位置の座標は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            Z(0) = 3
            Z(1) = CDbl(TextBox1801.Text)
            Z(2) = CDbl(TextBox1802.Text)
        Else
            MsgBox("計画地下水位の計画位置を選択して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Not KEIKAKUKYORI() Then Exit Sub
        Call KEIKAKUPUT()
        Me.Close()
    End Sub

    Private Sub Button1802_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1802.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads from the open filenum what the planned position rests on: Z(0..2) (records 70..72),
    ''' the excavation's centroid D(21)/D(22) (708/709), the well count D(13) (66) and the wells
    ''' X(1,i)/Y(1,i) (720 + 2i / 721 + 2i). Form6, Form10 and Form11 read them through here too.
    ''' </summary>
    Friend Shared Sub KEIKAKUGET()
        For I = 0 To 2
            FileGet(filenum, Z(I), 70 + I)
        Next I
        FileGet(filenum, D(21), 708)
        FileGet(filenum, D(22), 709)
        FileGet(filenum, D(13), 66)
        For I = 0 To 39
            FileGet(filenum, X(1, I), 720 + 2 * I)
            FileGet(filenum, Y(1, I), 721 + 2 * I)
        Next I
    End Sub

    ''' <summary>
    ''' Sets P by the mode Z(0) (1 the centroid of the wells, 2 the excavation's centroid
    ''' D(21)/D(22), otherwise Z(1)/Z(2) as entered) and computes the distance W(1,i) from P to
    ''' each well and their product T(51) = x1·x2···xn, which Form9 and the print take the log of.
    ''' Refuses with False when no wells are entered or P lies on a well (a zero distance).
    ''' </summary>
    Friend Shared Function KEIKAKUKYORI() As Boolean
        If D(13) < 1 Then
            MsgBox("ディープウエル設置位置が未入力です", 48, "データ入力不足")
            Return False
        End If
        If Z(0) = 1 Then
            ' The centroid of the wells as points of equal weight, whatever order they were
            ' entered in.
            Z(1) = 0
            Z(2) = 0
            For I = 0 To D(13) - 1
                Z(1) = Z(1) + X(1, I)
                Z(2) = Z(2) + Y(1, I)
            Next I
            Z(1) = Z(1) / D(13)
            Z(2) = Z(2) / D(13)
        ElseIf Z(0) = 2 Then
            Z(1) = D(21)
            Z(2) = D(22)
        End If
        T(51) = 1
        For I = 0 To 39
            W(1, I) = 0
            If I < D(13) Then
                W(1, I) = Math.Sqrt((X(1, I) - Z(1)) ^ 2 + (Y(1, I) - Z(2)) ^ 2)
                If W(1, I) = 0 Then
                    MsgBox("計画位置がディープウエルの位置と重なっています", 48, "計画位置入力ミス")
                    Return False
                End If
                T(51) = T(51) * W(1, I)
            End If
        Next I
        Return True
    End Function

    ''' <summary>
    ''' Writes Z(0..2) (records 70..72), W(1,0..39) (600..639) and T(51) (710).
    ''' </summary>
    Friend Shared Sub KEIKAKUPUT()
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 2
            FilePut(filenum, Z(I), 70 + I)
        Next I
        For I = 0 To 39
            FilePut(filenum, W(1, I), 600 + I)
        Next I
        FilePut(filenum, T(51), 710)
        FileClose(filenum)
    End Sub

End Class
