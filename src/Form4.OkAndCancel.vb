' Handles the OK and Cancel buttons of a form that works out an averaged permeability from up to
' ten soil layers. On OK, settings are reloaded from the random-access file savefile, the typed
' values are checked and parsed into the arrays C, KEISU and DT, and the layers are scanned to
' fill HS, HK and HDW. A weighted average is then shown and confirmed with the user, and every
' result is written back to fixed records of the same file before the form closes. Each stage
' reads values the earlier stages set, so the order of parsing, scanning and averaging must be
' kept. Msg carries message-box answers from one stage to the next and decides whether the handler
' continues. Cancel closes the form and writes nothing.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Button401_Click(sender As System.Object, e As System.EventArgs) Handles Button401.Click
        Dim intHangle As IntPtr
        Dim intThreadId As Integer
        ' Settings are reloaded from savefile on every click, each from its own fixed record. The
        ' flags tested below (TIKA, TEKIYOU, SISUI) and KANZAN therefore come from the file, not
        ' from values held in memory.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, SANTEI, 80)
        FileGet(filenum, EIKYO, 81)
        FileGet(filenum, MODEL, 290)
        FileGet(filenum, IDO, 291)
        FileGet(filenum, FUTO, 292)
        FileGet(filenum, SOKO, 294)
        FileGet(filenum, TEKIYOU, 299)
        FileGet(filenum, TIKA, 300)
        FileGet(filenum, GUN, 301)
        FileGet(filenum, TOUSUI, 302)
        FileGet(filenum, KANZAN, 303)
        FileGet(filenum, KANNYU, 317)
        FileGet(filenum, SISUI, 319)
        FileGet(filenum, KEISU(12), 320)
        FileGet(filenum, KEISU(13), 321)
        FileGet(filenum, KEISU(14), 322)
        FileGet(filenum, EIKYOUR, 323)
        FileGet(filenum, MIKAKER, 324)
        FileGet(filenum, MIKAKE, 325)
        FileGet(filenum, KEISU(15), 326)
        FileClose(filenum)
        ' TIKA = 1 forces SANTEIF4 to 0, which picks the averaging over the full thickness below
        ' the initial level. Any other TIKA uses the stored SANTEI, which picks the averaging over
        ' the drawdown band. TextBox403 is read-only on both paths.
        If TIKA = 1 Then
            TextBox403.ReadOnly = True
            SANTEIF4 = 0
        Else
            TextBox403.ReadOnly = True
            SANTEIF4 = SANTEI
        End If
        ' Each check exits at the first box that is not a number, so the CDbl conversions further
        ' down only ever see numeric text.
        If Not IsNumeric(TextBox401.Text) Then
            MsgBox("地表面から初期水位までの深さは数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Not IsNumeric(TextBox404.Text) Then
            MsgBox("計画水位低下量は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Only TEKIYOU 2, 4, 5, 7, 9 and 10 read the penetration length in TextBox23, and only 4,
        ' 5, 9 and 10 also read TextBox21. For other values those boxes are ignored.
        If TEKIYOU = 2 Or TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 7 Or TEKIYOU = 9 Or TEKIYOU = 10 Then
            If Not IsNumeric(TextBox23.Text) Then
                MsgBox("井戸の帯水層への貫入長は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If
        If TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 9 Or TEKIYOU = 10 Then
            If Not IsNumeric(TextBox21.Text) Then
                MsgBox("内水位以深の井戸の長さは数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If
        If Not IsNumeric(TextBox405.Text) Then
            MsgBox("井戸の半径は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Not IsNumeric(TextBox406.Text) Then
            MsgBox("フィルター長は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Not IsNumeric(TextBox407.Text) Then
            MsgBox("井戸効率は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Not IsNumeric(TextBox409.Text) Then
            MsgBox("貯留係数は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Not IsNumeric(TextBox410.Text) Then
            MsgBox("揚水安全率は数値を入力して下さい", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The three wall boxes are checked only when SISUI = 1. With any other value they stay
        ' unused and the wall values are zeroed below.
        If SISUI = 1 Then
            If Not IsNumeric(TextBox25.Text) Then
                MsgBox("止水壁の厚さは数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If Not IsNumeric(TextBox26.Text) Then
                MsgBox("止水壁の深さは数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If Not IsNumeric(TextBox24.Text) Then
                MsgBox("止水壁の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                Exit Sub
            End If
        End If
        ' From the messages above, C(1) is the depth from the ground surface to the initial water
        ' level, and C(4) is the planned drawdown below it.
        C(1) = CDbl(TextBox401.Text)
        C(4) = CDbl(TextBox404.Text)
        If TEKIYOU = 2 Or TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 7 Or TEKIYOU = 9 Or TEKIYOU = 10 Then
            KANNYU = CDbl(TextBox23.Text)

        End If
        C(5) = CDbl(TextBox405.Text)
        C(6) = CDbl(TextBox406.Text)
        C(7) = CDbl(TextBox407.Text)
        C(9) = CDbl(TextBox409.Text)
        C(10) = CDbl(TextBox410.Text)
        ' NAISUI is set to 0 for the other TEKIYOU values so that record 293 never receives a
        ' length those modes do not use.
        If TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 9 Or TEKIYOU = 10 Then

            NAISUI = CDbl(TextBox21.Text)
        Else
            NAISUI = 0
        End If
        ' KEISU(13) is the wall permeability multiplied by KANZAN, the same scaling each layer's
        ' DT(i, 1) gets. Without a wall, all four values are zeroed so that stale numbers are not
        ' saved.
        If SISUI = 1 Then
            KEISU(14) = CDbl(TextBox25.Text)
            KEISU(15) = CDbl(TextBox26.Text)
            KEISU(12) = CDbl(TextBox24.Text)
            KEISU(13) = KEISU(12) * KANZAN
        Else
            KEISU(14) = 0
            KEISU(15) = 0
            KEISU(12) = 0
            KEISU(13) = 0
        End If
        ' Msg is shared by every screen: an OK answered elsewhere (1) must not end this click below.
        Msg = 10
        ' These checks reject only negative values, so zero passes here. Zero drawdown is refused
        ' separately below, and the wall permeability must be above zero.
        If C(1) < 0 Then
            Msg = MsgBox("深さは+で入力です", MsgBoxStyle.OkOnly, "地表面から初期水位までの深さ入力ミス")
        End If
        If C(4) < 0 Then
            Msg = MsgBox("水位低下量は0以上です", MsgBoxStyle.OkOnly, "水位低下量入力ミス")
        End If
        If TEKIYOU = 2 Or TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 7 Or TEKIYOU = 9 Or TEKIYOU = 10 Then
            If KANNYU < 0 Then
                Msg = MsgBox("井戸の帯水層への貫入長は0以上です", MsgBoxStyle.OkOnly, "貫入長入力ミス")
            End If
        End If
        If TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 9 Or TEKIYOU = 10 Then
            If NAISUI < 0 Then
                Msg = MsgBox("内水位以深の井戸の長さは0以上です", MsgBoxStyle.OkOnly, "内水位以深の井戸の長さ入力ミス")
            End If
        End If
        If C(5) < 0 Then
            Msg = MsgBox("井戸の半径は0以上です", MsgBoxStyle.OkOnly, "井戸の半径入力ミス")
        End If
        If C(6) < 0 Then
            Msg = MsgBox("フィルター長は0以上です", MsgBoxStyle.OkOnly, "フィルター長入力ミス")
        End If
        If C(7) < 0 Then
            Msg = MsgBox("井戸効率は0以上です", MsgBoxStyle.OkOnly, "井戸効率入力ミス")
        End If
        If C(9) < 0 Then
            Msg = MsgBox("貯留係数は0以上です", MsgBoxStyle.OkOnly, "貯留係数入力ミス")
        End If
        If C(10) < 0 Then
            Msg = MsgBox("揚水安全率は0以上です", MsgBoxStyle.OkOnly, "揚水安全率入力ミス")
        End If
        If SISUI = 1 Then
            If KEISU(14) < 0 Then
                Msg = MsgBox("止水壁の厚さは0以上です", MsgBoxStyle.OkOnly, "止水壁の厚さ入力ミス")
            End If
            If KEISU(15) < 0 Then
                Msg = MsgBox("止水壁の深さは0以上です", MsgBoxStyle.OkOnly, "止水壁の深さ入力ミス")
            End If
            ' Zero is refused here as well as negatives, because KEISU(13), derived from this
            ' value, is later a divisor in S7.
            If KEISU(12) <= 0 Then
                Msg = MsgBox("止水壁の透水係数は0以上です", MsgBoxStyle.OkOnly, "止水壁の透水係数入力ミス")
            End If
        End If
        ' Any range warning above, answered OK, ends the procedure here, after all the warnings
        ' have been shown. Resetting Msg to 10 stops a later click from exiting on this value.
        If Msg = MsgBoxResult.Ok Then
            Msg = 10
            Exit Sub
        End If
        ' KEISU(11) is cleared before the remaining checks, so any exit below leaves the shown
        ' average at 0 in memory rather than an older result.
        KEISU(11) = 0
        ' A drawdown of 0 passed the negative check above but is refused here. C(4) is later the
        ' divisor of the average when SANTEIF4 is nonzero.
        If C(4) <= 0 Then
            Msg = MsgBox("水位低下量を入力して確定してください", MsgBoxStyle.OkOnly, "水位低下量未入力")
            Exit Sub
        End If
        If Not IsNumeric(TextBox1.Text) Then
            MsgBox("第1層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
            Exit Sub
        End If
        If Not IsNumeric(TextBox2.Text) Then
            MsgBox("第1層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
            Exit Sub
        End If
        ' Layer 1 is required. DT row 0 holds its thickness in column 0 and its permeability times
        ' KANZAN in column 1, while KEISU(1) keeps the permeability as typed.
        DT(0, 0) = CDbl(TextBox1.Text)
        KEISU(1) = CDbl(TextBox2.Text)
        DT(0, 1) = KEISU(1) * KANZAN
        If DT(0, 0) <= 0 Then
            Msg = MsgBox("第1層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
            Exit Sub
        End If
        If KEISU(1) < 0 Then
            Msg = MsgBox("透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
            Exit Sub
        End If
        ' C(0) is read here but not set in this handler. When it equals 2, a first-layer
        ' permeability of exactly zero is refused.
        If C(0) = 2 Then
            If KEISU(1) = 0 Then
                Msg = MsgBox("透水係数が0は不可です", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "透水係数入力ミス")
                Exit Sub
            End If
        End If
        ' Every filled row is converted below, so its text is checked here first, with the messages
        ' of the row checks further down; converting text that is not a number would throw.
        For I2 = 2 To 10
            ' The box names come from the row: thickness is TextBox(2*I2-1) and permeability is
            ' TextBox(2*I2). For example, I2 = 3 gives TextBox5 and TextBox6. Only rows with a
            ' non-empty thickness box are tested, and a blank permeability next to a filled
            ' thickness fails IsNumeric.
            If Controls.Find("TextBox" & (2 * I2 - 1), True)(0).Text <> "" Then
                If Not IsNumeric(Controls.Find("TextBox" & (2 * I2 - 1), True)(0).Text) Then
                    MsgBox("第" & I2 & "層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                    Exit Sub
                End If
                If Not IsNumeric(Controls.Find("TextBox" & (2 * I2), True)(0).Text) Then
                    MsgBox("第" & I2 & "層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                    Exit Sub
                End If
            End If
        Next I2
        ' A row with an empty thickness box is stored as all zeros in DT and KEISU. The first
        ' zero-thickness row then marks the end of the layer list in the scan below.
        If TextBox3.Text = "" Then
            DT(1, 0) = 0
            KEISU(2) = 0
            DT(1, 1) = 0
        Else
            DT(1, 0) = CDbl(TextBox3.Text)
            KEISU(2) = CDbl(TextBox4.Text)
            DT(1, 1) = KEISU(2) * KANZAN
        End If
        If TextBox5.Text = "" Then
            DT(2, 0) = 0
            KEISU(3) = 0
            DT(2, 1) = 0
        Else
            DT(2, 0) = CDbl(TextBox5.Text)
            KEISU(3) = CDbl(TextBox6.Text)
            DT(2, 1) = KEISU(3) * KANZAN
        End If
        If TextBox7.Text = "" Then
            DT(3, 0) = 0
            KEISU(4) = 0
            DT(3, 1) = 0
        Else
            DT(3, 0) = CDbl(TextBox7.Text)
            KEISU(4) = CDbl(TextBox8.Text)
            DT(3, 1) = KEISU(4) * KANZAN
        End If
        If TextBox9.Text = "" Then
            DT(4, 0) = 0
            KEISU(5) = 0
            DT(4, 1) = 0
        Else
            DT(4, 0) = CDbl(TextBox9.Text)
            KEISU(5) = CDbl(TextBox10.Text)
            DT(4, 1) = KEISU(5) * KANZAN
        End If
        If TextBox11.Text = "" Then
            DT(5, 0) = 0
            KEISU(6) = 0
            DT(5, 1) = 0
        Else
            DT(5, 0) = CDbl(TextBox11.Text)
            KEISU(6) = CDbl(TextBox12.Text)
            DT(5, 1) = KEISU(6) * KANZAN
        End If
        If TextBox13.Text = "" Then
            DT(6, 0) = 0
            KEISU(7) = 0
            DT(6, 1) = 0
        Else
            DT(6, 0) = CDbl(TextBox13.Text)
            KEISU(7) = CDbl(TextBox14.Text)
            DT(6, 1) = KEISU(7) * KANZAN
        End If
        If TextBox15.Text = "" Then
            DT(7, 0) = 0
            KEISU(8) = 0
            DT(7, 1) = 0
        Else
            DT(7, 0) = CDbl(TextBox15.Text)
            KEISU(8) = CDbl(TextBox16.Text)
            DT(7, 1) = KEISU(8) * KANZAN
        End If
        If TextBox17.Text = "" Then
            DT(8, 0) = 0
            KEISU(9) = 0
            DT(8, 1) = 0
        Else
            DT(8, 0) = CDbl(TextBox17.Text)
            KEISU(9) = CDbl(TextBox18.Text)
            DT(8, 1) = KEISU(9) * KANZAN
        End If
        If TextBox19.Text = "" Then
            DT(9, 0) = 0
            KEISU(10) = 0
            DT(9, 1) = 0
        Else
            DT(9, 0) = CDbl(TextBox19.Text)
            KEISU(10) = CDbl(TextBox20.Text)
            DT(9, 1) = KEISU(10) * KANZAN
        End If
        ' All ten thicknesses must reach at least the lowered level. For example, C(1) = 2 and
        ' C(4) = 5 need 7 m; layers of 3 and 3 sum to 6, so the input is refused.
        T1 = 0
        For I = 0 To 9
            T1 = T1 + DT(I, 0)
        Next I
        If T1 < C(1) + C(4) Then
            Msg = MsgBox("地層の層厚の合計は地表面から計画水位低下量以上が必要です", MsgBoxStyle.OkOnly, "層厚の厚さ等の入力ミス")
            Exit Sub
        End If
        For I = 0 To 9
            If DT(I, 0) <= 0 Then
                Exit For
            End If
        Next I
        ' HK(2) is the layer count that gets saved, and I1 is the same count used as the loop
        ' bound below.
        HK(2) = I
        I1 = I
        If HK(2) > 0 Then
            ' The loop covers layers 2 to I1 and does not run when only one layer is counted. It
            ' repeats the text checks and rejects a negative scaled permeability in DT(I2 - 1, 1).
            For I2 = 2 To I1
                If I2 = 2 Then
                    If Not IsNumeric(TextBox3.Text) Then
                        MsgBox("第2層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox4.Text) Then
                        MsgBox("第2層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(1, 0) <= 0 Then
                        Msg = MsgBox("第2層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(1, 1) < 0 Then
                        Msg = MsgBox("第2層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 3 Then
                    If Not IsNumeric(TextBox5.Text) Then
                        MsgBox("第3層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox6.Text) Then
                        MsgBox("第3層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(2, 0) <= 0 Then
                        Msg = MsgBox("第3層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(2, 1) < 0 Then
                        Msg = MsgBox("第3層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 4 Then
                    If Not IsNumeric(TextBox7.Text) Then
                        MsgBox("第4層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox8.Text) Then
                        MsgBox("第4層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(3, 0) <= 0 Then
                        Msg = MsgBox("第4層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(3, 1) < 0 Then
                        Msg = MsgBox("第4層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 5 Then
                    If Not IsNumeric(TextBox9.Text) Then
                        MsgBox("第5層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox10.Text) Then
                        MsgBox("第5層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(4, 0) <= 0 Then
                        Msg = MsgBox("第5層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(4, 1) < 0 Then
                        Msg = MsgBox("第5層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 6 Then
                    If Not IsNumeric(TextBox11.Text) Then
                        MsgBox("第6層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox12.Text) Then
                        MsgBox("第6層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(5, 0) <= 0 Then
                        Msg = MsgBox("第6層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(5, 1) < 0 Then
                        Msg = MsgBox("第6層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 7 Then
                    If Not IsNumeric(TextBox13.Text) Then
                        MsgBox("第7層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox14.Text) Then
                        MsgBox("第7層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(6, 0) <= 0 Then
                        Msg = MsgBox("第7層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(6, 1) < 0 Then
                        Msg = MsgBox("第7層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 8 Then
                    If Not IsNumeric(TextBox15.Text) Then
                        MsgBox("第8層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox16.Text) Then
                        MsgBox("第8層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(7, 0) <= 0 Then
                        Msg = MsgBox("第8層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(7, 1) < 0 Then
                        Msg = MsgBox("第8層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 9 Then
                    If Not IsNumeric(TextBox17.Text) Then
                        MsgBox("第9層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox18.Text) Then
                        MsgBox("第9層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(8, 0) <= 0 Then
                        Msg = MsgBox("第9層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(8, 1) < 0 Then
                        Msg = MsgBox("第9層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                ElseIf I2 = 10 Then
                    If Not IsNumeric(TextBox19.Text) Then
                        MsgBox("第10層の層厚は数値を入力してください", MsgBoxStyle.OkOnly, "層厚の数値入力ミス")
                        Exit Sub
                    End If
                    If Not IsNumeric(TextBox20.Text) Then
                        MsgBox("第10層の透水係数は数値を入力してください", MsgBoxStyle.OkOnly, "透水係数数値入力ミス")
                        Exit Sub
                    End If
                    If DT(9, 0) <= 0 Then
                        Msg = MsgBox("第10層の層厚は0以上です", MsgBoxStyle.OkOnly, "層厚の厚さ入力ミス")
                        Exit Sub
                    End If
                    If DT(9, 1) < 0 Then
                        Msg = MsgBox("第10層の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                        Exit Sub
                    End If
                End If
            Next I2
        End If
        HK(6) = 0
        I3 = 0
        I5 = 0
        ' When C(0) = 1, layer 2 must have a nonzero permeability.
        If C(0) = 1 Then
            If DT(1, 1) = 0 Then
                Msg = MsgBox("第２層(透水層)の透水係数は0以上です", MsgBoxStyle.OkOnly, "透水係数入力ミス")
                Exit Sub
            End If
        End If
        D4 = DT(0, 1)
        ' HS(i) becomes the depth of the bottom of layer i + 1, and HK(6) ends as the total
        ' thickness of the counted layers. For example, layers 3 and 4 give HS(0) = 3, HS(1) = 7
        ' and HK(6) = 7.
        For I = 0 To I1 - 1
            HK(6) = HK(6) + DT(I, 0)
            HS(I) = HK(6)
        Next I
        ' HK(0) is the thickness below the initial level. With a total of 7 and C(1) = 2, it is 5.
        HK(0) = HK(6) - C(1)
        T1 = 0
        ' Finds the layer holding the initial level. HK(4) is that layer's part below the level,
        ' and I3 is its 1-based index. Because the test is strict, a level exactly on a boundary
        ' falls in the lower layer.
        For I = 0 To I1 - 1
            T1 = T1 + DT(I, 0)
            ' Example with layers 3 and 4: C(1) = 2 stops at I = 0 with HK(4) = 1 and I3 = 1. C(1)
            ' = 3 is not below 3, so the loop goes on and gives HK(4) = 4 and I3 = 2.
            If C(1) < T1 Then
                HK(4) = T1 - C(1)
                HK(5) = I + 1
                I3 = I + 1
                Exit For
            End If
        Next I
        T1 = 0
        T2 = 0
        ' Finds the layer holding the lowered level C(1) + C(4). T2 is that layer's top, HK(9) is
        ' the depth of the lowered level below that top, and I5 is the 1-based index. Because the
        ' test uses <=, a level exactly on a boundary stays in the upper layer. For example,
        ' layers 3 and 4 with a target of 5 give T2 = 3, HK(9) = 2 and I5 = 2.
        For I = 0 To I1 - 1
            If I = 0 Then
                T2 = 0
            Else
                T2 = T2 + DT(I - 1, 0)
            End If
            T1 = T1 + DT(I, 0)
            If C(1) + C(4) <= T1 Then
                HK(9) = C(1) + C(4) - T2
                HK(8) = I + 1
                I5 = I + 1
                Exit For
            End If
        Next I
        For I = 0 To 10
            HDW(I) = 0
        Next I
        HDW(0) = C(1)
        For I = 1 To HK(2)
            If C(1) + C(4) < HS(I - 1) Then
                If I = 1 Then
                    HDW(I) = C(4)
                Else
                    HDW(I) = C(1) + C(4) - Math.Max(HS(I - 2), C(1))
                End If
                Exit For
            End If
            If I = 1 Then
                HDW(I) = HS(I - 1) - C(1)
            Else
                HDW(I) = HS(I - 1) - Math.Max(HS(I - 2), C(1))
            End If
        Next I
        ' HK(3) sums scaled permeability times thickness. With SANTEIF4 = 0, it uses the part of
        ' layer I3 below the initial level plus every deeper counted layer. Otherwise it uses the
        ' drawdown parts HDW(I3..I5). Example with k1 = 0.001 over 1 m and k2 = 0.004 over 4 m:
        ' 0.001 + 0.016 = 0.017.
        HK(3) = 0
        D2 = 0
        If HK(2) = 1 Then
            If SANTEIF4 = 0 Then
                HK(3) = DT(0, 1) * HK(0)
            Else
                HK(3) = DT(0, 1) * C(4)
            End If
        Else
            If SANTEIF4 = 0 Then
                HK(3) = HK(3) + DT(I3 - 1, 1) * HK(4)
                For I = I3 + 1 To I1
                    HK(3) = HK(3) + DT(I - 1, 1) * DT(I - 1, 0)
                Next I
            Else
                For I = I3 To I5
                    HK(3) = HK(3) + HDW(I) * DT(I - 1, 1)
                Next I
            End If
        End If
        ' C(2) is the thickness below the initial level, so C(1) + C(2) is the depth of the bottom
        ' of the counted layers.
        C(2) = HK(0)
        ' The wall must reach the bottom of the layers, C(1) + C(2), known only from here on.
        If SISUI = 1 Then
            If KEISU(15) < C(1) + C(2) Then
                SISUIHEKI = Str(C(1) + C(2))
                Msg = MsgBox("止水壁の深さは難透水層に貫入して下さい 必要深さ=" & SISUIHEKI & "m 以上", MsgBoxStyle.OkOnly, "止水壁の深さ入力ミス")
                Exit Sub
            End If
        End If
        ' C(3) adds up the thickness of counted layers whose permeability is positive, skipping
        ' layer 1 when C(0) = 1, and then removes the part above the initial level.
        C(3) = 0
        If C(0) = 1 Then
            J = 1
        Else
            J = 0
        End If
        For I = J To HK(2) - 1
            If DT(I, 1) > 0 Then
                C(3) = C(3) + DT(I, 0)
            End If
        Next I
        ' When C(0) = 1 and layer 1 has zero permeability, layer 1 was not added, so only the part
        ' of C(1) below its bottom is removed. For example, layers 3 and 4 with C(1) = 5 give 4 -
        ' (5 - 3) = 2. In every other case all of C(1) is removed.
        If C(0) = 1 And DT(0, 1) = 0 Then
            If C(1) > DT(0, 0) Then
                C(3) = C(3) - (C(1) - DT(0, 0))
            Else
                C(3) = C(3)
            End If
        Else
            C(3) = C(3) - C(1)
        End If
        ' Dividing the weighted sum by a thickness gives the average. Continuing the example,
        ' SANTEIF4 = 0 gives 0.017 / 5 = 0.0034. With SANTEIF4 nonzero, the sum 0.001*1 + 0.004*2
        ' = 0.009 divided by C(4) = 3 gives 0.003.
        If SANTEIF4 = 0 Then
            HK(1) = HK(3) / C(3)
        Else
            HK(1) = HK(3) / C(4)
        End If

        C(8) = HK(1)
        ' Dividing by KANZAN undoes the per-layer scaling, so TextBox408 shows the average on the
        ' same scale as the permeabilities typed.
        KEISU(11) = C(8) / KANZAN
        TextBox402.Text = Format(C(2), "###,##0.000")
        TextBox403.Text = Format(C(3), "###,##0.000")
        TextBox408.Text = Format(KEISU(11), "###,##0.0000000000")
        ' TEKIYOU 3, 6 and 8 take the penetration length from C(2) instead of TextBox23. The other
        ' modes that read TextBox23 must not exceed the thickness C(3).
        If TEKIYOU = 3 Or TEKIYOU = 6 Or TEKIYOU = 8 Then
            KANNYU = C(2)
        End If
        If TEKIYOU = 2 Or TEKIYOU = 7 Then
            If KANNYU > C(3) Then
                MsgBox("井戸の帯水層への貫入長は帯水層厚以下の数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        ElseIf TEKIYOU = 4 Or TEKIYOU = 5 Or TEKIYOU = 9 Or TEKIYOU = 10 Then

            If KANNYU > C(3) Then
                MsgBox("井戸の帯水層への貫入長は帯水層厚以下の数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If


        ' The CBT hook (WH_CBT) is installed on this thread just before the question box so
        ' CBTProc sees that box being created. If the hook fails, no question is asked and Msg
        ' keeps its earlier value, so the save goes ahead unless that value is No.
        intHangle = GetWindowLong(Me.Handle, GWL_HINSTANCE)
        intThreadId = GetCurrentThreadId()

        ' The delegate is held in a member rather than a local, so it stays referenced while
        ' unmanaged code may still call it.
        CBTProcDelegate = AddressOf CBTProc
        intHookProcHandle = SetWindowsHookEx(WH_CBT, CBTProcDelegate, intHangle, intThreadId)
        If intHookProcHandle <> 0 Then
            Msg = MsgBox("透水係数の平均値はOKですか", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "入力値の確認")
        End If

        ' No: the user re-enters the values and nothing is saved.
        If Msg = MsgBoxResult.No Then
            TextBoxCls1()
            Msg = 10
            FileClose(filenum)
            Exit Sub
        End If
        ' When D(2) = 1, C(11) is computed as 3000 times the drawdown times the square root of the
        ' average over 60. For example, C(4) = 3 and C(8) = 0.006 give 3000*3*0.01 = 90. Otherwise
        ' C(11) keeps whatever value it already held.
        If D(2) = 1 Then
            C(11) = 3000 * C(4) * Math.Sqrt(C(8) / 60)
            EIKYOUR = C(11)
        End If
        If SISUI = 1 Then
            ' Example: D(4) = 10, wall 0.5, C(8) = 0.006, KEISU(13) = 0.002 give 1.05^2 = 1.1025.
            S6 = (D(4) + KEISU(14)) / D(4)
            S7 = (C(8) - KEISU(13)) / KEISU(13)
            MIKAKE = S6 ^ S7
        Else
            MIKAKE = 1
        End If
        ' With no wall MIKAKE is 1 and MIKAKER equals C(11). With the wall example, 90 * 1.1025 =
        ' 99.225.
        MIKAKER = C(11) * MIKAKE
        ' The file is reopened only after the user confirms. C(0..11) go to records 38 to 49, and
        ' KEISU(1..11) to records 304 to 314, which sit between KANZAN at 303 and KANNYU at 317.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 11
            J = I + 38
            FilePut(filenum, C(I), J)
        Next I

        FilePut(filenum, NAISUI, 293)
        FilePut(filenum, LL, 295)


        FilePut(filenum, KANZAN, 303)
        FilePut(filenum, KANNYU, 317)
        FilePut(filenum, KEISU(12), 320)
        FilePut(filenum, KEISU(13), 321)
        FilePut(filenum, KEISU(14), 322)
        FilePut(filenum, EIKYOUR, 323)
        FilePut(filenum, MIKAKER, 324)
        FilePut(filenum, MIKAKE, 325)
        FilePut(filenum, KEISU(15), 326)
        J = 304
        For I = 1 To 11
            FilePut(filenum, KEISU(I), J)
            J = J + 1
        Next I
        ' DT is written row by row, with thickness then scaled permeability for each layer,
        ' filling records 1201 to 1220. HK, HS and HDW follow in their own blocks.
        J = 1201
        For I = 0 To 9
            For I1 = 0 To 1
                FilePut(filenum, DT(I, I1), J)
                J = J + 1
            Next I1
        Next I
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
        ' NEW4 is set to 9999 only on this path; Cancel closes the form without touching it.
        NEW4 = 9999
        Me.Close()
    End Sub

    ' キャンセル: closes the screen without writing.
    Private Sub Button402_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button402.Click
        Me.Close()
    End Sub

End Class
