''' <summary>
''' Edits the water-level check points: the load reads a count and twelve coordinate pairs from the
''' random-access save file into the shared X(2,·) and Y(2,·) arrays and shows them in a twelve-row
''' grid. The OK button validates the input, writes the points back to the same records and closes
''' the form.
''' </summary>
Public Class Form7

    ''' <summary>
    ''' Loads the check points and fills the screen.
    ''' </summary>
    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(16), 93)
        For I = 0 To 11
            FileGet(filenum, X(2, I), 94 + 2 * I)
            FileGet(filenum, Y(2, I), 95 + 2 * I)
        Next I
        FileClose(filenum)
        Me.Text = "水位低下の確認位置 （" & FilenameDir & "）"

        DataGridView701.Rows.Add(12)
        For I = 0 To 11
            DataGridView701.Rows(I).Cells(0).Value = I + 1
            ' Rows past the stored count stay blank, so a count of zero shows an empty grid and an
            ' empty count box.
            If I < D(16) Then
                DataGridView701.Rows(I).Cells(1).Value = Format(X(2, I), "###,##0.000")
                DataGridView701.Rows(I).Cells(2).Value = Format(Y(2, I), "###,##0.000")
            End If
        Next I
        If D(16) > 0 Then TextBox701.Text = Format(D(16), "0")
    End Sub

    Private Sub Button701_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button701.Click
        If Not IsNumeric(TextBox701.Text) Then
            MsgBox("水位低下確認位置数は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' 12 points fill records 94 to 117, directly before C(12) at 118.
        If CDbl(TextBox701.Text) < 1 Or CDbl(TextBox701.Text) > 12 Or CDbl(TextBox701.Text) <> Int(CDbl(TextBox701.Text)) Then
            MsgBox("水位低下確認位置数は1～12箇所の整数を入力して下さい", MsgBoxStyle.OkOnly, "確認位置数入力ミス")
            Exit Sub
        End If
        ' Only the first N rows are checked, so filled rows past the count are ignored; a count of
        ' 3 checks rows 0 to 2.
        For I = 0 To CDbl(TextBox701.Text) - 1
            If Not IsNumeric(DataGridView701.Rows(I).Cells(1).Value) Or Not IsNumeric(DataGridView701.Rows(I).Cells(2).Value) Then
                MsgBox("No." & (I + 1) & "の確認位置の座標は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        Next I
        D(16) = CDbl(TextBox701.Text)
        ' Unused slots are zeroed so that lowering the count leaves no stale coordinates from an
        ' earlier save.
        For I = 0 To 11
            If I < D(16) Then
                X(2, I) = CDbl(DataGridView701.Rows(I).Cells(1).Value)
                Y(2, I) = CDbl(DataGridView701.Rows(I).Cells(2).Value)
            Else
                X(2, I) = 0
                Y(2, I) = 0
            End If
        Next I
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, D(16), 93)
        ' All twelve pairs are written to the same records Form7_Load reads, which keeps the load
        ' and save maps in step.
        For I = 0 To 11
            FilePut(filenum, X(2, I), 94 + 2 * I)
            FilePut(filenum, Y(2, I), 95 + 2 * I)
        Next I
        FileClose(filenum)
        ' NEW7 is set only after a successful save; Button702 closes the form without changing it.
        NEW7 = 9999
        Me.Close()
    End Sub

    Private Sub Button702_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button702.Click
        Me.Close()
    End Sub

End Class
