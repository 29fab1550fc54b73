Public Class Form6

    ''' <summary>
    ''' Loads the wells, the influence radius and the planned position, and fills the screen.
    ''' </summary>
    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        FileGet(filenum, D(2), 5)
        FileGet(filenum, D(10), 13)
        FileGet(filenum, C(11), 49)
        FileGet(filenum, U(11), 61)
        FileGet(filenum, MIKAKE, 325)
        ' D(13), the wells and the planned position P.
        Call Form18.KEIKAKUGET()
        FileClose(filenum)
        Me.Text = "影響範囲・ディープウエル設置位置 （" & FilenameDir & "）"

        DataGridView601.Rows.Add(40)
        For I = 0 To 39
            DataGridView601.Rows(I).Cells(0).Value = I + 1
            If I < D(13) Then
                DataGridView601.Rows(I).Cells(1).Value = Format(X(1, I), "###,##0.000")
                DataGridView601.Rows(I).Cells(2).Value = Format(Y(1, I), "###,##0.000")
            End If
        Next I
        If D(13) > 0 Then TextBox601.Text = Format(D(13), "0")
        ' R is entered only when the basic data says so (D(2) = 2). Otherwise Form4/Form5 compute
        ' it and it is only shown.
        TextBox602.ReadOnly = (D(2) <> 2)
        If D(0) = 2 Then
            TextBox602.Text = Format(U(11), "###,##0.000")
        Else
            TextBox602.Text = Format(C(11), "###,##0.000")
        End If
    End Sub

    Private Sub Button601_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button601.Click
        If Not IsNumeric(TextBox601.Text) Then
            MsgBox("ディープウエル設置本数は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' 40 wells fill records 720 to 799, directly before ComName at 800.
        If CDbl(TextBox601.Text) < 1 Or CDbl(TextBox601.Text) > 40 Or CDbl(TextBox601.Text) <> Int(CDbl(TextBox601.Text)) Then
            MsgBox("ディープウエル設置本数は1～40本の整数を入力して下さい", MsgBoxStyle.OkOnly, "設置本数入力ミス")
            Exit Sub
        End If
        For I = 0 To CDbl(TextBox601.Text) - 1
            If Not IsNumeric(DataGridView601.Rows(I).Cells(1).Value) Or Not IsNumeric(DataGridView601.Rows(I).Cells(2).Value) Then
                MsgBox("No." & (I + 1) & "のウエルの座標は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        Next I
        If D(2) = 2 Then
            If Not IsNumeric(TextBox602.Text) Then
                MsgBox("影響半径は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' Form9 takes Log(MIKAKER / D(10)), which is no longer positive for R up to D(10).
            If CDbl(TextBox602.Text) <= D(10) Then
                MsgBox("影響半径は仮想井戸半径より大きい数値を入力して下さい", MsgBoxStyle.OkOnly, "影響半径入力ミス")
                Exit Sub
            End If
            ' One entered R serves the steady (C(11)) and the unsteady (U(11)) state; C(13) is the
            ' R the print shows for an entered radius.
            C(11) = CDbl(TextBox602.Text)
            U(11) = C(11)
            C(13) = C(11)
            EIKYOUR = C(11)
            MIKAKER = C(11) * MIKAKE
        End If
        D(13) = CDbl(TextBox601.Text)
        For I = 0 To 39
            If I < D(13) Then
                X(1, I) = CDbl(DataGridView601.Rows(I).Cells(1).Value)
                Y(1, I) = CDbl(DataGridView601.Rows(I).Cells(2).Value)
            Else
                X(1, I) = 0
                Y(1, I) = 0
            End If
        Next I
        ' Once Form18 has set the planned position, its distances follow the wells.
        If Z(0) <> 0 Then
            If Not Form18.KEIKAKUKYORI() Then Exit Sub
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' D(11), D(12), D(14) and D(15) (records 64, 65, 67, 68) are left as they are.
        FilePut(filenum, D(13), 66)
        For I = 0 To 39
            FilePut(filenum, X(1, I), 720 + 2 * I)
            FilePut(filenum, Y(1, I), 721 + 2 * I)
        Next I
        If D(2) = 2 Then
            FilePut(filenum, C(11), 49)
            FilePut(filenum, U(11), 61)
            FilePut(filenum, C(13), 119)
            FilePut(filenum, EIKYOUR, 323)
            FilePut(filenum, MIKAKER, 324)
        End If
        FileClose(filenum)
        If Z(0) <> 0 Then Call Form18.KEIKAKUPUT()
        NEW6 = 9999
        Me.Close()
    End Sub

    Private Sub Button602_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button602.Click
        Me.Close()
    End Sub

End Class
