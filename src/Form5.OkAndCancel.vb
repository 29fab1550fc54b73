' Handles the OK and Cancel buttons of a pumping-well screen. OK checks the well, pumping, cut-off
' wall and layer entries and copies them into the shared arrays U, KEISU and DT. From the layers
' it builds cumulative depths HS and per-layer drawdown depths HDW, then sums permeability times
' thickness into HK(3) and divides by a thickness to get the average permeability. After a
' confirmation shown under a CBT hook, it computes Q, U(11) and MIKAKER and writes inputs and
' results to fixed records of the random-access file savefile before closing. Most failed checks
' return early with the arrays partly filled and nothing written, and Cancel closes without
' writing.
Imports System.Math
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FreeFile gives an unused file number, so filenum is taken again before this open and before
    ''' the save. Records 80 and 81 are read before any check can return, so SANTEI feeds SANTEIF4
    ''' below and both values go back unchanged to the same records at the end.
    ''' </summary>
    Private Sub Button501_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button501.Click
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, SANTEI, 80)
        FileGet(filenum, EIKYO, 81)
        FileClose(filenum)
        ' The radio choice sets U(39) and the averaging mode. Choice 1 forces SANTEIF4 to 0, which
        ' averages over the aquifer thickness T(18). Choice 2 copies SANTEI, so whether it
        ' averages over U(2) depends on that record. With neither checked, U(39) and SANTEIF4 keep
        ' their earlier values.
        If Radio501.Checked = True Then
            U(39) = 1
            TextBox512.ReadOnly = True
            SANTEIF4 = 0
        ElseIf Radio502.Checked = True Then
            U(39) = 2
            TextBox512.ReadOnly = True
            SANTEIF4 = SANTEI
        End If
        ' Every numeric check here runs before the copies into U start, so a rejected entry leaves
        ' U as it was.
        If Not IsNumeric(TextBox501.Text) = True Then
            MsgBox("地表面から初期水位までの深さは数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox503.Text) = True Then
            MsgBox("計画水位低下量は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox504.Text) = True Then
            MsgBox("井戸の半径は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox505.Text) = True Then
            MsgBox("DW内の水位降下量は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox506.Text) = True Then
            MsgBox("フィルター長は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox507.Text) = True Then
            MsgBox("井戸効率は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox509.Text) = True Then
            MsgBox("貯留係数は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox510.Text) = True Then
            MsgBox("揚水継続時間は数値を入力して下さい")
            Exit Sub
        End If
        If Not IsNumeric(TextBox511.Text) = True Then
            MsgBox("揚水安全率は数値を入力して下さい")
            Exit Sub
        End If
        ' The wall entries are checked and used only when SISUI is 1. Otherwise KEISU(12) to
        ' KEISU(15) are zeroed and MIKAKE later becomes 1.
        If SISUI = 1 Then
            If Not IsNumeric(TextBox25.Text) = True Then
                MsgBox("止水壁の厚さは数値を入力して下さい")
                Exit Sub
            End If
            If Not IsNumeric(TextBox26.Text) = True Then
                MsgBox("止水壁の深さは数値を入力して下さい")
                Exit Sub
            End If
            If Not IsNumeric(TextBox24.Text) = True Then
                MsgBox("止水壁の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                Exit Sub
            End If
        End If
        U(0) = TextBox501.Text
        U(2) = TextBox503.Text
        U(3) = TextBox504.Text
        U(4) = TextBox505.Text
        U(5) = TextBox506.Text
        U(6) = TextBox507.Text
        U(8) = TextBox509.Text
        U(9) = TextBox510.Text
        U(10) = TextBox511.Text
        If SISUI = 1 Then
            KEISU(14) = TextBox25.Text
            KEISU(15) = TextBox26.Text
            KEISU(12) = TextBox24.Text
            ' KEISU(13) gets the same KANZAN scaling as the layer permeabilities in DT(*,1), so
            ' the MIKAKE exponent later compares it with U(7) on one scale.
            KEISU(13) = KEISU(12) * KANZAN
        Else
            KEISU(14) = 0
            KEISU(15) = 0
            KEISU(12) = 0
            KEISU(13) = 0
        End If
        ' Msg is shared by every screen: an OK answered elsewhere must not end this click below.
        Msg = 10
        ' These warnings do not stop the handler by themselves. The Ok check after them stops
        ' it once the warnings have been shown.
        If U(0) < 0 Then
            Msg = MsgBox("深さは+で入力です", , "地表面から初期水位までの深さ入力ミス")
        End If
        If U(2) < 0 Then
            Msg = MsgBox("水位低下量は0以上です", , "水位低下量入力ミス")
        End If
        If U(3) < 0 Then
            Msg = MsgBox("井戸の半径は0以上です", , "井戸の半径入力ミス")
        End If
        If U(4) < 0 Then
            Msg = MsgBox("DW内の水位降下量は0以上です", , "DW内の水位降下量入力ミス")
        End If
        If U(5) < 0 Then
            Msg = MsgBox("フィルター長は0以上です", , "フィルター長入力ミス")
        End If
        If U(6) < 0 Then
            Msg = MsgBox("井戸効率は0以上です", , "井戸効率入力ミス")
        End If
        If U(8) < 0 Then
            Msg = MsgBox("貯留係数は0以上です", , "貯留係数入力ミス")
        End If
        ' Unlike the other values, zero is rejected here, because U(9) sits in the divisor of U1.
        If U(9) <= 0 Then
            Msg = MsgBox("揚水継続時間は0以上です", , "揚水継続時間入力ミス")
        End If
        If U(10) < 0 Then
            Msg = MsgBox("揚水安全率は0以上です", , "揚水安全率入力ミス")
        End If
        If SISUI = 1 Then
            If KEISU(14) < 0 Then
                Msg = MsgBox("止水壁の厚さは0以上です", , "止水壁の厚さ入力ミス")
            End If
            If KEISU(15) < 0 Then
                Msg = MsgBox("止水壁の深さは0以上です", , "止水壁の深さ入力ミス")
            End If
            ' Zero is rejected as well, because it would make KEISU(13), the divisor of S7, zero.
            If KEISU(12) <= 0 Then
                Msg = MsgBox("止水壁の透水係数は0以上です", , "止水壁の透水係数入力ミス")
            End If
        End If
        ' A MsgBox with only a prompt returns Ok, so Msg equals Ok only if a warning was shown;
        ' with none it still holds 10. It is set back to 10 before returning so the Ok is not left
        ' behind.
        If Msg = MsgBoxResult.Ok Then
            Msg = 10
            Exit Sub
        End If

        J = 1
        For I = 0 To 9
            DT(I, 0) = 0
            DT(I, 1) = 0
            KEISU(J) = 0
            J = I + 1
        Next I
        ' D(10) is the radius used in U1 and must be positive. Yes sets it to 50, and No closes
        ' the screen without writing.
        If D(10) <= 0 Then
            Msg = MsgBox("仮想井戸半径のデータが未入力です" & vbCr & " *　仮値としてRo=50mとします?　*", MsgBoxStyle.YesNo, "データ未入力")
            If Msg = MsgBoxResult.No Then
                FileClose(filenum)
                Me.Close()
                Exit Sub
            Else
                D(10) = 50
            End If
        End If
        ' The earlier sign check lets zero through, so a zero drawdown is stopped here. This keeps
        ' U(2) positive for the divisions by U(2) below.
        If U(2) <= 0 Then
            Msg = MsgBox("水位低下量を入力して確定してください", , "水位低下量未入力")
            Exit Sub
        End If
        If Not IsNumeric(TextBox1.Text) = True Then
            MsgBox("第1層の層厚は数値を入力してください", , "層厚の数値入力ミス")
            Exit Sub
        End If
        If Not IsNumeric(TextBox2.Text) = True Then
            MsgBox("第1層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
            Exit Sub
        End If
        ' Layer 1 is mandatory. The typed permeability goes to KEISU(1) and the KANZAN-scaled one
        ' to DT(0,1), which every sum below uses.
        DT(0, 0) = TextBox1.Text
        KEISU(1) = TextBox2.Text
        DT(0, 1) = KEISU(1) * KANZAN
        If DT(0, 0) <= 0 Then
            Msg = MsgBox("第1層の層厚は0以上です", , "層厚の厚さ入力ミス")
            Exit Sub
        End If
        ' In mode 2 the top layer counts in T(18), so its permeability may not be zero. Mode 1
        ' checks layer 2 instead, further down.
        If U(39) = 2 Then
            If DT(0, 1) = 0 Then
                Msg = MsgBox("透水係数が0は不可です", MsgBoxStyle.Exclamation, "透水係数入力ミス")
                Exit Sub
            End If
        End If
        ' Every filled row is converted below, so its text is checked here first, with the messages
        ' of the row checks further down; converting text that is not a number would throw.
        For I2 = 2 To 10
            ' Layer n uses TextBox(2n-1) for thickness and TextBox(2n) for permeability; for
            ' example, layer 4 is TextBox7 and TextBox8. A blank thickness box skips the row even
            ' if its permeability box has text.
            If Controls.Find("TextBox" & (2 * I2 - 1), True)(0).Text <> "" Then
                If Not IsNumeric(Controls.Find("TextBox" & (2 * I2 - 1), True)(0).Text) Then
                    MsgBox("第" & I2 & "層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                    Exit Sub
                End If
                If Not IsNumeric(Controls.Find("TextBox" & (2 * I2), True)(0).Text) Then
                    MsgBox("第" & I2 & "層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                    Exit Sub
                End If
            End If
        Next I2
        ' Rows 2 to 10 follow one pattern. A blank thickness zeroes the row; otherwise the
        ' thickness goes to DT(n-1,0), the typed permeability to KEISU(n) and the scaled one to
        ' DT(n-1,1).
        If TextBox3.Text = "" Then
            DT(1, 0) = 0
            KEISU(2) = 0
            DT(1, 1) = 0
        Else
            DT(1, 0) = TextBox3.Text
            KEISU(2) = TextBox4.Text
            DT(1, 1) = KEISU(2) * KANZAN
        End If
        If TextBox5.Text = "" Then
            DT(2, 0) = 0
            KEISU(3) = 0
            DT(2, 1) = 0
        Else
            DT(2, 0) = TextBox5.Text
            KEISU(3) = TextBox6.Text
            DT(2, 1) = KEISU(3) * KANZAN
        End If
        If TextBox7.Text = "" Then
            DT(3, 0) = 0
            KEISU(4) = 0
            DT(3, 1) = 0
        Else
            DT(3, 0) = TextBox7.Text
            KEISU(4) = TextBox8.Text
            DT(3, 1) = KEISU(4) * KANZAN
        End If
        If TextBox9.Text = "" Then
            DT(4, 0) = 0
            KEISU(5) = 0
            DT(4, 1) = 0
        Else
            DT(4, 0) = TextBox9.Text
            KEISU(5) = TextBox10.Text
            DT(4, 1) = KEISU(5) * KANZAN
        End If
        If TextBox11.Text = "" Then
            DT(5, 0) = 0
            KEISU(6) = 0
            DT(5, 1) = 0
        Else
            DT(5, 0) = TextBox11.Text
            KEISU(6) = TextBox12.Text
            DT(5, 1) = KEISU(6) * KANZAN
        End If
        If TextBox13.Text = "" Then
            DT(6, 0) = 0
            KEISU(7) = 0
            DT(6, 1) = 0
        Else
            DT(6, 0) = TextBox13.Text
            KEISU(7) = TextBox14.Text
            DT(6, 1) = KEISU(7) * KANZAN
        End If
        If TextBox15.Text = "" Then
            DT(7, 0) = 0
            KEISU(8) = 0
            DT(7, 1) = 0
        Else
            DT(7, 0) = TextBox15.Text
            KEISU(8) = TextBox16.Text
            DT(7, 1) = KEISU(8) * KANZAN
        End If
        If TextBox17.Text = "" Then
            DT(8, 0) = 0
            KEISU(9) = 0
            DT(8, 1) = 0
        Else
            DT(8, 0) = TextBox17.Text
            KEISU(9) = TextBox18.Text
            DT(8, 1) = KEISU(9) * KANZAN
        End If
        If TextBox19.Text = "" Then
            DT(9, 0) = 0
            KEISU(10) = 0
            DT(9, 1) = 0
        Else
            DT(9, 0) = TextBox19.Text
            KEISU(10) = TextBox20.Text
            DT(9, 1) = KEISU(10) * KANZAN
        End If

        ' The sum covers all ten rows, including those after a gap, and must reach the lowered
        ' level U(0)+U(2). For example, U(0)=1 and U(2)=3 need at least 4.
        T1 = 0
        For I = 0 To 9
            T1 = T1 + DT(I, 0)
        Next I
        If T1 < U(0) + U(2) Then
            Msg = MsgBox("地層の層厚の合計は地表面から計画水位低下量以上が必要です", , "層厚の厚さ等の入力ミス")
            Exit Sub
        End If
        For I = 0 To 9
            If DT(I, 0) <= 0 Then
                Exit For
            End If
        Next I
        HK(2) = I
        I1 = I
        If HK(2) > 0 Then
            ' Only layers 2 to I1 must have positive thickness and permeability. Rows after the
            ' first empty one are left out of every sum below.
            For I2 = 2 To I1
                If I2 = 2 Then
                    If Not IsNumeric(TextBox3.Text) = True Then
                        MsgBox("第2層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox4.Text) = True Then
                        MsgBox("第2層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(1, 0) <= 0 Then
                        Msg = MsgBox("第2層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(1, 1) <= 0 Then
                        Msg = MsgBox("第2層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 3 Then
                    If Not IsNumeric(TextBox5.Text) = True Then
                        MsgBox("第3層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox6.Text) = True Then
                        MsgBox("第3層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(2, 0) <= 0 Then
                        Msg = MsgBox("第3層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(2, 1) <= 0 Then
                        Msg = MsgBox("第3層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 4 Then
                    If Not IsNumeric(TextBox7.Text) = True Then
                        MsgBox("第4層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox8.Text) = True Then
                        MsgBox("第4層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(3, 0) <= 0 Then
                        Msg = MsgBox("第4層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(3, 1) <= 0 Then
                        Msg = MsgBox("第4層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 5 Then
                    If Not IsNumeric(TextBox9.Text) = True Then
                        MsgBox("第5層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox10.Text) = True Then
                        MsgBox("第5層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(4, 0) <= 0 Then
                        Msg = MsgBox("第5層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(4, 1) <= 0 Then
                        Msg = MsgBox("第5層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 6 Then
                    If Not IsNumeric(TextBox11.Text) = True Then
                        MsgBox("第6層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox12.Text) = True Then
                        MsgBox("第6層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(5, 0) <= 0 Then
                        Msg = MsgBox("第6層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(5, 1) <= 0 Then
                        Msg = MsgBox("第6層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 7 Then
                    If Not IsNumeric(TextBox13.Text) = True Then
                        MsgBox("第7層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox14.Text) = True Then
                        MsgBox("第7層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(6, 0) <= 0 Then
                        Msg = MsgBox("第7層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(6, 1) <= 0 Then
                        Msg = MsgBox("第7層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 8 Then
                    If Not IsNumeric(TextBox15.Text) = True Then
                        MsgBox("第8層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox16.Text) = True Then
                        MsgBox("第8層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(7, 0) <= 0 Then
                        Msg = MsgBox("第8層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(7, 1) <= 0 Then
                        Msg = MsgBox("第8層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 9 Then
                    If Not IsNumeric(TextBox17.Text) = True Then
                        MsgBox("第9層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox18.Text) = True Then
                        MsgBox("第9層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(8, 0) <= 0 Then
                        Msg = MsgBox("第9層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(8, 1) <= 0 Then
                        Msg = MsgBox("第9層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 10 Then
                    If Not IsNumeric(TextBox19.Text) = True Then
                        MsgBox("第10層の層厚は数値を入力してください", , "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox20.Text) = True Then
                        MsgBox("第10層の透水係数は数値を入力してください", , "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(9, 0) <= 0 Then
                        Msg = MsgBox("第10層の層厚は0以上です", , "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(9, 1) <= 0 Then
                        Msg = MsgBox("第10層の透水係数は0以上です", , "透水係数入力ミス")
                        Exit Sub
                    End If
                End If
            Next I2
        End If
        HK(6) = 0
        D3 = 0
        I3 = 0
        I5 = 0
        ' In mode 1 the aquifer sum for T(18) starts at layer 2, so layer 2's permeability must be
        ' nonzero.
        If U(39) = 1 Then
            If DT(1, 1) = 0 Then
                Msg = MsgBox("第２層(透水層)の透水係数は0以上です", , "透水係数入力ミス")
                Exit Sub
            End If
        End If
        D4 = DT(0, 1)
        ' HS(I) becomes the depth to the bottom of layer I+1 and HK(6) the total depth;
        ' thicknesses 2,3,5 give HS = 2,5,10.
        For I = 0 To I1 - 1
            HK(6) = HK(6) + DT(I, 0)
            HS(I) = HK(6)
        Next I
        ' HK(0) is the depth from the initial level to the bottom of the last counted layer; HS
        ' ending at 10 with U(0)=1 gives 9.
        HK(0) = HK(6) - U(0)
        ' This finds the first layer whose bottom is strictly below U(0). HK(4) is its part below
        ' the initial level and I3 (also HK(5)) its 1-based number. With thicknesses 2,3,5, U(0)=1
        ' gives HK(4)=1 and I3=1, while U(0)=2 gives HK(4)=3 and I3=2.
        T1 = 0
        For I = 0 To I1 - 1
            T1 = T1 + DT(I, 0)
            If U(0) < T1 Then
                HK(4) = T1 - U(0)
                HK(5) = I + 1
                I3 = I + 1
                Exit For
            End If
        Next I
        ' This finds the layer holding the lowered level U(0)+U(2); T2 is that layer's top and T1
        ' its bottom. HK(9) is the level's depth below the top and I5 (also HK(8)) the layer
        ' number. Level 4 with thicknesses 2,3,5 gives T2=2, HK(9)=2 and I5=2.
        T1 = 0
        T2 = 0
        For I = 0 To I1 - 1
            If I = 0 Then
                T2 = 0
            Else
                T2 = T2 + DT(I - 1, 0)
            End If
            T1 = T1 + DT(I, 0)
            If U(0) + U(2) <= T1 Then
                HK(9) = U(0) + U(2) - T2
                HK(8) = I + 1
                I5 = I + 1
                Exit For
            End If
        Next I
        ' HDW(n) is the part of layer n between the two levels, with its top clamped to U(0), and
        ' the loop ends at the layer holding the lowered level. With U(0)=1, U(2)=3 and HS 2,5,10:
        ' HDW(1)=2-1=1 and HDW(2)=4-max(2,1)=2, summing to 3. The comparison is strict, so a level
        ' exactly on a layer bottom gives the next layer 0.
        For I = 0 To 10
            HDW(I) = 0
        Next I
        HDW(0) = C(1)
        For I = 1 To HK(2)
            If U(0) + U(2) < HS(I - 1) Then
                If I = 1 Then
                    HDW(I) = U(2)
                Else
                    HDW(I) = U(0) + U(2) - Math.Max(HS(I - 2), U(0))
                End If
                Exit For
            Else
                If I = 1 Then
                    HDW(I) = HS(I - 1) - U(0)
                Else
                    HDW(I) = HS(I - 1) - Math.Max(HS(I - 2), U(0))
                End If
            End If
        Next I
        ' HK(3) sums permeability times thickness. With SANTEIF4 at 0 it runs from the saturated
        ' part of layer I3 down to layer I1; otherwise it covers only the drawdown band, layers I3
        ' to I5 weighted by HDW. With permeabilities k1,k2,k3 in the example above, these give
        ' k1*1+k2*3+k3*5 and k1*1+k2*2. A single layer uses HK(0) or U(2) directly.
        HK(3) = 0
        D2 = 0
        If HK(2) = 1 Then
            If SANTEIF4 = 0 Then
                HK(3) = DT(0, 1) * HK(0)
            Else
                HK(3) = DT(0, 1) * U(2)
            End If
        Else
            If SANTEIF4 = 0 Then
                HK(3) = HK(3) + (DT(I3 - 1, 1) * HK(4))
                For I = I3 + 1 To I1
                    HK(3) = HK(3) + (DT(I - 1, 1) * DT(I - 1, 0))
                Next I
            Else
                For I = I3 To I5
                    HK(3) = HK(3) + (HDW(I) * DT(I - 1, 1))
                Next I
            End If
        End If
        If U(2) < 0 Then
            Msg = MsgBox("水位低下量が未入力か0以下です", , "水位低下量入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        U(1) = HK(0)
        ' T(18) adds the layers with positive permeability, from layer 2 in mode 1 or from layer 1
        ' otherwise, then removes the part above the initial level.
        T(18) = 0
        If U(39) = 1 Then
            J = 1
        Else
            J = 0   '被圧の時
        End If
        For I = J To (HK(2) - 1)
            If DT(I, 1) > 0 Then
                T(18) = T(18) + DT(I, 0)
            End If
        Next I

        ' In mode 1 with an impermeable top layer, that layer was never added, so only the water
        ' depth below it is removed. A top of 2 with U(0)=3 removes 1; with U(0)=1 it removes
        ' nothing. Otherwise all of U(0) comes off, so mode 2 with layers 2,3,5 all permeable and
        ' U(0)=1 gives 9.
        If U(39) = 1 And DT(0, 1) = 0 Then
            If U(0) > DT(0, 0) Then
                T(18) = T(18) - (U(0) - DT(0, 0))
            Else
                T(18) = T(18)
            End If
        Else
            T(18) = T(18) - U(0)
        End If

        ' The average permeability divides HK(3) by T(18) when SANTEIF4 is 0 and by U(2)
        ' otherwise; the band example gives (k1+2*k2)/3. KEISU(11) divides by KANZAN to return to
        ' the typed scale, and TextBox508 shows that value.
        If SANTEIF4 = 0 Then
            HK(1) = HK(3) / T(18)
        Else
            HK(1) = HK(3) / U(2)
        End If
        U(7) = HK(1)
        KEISU(11) = U(7) / KANZAN

        '=========================================================
        U(1) = HK(0)
        ' The aquifer thickness may not exceed HK(0), the depth from the initial level to the
        ' bottom of the last counted layer.
        If T(18) > U(1) Then
            Msg = MsgBox("帯水層の厚さが初期水位から帯水層下端までの深さ以上です", , "帯水層の厚さ入力ミス")
            FileClose(filenum)
            Exit Sub
        End If
        '★排水量Ｑの計算
        TextBox502.Text = Format(U(1), "###,##0.000")
        TextBox512.Text = Format(T(18), "###,##0.000")
        TextBox508.Text = Format(KEISU(11), "###,##0.0000000000")
        Dim lngInstance As IntPtr
        Dim lngThread   As Integer

        ' 実行中のインスタンスのハンドルを取得し、
        ' スレッドのIDを調べておく
        lngInstance = GetWindowLong(Me.Handle, GWL_HINSTANCE)
        lngThread = GetCurrentThreadId()

        ' フックを仕掛ける
        CBTProcDelegate = AddressOf CBTProc
        ' CBTProcDelegate lives outside this method, so the delegate stays reachable while the
        ' native hook can still call it. A WH_CBT hook on this thread is notified as the message
        ' box below is created.
        intHookProcHandle = SetWindowsHookEx(WH_CBT, _
                                             CBTProcDelegate, _
                                             lngInstance, _
                                             lngThread)
        ' A zero handle means the hook was not set. The question is then skipped, and Msg still
        ' holds 10 or the Yes from the radius prompt, so the run goes on as if confirmed.
        If intHookProcHandle Then

            Msg = MsgBox("透水係数の平均値はOKですか", MsgBoxStyle.Question Or _
                         MsgBoxStyle.YesNo, "入力値の確認")

        End If
        '「No」が選択されたらグループボックス1内の全テキストボックスをクリアする
        If Msg = MsgBoxResult.No Then
            TextBoxCls1()
            FileClose(filenum)
            Exit Sub
        End If
        ' T(19) is aquifer thickness times average permeability. U1 = D(10)^2*U(8)/(4*T(19)*U(9));
        ' for example, D(10)=50, U(8)=0.001, T(19)=10 and U(9)=100 give 2.5/4000 = 0.000625.
        T(19) = T(18) * U(7)
        U1 = (D(10) ^ 2 * U(8)) / (4 * T(19) * U(9))

        ' Log is the natural logarithm from System.Math. Q11 is positive only while U1 < 0.5625
        ' (4*U1 below 2.25), and only then is Q positive. With U1=0.000625, ln(900) is about 6.80,
        ' and U(2)=3 gives Q = 30/(0.0796*6.80), about 55.4.
        Q11 = Log(2.25 / (4 * U1))
        Q = (T(19) * U(2)) / (0.0796 * Q11)

        ' U(11) comes from U(12) as sqrt(4*T(19)*U(9)*U(12)/U(8)), but only when D(2) is 1.
        ' Otherwise U(11) keeps its existing value, which still feeds MIKAKER and the save.
        U(13) = T(19) * 0.001 / (0.0796 * Q)
        U(12) = Exp(-U(13) - 0.5772)
        If D(2) = 1 Then
            U(11) = Sqrt((4 * T(19) * U(9) * U(12)) / U(8))
        End If
        '========== ﾐｶｹｱﾂW2外径=43mm用の式 ==========
        If SISUI = 1 Then
            ' MIKAKE raises (D(4)+wall thickness)/D(4) to (U(7)-KEISU(13))/KEISU(13). D(4)=10,
            ' thickness 0.5 and U(7) twice KEISU(13) give 1.05^1 = 1.05, while equal
            ' permeabilities give exponent 0 and MIKAKE 1.
            S6 = (D(4) + KEISU(14)) / D(4)
            S7 = (U(7) - KEISU(13)) / KEISU(13)
            MIKAKE = (S6) ^ (S7)
        Else
            MIKAKE = 1
        End If
        ' Without a wall MIKAKE is 1, so MIKAKER equals U(11).
        MIKAKER = U(11) * MIKAKE
        ' Nothing is written until every check above has passed. U(0) to U(13) land in records 50
        ' to 63.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 13
            J = I + 50
            FilePut(filenum, U(I), J)
        Next I
        FilePut(filenum, SANTEI, 80)
        FilePut(filenum, EIKYO, 81)
        FilePut(filenum, SE(0), 140)
        FilePut(filenum, MODEL, 290)
        FilePut(filenum, IDO, 291)
        FilePut(filenum, FUTO, 292)
        FilePut(filenum, NAISUI, 293)
        FilePut(filenum, SOKO, 294)
        FilePut(filenum, LL, 295)
        FilePut(filenum, GKAN, 296)
        FilePut(filenum, RAMDA1, 297)
        FilePut(filenum, RAMDA2, 298)
        FilePut(filenum, TEKIYOU, 299)
        FilePut(filenum, TIKA, 300)
        FilePut(filenum, GUN, 301)
        FilePut(filenum, TOUSUI, 302)
        FilePut(filenum, KANZAN, 303)
        FilePut(filenum, KANNYU, 317)
        FilePut(filenum, KEISU(12), 320)
        FilePut(filenum, KEISU(13), 321)
        FilePut(filenum, KEISU(14), 322)
        FilePut(filenum, EIKYOUR, 323)
        FilePut(filenum, MIKAKER, 324)
        FilePut(filenum, MIKAKE, 325)
        FilePut(filenum, KEISU(15), 326)
        ' KEISU(1) to KEISU(11), the typed layer permeabilities and the average, fill records 304
        ' to 314, between KANZAN at 303 and KANNYU at 317.
        J = 304
        For I = 1 To 11
            FilePut(filenum, KEISU(I), J)
            J = J + 1
        Next I
        FilePut(filenum, T(18), 398)
        FilePut(filenum, T(19), 399)
        FilePut(filenum, U(39), 707)
        ' DT is stored row by row, thickness then permeability, so layer n occupies records
        ' 1199+2n and 1200+2n; layer 10 ends at 1220. I1, the layer count, is no longer needed and
        ' is reused as the column index.
        J = 1201
        For I = 0 To 9
            For I1 = 0 To 1
                FilePut(filenum, DT(I, I1), J)
                J = J + 1
            Next I1
        Next I
        ' HK(0..9) go to records 1221 to 1230, HS to 1231 to 1240, and HDW(0..10), including
        ' HDW(0) from C(1), to 1730 to 1740.
        J = 1221
        For I = 0 To 9
            FilePut(filenum, HK(I), J)
            J = J + 1
        Next I
        J = 1231
        For I = 0 To 9
            FilePut(filenum, HS(I), J)
            J = J + 1
        Next I
        J = 1730
        For I = 0 To 10
            FilePut(filenum, HDW(I), J)
            J = J + 1
        Next I
        FileClose(filenum)
        ' NEW5 is set to 9999 only here, after the save, so it differs from the Cancel path, which
        ' leaves it alone.
        NEW5 = 9999
        Me.Close()
    End Sub

    ' キャンセル: closes the screen without writing.
    Private Sub Button502_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button502.Click
        ' Values that an earlier OK click copied into U, KEISU or DT before a failed check stay
        ' assigned; Cancel only skips the file write.
        Me.Close()
    End Sub
End Class
