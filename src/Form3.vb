''' <summary>
''' Stores how the virtual well radius is chosen and an outline of up to 12 points, then derives
''' area, perimeter, equivalent radii and centroid from that outline. Load reads D(0) to D(10), the
''' coordinates and the centroid, and fills the controls unless the project is new and unsaved. OK
''' checks the entries, computes the figures with shoelace sums and picks D(10) by method. It shows
''' the results through KEKKA, asks for confirmation, then writes D(1), D(4) to D(10), the 24
''' coordinate records and the centroid, and sets NEW3.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TX(i) and TY(i) are the X and Y boxes of point i + 1, in the same row order.
        Dim TX() As TextBox = ZAHYOUX()
        Dim TY() As TextBox = ZAHYOUY()
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' D(0) to D(10) are records 3 to 13; X(0,i) and Y(0,i) are 14 + 2i and 15 + 2i.
        For I = 0 To 10
            FileGet(filenum, D(I), I + 3)
        Next I
        J = 14
        For I = 0 To 11
            FileGet(filenum, X(0, I), J)
            FileGet(filenum, Y(0, I), J + 1)
            J = J + 2
        Next I
        ' The centroid is kept in records 708 and 709, apart from the D(0) to D(10) block.
        FileGet(filenum, D(21), 708)
        FileGet(filenum, D(22), 709)
        Me.Text = "仮想井戸半径・形状 （" & FilenameDir & "）"
        FileClose(filenum)

        If NEWF = 999999 And NEW3 <> 9999 Then
            '新規作成
        Else
            ' Only codes 1 to 4 select a method. Any other stored code leaves the list unselected.
            If D(1) >= 1 And D(1) <= 4 Then ComboBox301.SelectedIndex = CInt(D(1)) - 1
            TextBox301.Text = Format(D(4), "###,##0.000")
            ' Only the first D(5) rows are filled, and D(5) = 0 fills none. The loop counter
            ' follows D(5) as stored by OK.
            For I = 0 To D(5) - 1
                TX(I).Text = Format(X(0, I), "###,##0.000")
                TY(I).Text = Format(Y(0, I), "###,##0.000")
            Next I
            ' Shows the stored results without recomputing them.
            Call KEKKA()
        End If
    End Sub

    Private Function ZAHYOUX() As TextBox()
        Return New TextBox() {TextBox311, TextBox312, TextBox313, TextBox314, TextBox315, TextBox316, TextBox317, TextBox318, TextBox319, TextBox320, TextBox321, TextBox322}
    End Function

    Private Function ZAHYOUY() As TextBox()
        Return New TextBox() {TextBox331, TextBox332, TextBox333, TextBox334, TextBox335, TextBox336, TextBox337, TextBox338, TextBox339, TextBox340, TextBox341, TextBox342}
    End Function

    ''' <summary>
    ''' Shows the computed area, perimeter, radii and centroid.
    ''' </summary>
    Private Sub KEKKA()
        TextBox302.Text = Format(D(6), "###,##0.000")
        TextBox303.Text = Format(D(7), "###,##0.000")
        TextBox304.Text = Format(D(8), "###,##0.000")
        TextBox305.Text = Format(D(9), "###,##0.000")
        TextBox306.Text = Format(D(10), "###,##0.000")
        TextBox307.Text = Format(D(21), "###,##0.000")
        TextBox308.Text = Format(D(22), "###,##0.000")
    End Sub

    Private Sub Button301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button301.Click
        Dim TX() As TextBox = ZAHYOUX()
        Dim TY() As TextBox = ZAHYOUY()
        Dim N As Integer
        Dim A, S, CX, CY, L As Double

        If ComboBox301.SelectedIndex < 0 Then
            MsgBox("仮想井戸半径の算定方法を選択して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The typed radius is needed only for method index 0, which OK stores as D(1) = 1.
        If ComboBox301.SelectedIndex = 0 Then
            If Not IsNumeric(TextBox301.Text) Then
                MsgBox("仮想井戸半径は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If CDbl(TextBox301.Text) <= 0 Then
                MsgBox("仮想井戸半径は0より大きい数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If
        ' The outline is the rows up to the last one filled, in order; it closes last to first.
        N = 0
        For I = 0 To 11
            ' N is one more than the index of the last non-empty row. A blank row inside the
            ' outline is therefore counted and then fails IsNumeric; for example, rows 1, 2 and 4
            ' filled give N = 4 and an error on point 3.
            If TX(I).Text <> "" Or TY(I).Text <> "" Then N = I + 1
        Next I
        For I = 0 To N - 1
            If Not IsNumeric(TX(I).Text) Then
                MsgBox("第" & (I + 1) & "点のＸ座標は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If Not IsNumeric(TY(I).Text) Then
                MsgBox("第" & (I + 1) & "点のＹ座標は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' The printed plan is drawn from the origin and scaled by the largest X and Y.
            If CDbl(TX(I).Text) < 0 Or CDbl(TY(I).Text) < 0 Then
                MsgBox("第" & (I + 1) & "点の座標は0以上の数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        Next I
        ' This is checked after the row loop, so bad entries are reported before a short outline.
        If N < 3 Then
            MsgBox("形状範囲の座標は3点以上入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Rows past N are zeroed so that points from an earlier outline do not stay in the
        ' records.
        For I = 0 To 11
            If I < N Then
                X(0, I) = CDbl(TX(I).Text)
                Y(0, I) = CDbl(TY(I).Text)
            Else
                X(0, I) = 0
                Y(0, I) = 0
            End If
        Next I
        ' Shoelace sums: A is twice the signed area, CX and CY give the centroid, L is the perimeter.
        A = 0 : CX = 0 : CY = 0 : L = 0
        For I = 0 To N - 1
            ' J wraps to 0 for the last point. Example square (0,0), (2,0), (2,2), (0,2): the S
            ' terms 0, 4, 4, 0 give A = 8, L = 8, CX = CY = 24.
            J = (I + 1) Mod N
            S = X(0, I) * Y(0, J) - X(0, J) * Y(0, I)
            A = A + S
            CX = CX + (X(0, I) + X(0, J)) * S
            CY = CY + (Y(0, I) + Y(0, J)) * S
            L = L + Math.Sqrt((X(0, J) - X(0, I)) ^ 2 + (Y(0, J) - Y(0, I)) ^ 2)
        Next I
        ' Collinear points give A = 0, which would also be the divisor of the centroid below.
        If A = 0 Then
            MsgBox("形状範囲の面積が0です。座標を確認して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        D(1) = ComboBox301.SelectedIndex + 1
        D(5) = N
        ' Abs makes the area independent of point order, while CX / (3A) keeps the signed A, so
        ' the sign cancels. The square gives area 4 and centroid (1, 1).
        D(6) = Math.Abs(A) / 2
        D(7) = L
        ' D(8) is the radius of a circle with the same area and D(9) of one with the same
        ' perimeter. For the square these are √(4/π) ≈ 1.128 and 8/(2π) ≈ 1.273.
        D(8) = Math.Sqrt(D(6) / Math.PI)
        D(9) = D(7) / (2 * Math.PI)
        D(21) = CX / (3 * A)
        D(22) = CY / (3 * A)
        ' Method 1 uses the typed radius, 2 the area radius, 3 the perimeter radius and 4 the
        ' larger of the two.
        If D(1) = 1 Then
            D(4) = CDbl(TextBox301.Text)
            D(10) = D(4)
        Else
            If D(1) = 2 Then
                D(10) = D(8)
            ElseIf D(1) = 3 Then
                D(10) = D(9)
            Else
                D(10) = Math.Max(D(8), D(9))
            End If
            ' The cut-off wall factor (D(4) + d) / D(4) needs the radius in D(4) as well.
            D(4) = D(10)
        End If
        ' The results are shown before the question, so they can be checked before saving.
        Call KEKKA()

        Msg = MsgBox("仮想井戸半径はOKですか", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "入力値の確認")
        If Msg = MsgBoxResult.No Then
            ' Nothing is written, but D, X and Y in memory already hold the new values.
            Msg = 10
            Exit Sub
        End If

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' D(1) goes to record 4 and D(4) to D(10) to records 7 to 13. D(0), D(2) and D(3) are left
        ' to the basic data screen.
        FilePut(filenum, D(1), 4)
        For I = 4 To 10
            FilePut(filenum, D(I), I + 3)
        Next I
        J = 14
        For I = 0 To 11
            FilePut(filenum, X(0, I), J)
            FilePut(filenum, Y(0, I), J + 1)
            J = J + 2
        Next I
        FilePut(filenum, D(21), 708)
        FilePut(filenum, D(22), 709)
        FileClose(filenum)
        ' With NEW3 = 9999, later openings of a new project fill the controls from these records.
        NEW3 = 9999
        Me.Close()
    End Sub

    Private Sub Button302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button302.Click
        ' Cancel writes nothing to the file.
        Me.Close()
    End Sub

End Class
