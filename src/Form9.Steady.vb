' Reads a saved calculation file laid out as numbered records and computes steady pumping rates
' and a well count, either for a single well (GUN = 1) or for a well group. It shows the figures
' in the form's text boxes and writes the results back into the same file. TEIZYOU does all of
' this in one pass: it reads records into arrays and fields declared outside this method, derives
' per-section rates in WRS(1..10) and WRS(11..20), takes the GUN branch, then formats and writes.
' Several result records are the same ones read at the start (HTAN at 73–79 and 85–92, CQW at 315,
' and records 289 and 296–298), so the file is both input and output and every read must come
' before the calculation.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    Private Sub TEIZYOU()
        ' FreeFile hands out an unused file number, and every FileGet and FilePut below goes
        ' through this one number until FileClose at the end of the method.
        filenum = FreeFile()
        ' Random mode addresses data by 1-based record number, and passing -1 as the record length
        ' leaves it at its default.
        FileOpen(filenum, savefile, OpenMode.Random,,, -1)
        '計算関連データの読込

        FileGet(filenum, TITLE, 1)                 'タイトル
        FileGet(filenum, PONP, 2)                  'タイトル

        ' J = I + 3 maps D(0..10) onto records 3 through 13.
        For I = 0 To 10                            '条件a入力値
            J = I + 3
            FileGet(filenum, D(I), J)
        Next I
        ' C(0..11) come from records 38 through 49; C(12) onward is computed below rather than
        ' read.
        For I = 0 To 11                            '算定手法及び影響圏評価に必要なパラメータ入力値
            J = I + 38
            FileGet(filenum, C(I), J)
        Next I
        ' D(11..15) sit in records 64 through 68, apart from D(0..10).
        For I = 11 To 15                            '条件α入力値
            J = I + 53
            FileGet(filenum, D(I), J)
        Next I

        ' HTAN is split across two record ranges, HTAN(0..7) in 85–92 and HTAN(8..14) in 73–79.
        ' The write-back loops at the end use the same two offsets, so each element returns to the
        ' record it came from.
        For I = 0 To 7                            '段落とし入力値
            J = I + 85
            FileGet(filenum, HTAN(I), J)
        Next I
        For I = 8 To 14                          '段落とし入力値2
            J = I + 65
            FileGet(filenum, HTAN(I), J)
        Next I

        FileGet(filenum, Z(0), 70)               '帯水層の範囲入力値
        FileGet(filenum, Z(1), 71)               '帯水層の範囲入力値
        FileGet(filenum, Z(2), 72)               '帯水層の範囲入力値

        ' With EIKYO = 0 each case uses one overall formula. Any other value builds per-section
        ' rates from DT, but the single-well total C(14) is summed from them only when EIKYO is
        ' exactly 1.
        FileGet(filenum, SANTEI, 80)             '算定手法選択値
        FileGet(filenum, EIKYO, 81)              '影響圏評価選択値

        ' Of these four, only T(51) enters the formulas below, as Log(T(51)) divided by D(13) in
        ' the single-well denominators.
        FileGet(filenum, T(12), 396)             '算定手法・影響圏評価の名称表示
        FileGet(filenum, T(18), 398)             '算定手法・影響圏評価の名称表示
        FileGet(filenum, T(19), 399)             '算定手法・影響圏評価の名称表示
        FileGet(filenum, T(51), 710)             '算定手法・影響圏評価の名称表示

        ' FORU, GKAN, RAMDA1 and RAMDA2 are written back to 289 and 296–298 at the end, and any
        ' branch that does not recompute them passes the read values through unchanged.
        FileGet(filenum, FORU, 289)              '群井戸算定参考データ
        FileGet(filenum, MODEL, 290)             '群井戸算定参考データ
        FileGet(filenum, IDO, 291)               '群井戸算定参考データ
        FileGet(filenum, FUTO, 292)              '群井戸算定参考データ
        FileGet(filenum, NAISUI, 293)            '群井戸算定参考データ
        FileGet(filenum, SOKO, 294)              '群井戸算定参考データ

        FileGet(filenum, LL, 295)                '群井戸算定参考データ
        FileGet(filenum, GKAN, 296)              '群井戸算定参考データ
        FileGet(filenum, RAMDA1, 297)            '群井戸算定参考データ
        FileGet(filenum, RAMDA2, 298)            '群井戸算定参考データ
        FileGet(filenum, TEKIYOU, 299)           '群井戸算定参考データ

        '単一井の場合の計算データ
        FileGet(filenum, TIKA, 300)
        ' GUN = 1 selects the single-well calculation; any other value takes the group path.
        FileGet(filenum, GUN, 301)
        FileGet(filenum, TOUSUI, 302)
        FileGet(filenum, KANZAN, 303)

        FileGet(filenum, CQW, 315)                    '単一井の場合・群井戸の場合共通の計算データ
        FileGet(filenum, SYUSEI, 316)                 '群井戸主井戸透水性の補正係数
        FileGet(filenum, KANNYU, 317)                 '主群井戸間の距離
        FileGet(filenum, SYUSEI2, 318)                '群井戸の主井戸透水性及び干渉効果の補正係数の直積(群井戸の限度の計算用)
        FileGet(filenum, SISUI, 319)
        ' KEISU(12..14) come from 320–322, after the block at 315–319, while the loop further down
        ' fills KEISU(1..11) from 304–314.
        FileGet(filenum, KEISU(12), 320)
        FileGet(filenum, KEISU(13), 321)
        FileGet(filenum, KEISU(14), 322)
        FileGet(filenum, EIKYOUR, 323)                '影響圏半径(Ro)
        FileGet(filenum, MIKAKER, 324)                '対角線長(2Ro)
        FileGet(filenum, MIKAKE, 325)

        J = 304
        ' The colon puts two statements on one line; J advances one record per element.
        For I = 1 To 11
            FileGet(filenum, KEISU(I), J) :           J = J + 1
        Next I
        J = 1201
        For I = 0 To 9
            For I1 = 0 To 1
                FileGet(filenum, DT(I, I1), J)
                J = J + 1
            Next I1
        Next I

        ' HK(0..9) follow directly at records 1221 through 1230.
        J = 1221
        For I = 0 To 9
            FileGet(filenum, HK(I), J)
            J = J + 1
        Next I
        ''計算データのクリア
        For I = 1 To 20 : WRS(I) = 0 : Next I
        For I = 0 To 9
            HS(I) = 0.0
        Next I

        ' HS(k) = DT(0,0) + ... + DT(k,0); for DT(0..2,0) = 2, 3, 4 this gives HS(0..2) = 2, 5, 9.
        ' HS is only written out, to records 1231–1240.
        HS(0) = DT(0, 0)
        For I = 1 To 9
            HS(I) = HS(I - 1) + DT(I, 0)
        Next I

        ' With D(1) = 1, D(8), D(9) and D(10) all take D(4), and through D(10) this change reaches
        ' C(12) and C(17).
        If D(1) = 1 Then                          '時間固定の場合
            D(8) = D(4)
            D(9) = D(4)
            D(10) = D(4)
        End If

        ' C(12) and C(17) both equal D(10). C(12) also divides MIKAKER inside the group-path
        ' logarithms, so it must be non-zero on that path.
        C(12) = D(10)

        C(17) = D(10)

        ' C(11) is recomputed only when D(2) = 1; otherwise it keeps the value from record 49.
        ' Example: C(4) = 2 and C(8) = 0.006 give Sqrt(0.0001) = 0.01 and C(11) = 3000 × 2 × 0.01
        ' = 60.
        If D(2) = 1 Then                     '透水量係数既知の場合の揚水量計算
            C(11) = 3000 * C(4) * Math.Sqrt(C(8) / 60)
            EIKYOUR = C(11)
        End If
        ' MIKAKE = ((D(4) + KEISU(14)) / D(4)) ^ ((C(8) − KEISU(13)) / KEISU(13)); e.g. D(4) =
        ' KEISU(14) = 10 and C(8) = 2 × KEISU(13) give 2 ^ 1 = 2. Any other SISUI makes MIKAKE 1,
        ' so MIKAKER equals C(11).
        If SISUI = 1 Then
            S6 = (D(4) + KEISU(14)) / D(4)
            S7 = (C(8) - KEISU(13)) / KEISU(13)
            MIKAKE = S6 ^ S7
        Else
            MIKAKE = 1.0
        End If

        ' MIKAKER appears as Log(MIKAKER) in the single-well EIKYO = 0 formulas and in zero-DT
        ' sections, and as Log(MIKAKER / C(12)) on the group EIKYO = 0 path, so it must be
        ' positive there.
        MIKAKER = C(11) * MIKAKE

        ''井戸干渉のない場合の主井戸の揚水量
        If C(0) = 1 Then                    '個別透水量係数を用いる場合の計算
            ' The first two branches give every section from 1 to HK(2) the same rate C(11) ×
            ' MIKAKE; only the third varies the rate by section.
            For I = 1 To HK(2)
                WRS(I) = C(11) * MIKAKE
            Next I
        ElseIf EIKYO = 0 Then                '影響圏を無視する場合の計算
            For I = 1 To HK(2)
                WRS(I) = C(11) * MIKAKE
            Next I
        Else                                 '影響圏を無視しない場合の計算
            For I = 1 To HK(2)
                If DT(I - 1, 1) = 0 Then
                    WRS(I) = 0
                Else
                    WRS(I) = 3000 * C(4) * Math.Sqrt(DT(I - 1, 1) / 60) * MIKAKE
                End If
            Next I
        End If

        ' WRS(11..20) are cleared after the loops above, so any of them filled when HK(2) exceeds
        ' 10 is discarded, and the later sums of WRS(11..20) count only sections I1 to I2.
        For I = 11 To 20 : WRS(I) = 0 : Next I

        '単一井戸の場合の算定
        C(13) = C(11)
        ' C(13) and C(18) are plain copies of C(11), shown in the form and stored at records 119
        ' and 124.
        C(18) = C(11)
        I1 = HK(5)      '井戸i1を対象
        I2 = HK(8)      '井戸i2を対象

        ' IDO = 1 sets all three factors to 1, so the later division by SYUSEI changes nothing.
        If IDO = 1 Then
            SYUSEI = 1
            SYUSEI2 = 1
            GKAN = 1
        Else
            ' Example: KANNYU equal to C(3) gives HENSUU = 1, Cos(π / 2) = 0 and SYUSEI2 = 1
            ' whatever C(5) is. KANNYU must be non-zero for the square-root term.
            HENSUU = KANNYU / C(3)     'C(3):(m)を表す
            SYUSEI2 = HENSUU * (1 + 7 * Math.Sqrt(C(5) / (2 * KANNYU)) * Math.Cos(Math.PI * HENSUU / 2))
            ' SYUSEI is SYUSEI2 capped at 1, while SYUSEI2 itself is stored uncapped at record
            ' 318.
            If SYUSEI2 > 1 Then
                SYUSEI = 1
            Else
                SYUSEI = SYUSEI2
            End If
        End If
        If GUN = 1 Then    '単一井戸の計算
            If EIKYO = 0 Then                       '影響圏を無視する場合の計算
                ' C(0) = 1 uses 2π·C(8)·C(3)·C(4); otherwise the numerator is π·C(8)·(C(2)² −
                ' (C(2) − C(4))²). Both share the denominator Log(MIKAKER) − Log(T(51)) / D(13),
                ' so D(13) must be non-zero. WRS(11..20) stay 0 on this branch, so every section
                ' row later shows dashes.
                If C(0) = 1 Then
                    C(14) = (2 * Math.PI * C(8) * C(3) * C(4) / (Math.Log(MIKAKER) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                Else
                    C(14) = (Math.PI * C(8) * (C(2) ^ 2 - (C(2) - C(4)) ^ 2) / (Math.Log(MIKAKER) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                End If
            Else                                    '影響圏を無視しない場合の計算
                ' At I1 the head is HK(4) when HDW(I) is larger and HDW(I) otherwise; at I2 it is
                ' HK(9); between them it is HDW(I). When I1 = I2, the I1 rule applies because it
                ' is tested first. A section with DT(I − 1, 1) = 0 uses HK(1) and MIKAKER, since
                ' its WRS(I) is 0.
                If C(0) = 1 Then
                    For I = I1 To I2
                        If DT(I - 1, 1) = 0 Then
                            WRS(I + 10) = (2 * Math.PI * HK(1) * C(3) * HDW(I) / (Math.Log(MIKAKER) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                        Else
                            If I = I1 Then
                                If HDW(I) > HK(4) Then
                                    WRS(I + 10) = (2 * Math.PI * DT(I - 1, 1) * C(3) * HK(4) / (Math.Log(WRS(I)) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                                Else
                                    WRS(I + 10) = (2 * Math.PI * DT(I - 1, 1) * C(3) * HDW(I) / (Math.Log(WRS(I)) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                                End If
                            ElseIf I = I2 Then
                                WRS(I + 10) = (2 * Math.PI * DT(I - 1, 1) * C(3) * HK(9) / (Math.Log(WRS(I)) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                            Else
                                WRS(I + 10) = (2 * Math.PI * DT(I - 1, 1) * C(3) * HDW(I) / (Math.Log(WRS(I)) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                            End If
                        End If
                    Next I
                Else
                    ' MU starts at HK(0), and each section's lower level ML becomes the next
                    ' section's MU. Example: HK(0) = 20, HK(4) = 3, I1 = 1, I2 = 3, DT(1,0) = 4
                    ' and HK(9) = 2 make ML run 17, 13, 11, so the first term MU² − ML² is 400 −
                    ' 289 = 111.
                    MU = HK(0)
                    For I = I1 To I2
                        If I = I1 Then   '井戸jが井戸i1の場合(1つの区域は最上流井戸の              i1だけであるため
                            ML = HK(0) - HK(4)
                        ElseIf I = I2 Then    '井戸の最下流井戸i2
                            ML = MU - HK(9)
                        Else
                            ML = MU - DT(I - 1, 0)
                        End If
                        WRS(I + 10) = (Math.PI * DT(I - 1, 1) * (MU ^ 2 - ML ^ 2) / (Math.Log(WRS(I)) - 1 / D(13) * Math.Log(T(51)))) / SYUSEI
                        MU = ML
                    Next I

                End If

                If EIKYO = 1 Then                          '影響圏を無視しない
                    C(14) = 0
                    For I = 11 To 20
                        C(14) = C(14) + WRS(I)
                    Next I
                End If

            End If

            ' CQW takes the single-well total, so record 315 holds a rate on both paths.
            CQW = C(14)
            C(19) = C(14) * C(10)
            ' The /15 × 60 factor equals × 4, so C(15) = 8π·C(6)·C(5)·Sqrt(C(8) / 60); it does not
            ' depend on C(14).
            C(15) = 2 * Math.PI * C(6) * C(5) * (Math.Sqrt(C(8) / 60) / 15) * 60
            C(20) = C(15) * C(7)
            C(16) = C(19) / C(20)
            ' Adding 0.5 before Math.Round rounds non-integers up: 2.3 → 2.8 → 3. Math.Round sends
            ' halves to even, so an exact integer stays put when even (2 → 2.5 → 2) and rises by
            ' one when odd (3 → 3.5 → 4).
            C(21) = Math.Round(C(16) + 0.5)
            ' C(26) scales C(20) by D(13) without using C(14), and it is written to record 132 at
            ' the end.
            C(26) = C(20) * D(13)
            H0 = C(2) - C(4)
        Else      '群井戸の計算の場合
            ''主群井戸間の影響圏の重複がない場合の算定

            H0 = C(2) - C(4)

            'ここから定揚水量の算定の場合
            If EIKYO = 0 Then                                       '  Qwを算定する際の影響圏を無視する場合
                ' A TEKIYOU outside 1..4 matches no case, so CQW keeps the value read from record
                ' 315. Since C(2) − H0 equals C(4), cases 1 and 2 in effect use C(4).
                Select Case TEKIYOU
                    Case 1
                        CQW = (2 * Math.PI * C(8) * C(3) * (C(2) - H0) / Math.Log(MIKAKER / C(12)))
                    Case 2
                        ' GKAN has the SYUSEI2 form with C(12) in place of C(5), and it multiplies
                        ' the rate instead of dividing it; KANNYU = C(3) again makes it 1.
                        GKAN = KANNYU / C(3) * (1 + 7 * Math.Sqrt(C(12) / (2 * KANNYU)) * Math.Cos(Math.PI * KANNYU / (2 * C(3))))
                        CQW = (2 * Math.PI * C(8) * C(3) * (C(2) - H0) / Math.Log(MIKAKER / C(12)) * GKAN)

                    Case 3
                        CQW = (Math.PI * C(8) * (C(2) ^ 2 - (H0) ^ 2) / Math.Log(MIKAKER / C(12)))
                    Case 4
                        ' FORU and RAMDA1 are kept for records 289 and 297, and the CQW line
                        ' repeats FORU's expression inline. H0 must be non-zero here.
                        FORU = Math.Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ 0.25
                        RAMDA1 = Math.Sqrt(NAISUI / H0) * ((2 * H0 - NAISUI) / H0) ^ 0.25
                        CQW = (Math.PI * C(8) * (C(2) ^ 2 - H0 ^ 2) / Math.Log(MIKAKER / C(12))) * Math.Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ 0.25
                End Select
                HTAN(2) = CQW
            Else                                                  'Qwを算定する際の影響圏を無視しない場合
                ' Every section in these loops uses Log(WRS(I1) / C(12)), the first section's
                ' rate, and MU and ML step down as in the single-well loop.
                Select Case TEKIYOU
                    Case 1
                        MU = HK(0)
                        For I = I1 To I2
                            If I = I1 Then   '井戸jが井戸i1の場合(1つの区域は最上流井戸の井戸i1だけであるため
                                ML = HK(0) - HK(4)
                            ElseIf I = I2 Then    '井戸の最下流井戸i2
                                ML = MU - HK(9)
                            Else
                                ML = MU - DT(I - 1, 0)
                            End If
                            WRS(I + 10) = (2 * Math.PI * DT(I - 1, 1) * C(3) * (MU - ML) / Math.Log(WRS(I1) / C(12)))
                            MU = ML
                        Next I
                    Case 2
                        ' Case 2 recomputes GKAN for record 296; the loop that follows has the
                        ' same form as case 1.
                        GKAN = KANNYU / C(3) * (1 + 7 * Math.Sqrt(C(12) / (2 * KANNYU)) * Math.Cos(Math.PI * KANNYU / (2 * C(3))))
                        MU = HK(0)
                        For I = I1 To I2
                            If I = I1 Then   '井戸jが井戸i1の場合(1つの区域は最上流井戸の井戸i1だけであるため
                                ML = HK(0) - HK(4)
                            ElseIf I = I2 Then    '井戸の最下流井戸i2
                                ML = MU - HK(9)
                            Else
                                ML = MU - DT(I - 1, 0)
                            End If
                            WRS(I + 10) = (2 * Math.PI * DT(I - 1, 1) * C(3) * (MU - ML) / Math.Log(WRS(I1) / C(12)))
                            MU = ML
                        Next I
                    ' Cases 3 and 4 use MU² − ML² in place of C(3)·(MU − ML), and case 4 also
                    ' multiplies each section by FORU.
                    Case 3
                        MU = HK(0)
                        For I = I1 To I2
                            If I = I1 Then   '井戸jが井戸i1の場合(1つの区域は最上流井戸の井戸i1だけであるため
                                ML = HK(0) - HK(4)
                            ElseIf I = I2 Then    '井戸の最下流井戸i2
                                ML = MU - HK(9)
                            Else
                                ML = MU - DT(I - 1, 0)
                            End If
                            WRS(I + 10) = (Math.PI * DT(I - 1, 1) * (MU ^ 2 - ML ^ 2) / Math.Log(WRS(I1) / C(12)))
                            MU = ML
                        Next I
                    Case 4
                        MU = HK(0)
                        ' FORU depends only on NAISUI, C(12) and H0, so it is computed once before
                        ' the loop.
                        FORU = Math.Sqrt((NAISUI + 0.5 * C(12)) / H0) * ((2 * H0 - NAISUI) / H0) ^ 0.25
                        For I = I1 To I2
                            If I = I1 Then   '井戸jが井戸i1の場合(1つの区域は最上流井戸の井戸i1だけであるため
                                ML = HK(0) - HK(4)
                            ElseIf I = I2 Then    '井戸の最下流井戸i2
                                ML = MU - HK(9)
                            Else
                                ML = MU - DT(I - 1, 0)
                            End If
                            WRS(I + 10) = Math.PI * DT(I - 1, 1) * (MU ^ 2 - ML ^ 2) / Math.Log(WRS(I1) / C(12)) * FORU
                            MU = ML
                        Next I
                End Select

                ' Slots of WRS(11..20) outside I1..I2 were cleared earlier and add 0 to the total.
                CQW = 0
                For I = 11 To 20
                    CQW = CQW + WRS(I)
                Next I
                HTAN(2) = CQW
            End If

            ' Both paths end with CQW in HTAN(2). The values that follow mirror the single-well
            ' chain C(19) to C(26).
            HTAN(2) = CQW
            ' HTAN(2..7) reach records 87–92 and HTAN(10) reaches record 75 through the write-back
            ' loops at the end.
            HTAN(3) = HTAN(2) * C(10)
            HTAN(4) = 2 * Math.PI * C(6) * C(5) * (Math.Sqrt(C(8) / 60) / 15) * 60
            HTAN(5) = HTAN(4) * C(7)
            HTAN(6) = HTAN(3) / HTAN(5)
            ' This is the same round-up as C(21), with halves going to even.
            HTAN(7) = Math.Round(HTAN(6) + 0.5)
            HTAN(10) = HTAN(5) * D(13)
            C(26) = HTAN(10)
        End If

        '群井戸を構成する個々の井戸が条件を満足している場合に群井戸井戸設置数を減ずる処理
        If GUN = 1 Then
            ' C(22) gets D(13) either way; only the message depends on whether the rounded count
            ' C(21) exceeds D(13).
            If C(21) <= D(13) Then
                C(22) = D(13)
                TextBox1.Text = "DW設置数を変更する必要はありません"
            Else
                C(22) = D(13)
                TextBox1.Text = "DW設置数を変更してください。"
            End If
        Else
            ' HTAN(11) gets D(13) either way and goes to record 76; the message depends on
            ' HTAN(7).
            If HTAN(7) <= D(13) Then
                HTAN(11) = D(13)
                TextBox1.Text = "DW設置数を変更する必要はありません"
            Else
                HTAN(11) = D(13)
                TextBox1.Text = "DW設置数を変更してください。" & vbCrLf & "単一井戸の計算においては群井戸に比べ揚水量" & vbCrLf & "が大きくなりますので注意して下さい。"
            End If
            ' The print (nd of Qw = nd × q) and Form12 read the count as C(22) on this path too.
            C(22) = HTAN(11)
        End If

        ''結果の出力
        ''(1)手法選択,(4)結果
        If GUN = 1 Then
            ' Both paths fill the same eleven boxes, TextBox901 through TextBox911, and this one
            ' shows the C(12..21) chain.
            TextBox901.Text = Format(C(12), "###,##0.000")
            TextBox902.Text = Format(C(13), "0.00000E+00")               '透水量係数 K(m/s)
            TextBox903.Text = Format(C(14), "###,##0.000")               'Qw定揚水量(m3/min)
            TextBox904.Text = Format(C(15), "###,##0.000")               'Qt定揚水量(m3/min)
            TextBox905.Text = Format(C(16), "###,##0.000")               '井戸設置数(小数)
            TextBox906.Text = Format(C(17), "###,##0.000")               '半径(m)
            TextBox907.Text = Format(C(18), "0.00000E+00")               '透水量係数 K(m/s)
            TextBox908.Text = Format(C(19), "###,##0.000")               'Qw定揚水量(m3/min)
            TextBox909.Text = Format(C(20), "###,##0.000")               'Qt定揚水量(m3/min)
            TextBox910.Text = Format(C(21), "###,##0")                   '井戸設置数(切り上げ)
            TextBox911.Text = Format(D(13), "###,##0")                   '井戸設置数(条件入力値)
            ' TextBox64 and TextBox63 both show MIKAKER. Dashes replace it when SISUI is not 1,
            ' which is also when MIKAKER equals C(11).
            If SISUI = 1 Then
                TextBox64.Text = Format(MIKAKER, "0.00000E+00")
                TextBox63.Text = Format(MIKAKER, "0.00000E+00")
            Else
                TextBox64.Text = "--------"
                TextBox63.Text = "--------"
            End If
        Else
            ' The group path takes the rate, flow and count figures from HTAN(2..7), while the
            ' radius and coefficient boxes still show C(12), C(13), C(17) and C(18).
            TextBox901.Text = Format(C(12), "###,##0.000")
            TextBox902.Text = Format(C(13), "0.00000E+00")
            TextBox903.Text = Format(HTAN(2), "###,##0.000")
            TextBox904.Text = Format(HTAN(4), "###,##0.000")
            TextBox905.Text = Format(HTAN(6), "###,##0.000")
            TextBox906.Text = Format(C(17), "###,##0.000")                '半径(m)
            TextBox907.Text = Format(C(18), "0.00000E+00")                '透水量係数 K(m/s)
            TextBox908.Text = Format(HTAN(3), "###,##0.000")
            TextBox909.Text = Format(HTAN(5), "###,##0.000")
            TextBox910.Text = Format(HTAN(7), "###,##0")
            TextBox911.Text = Format(D(13), "###,##0")                  '井戸設置数(条件入力値)
            If SISUI = 1 Then
                TextBox64.Text = Format(MIKAKER, "0.00000E+00")
                TextBox63.Text = Format(MIKAKER, "0.00000E+00")
            Else
                TextBox64.Text = "--------"
                TextBox63.Text = "--------"
            End If
        End If

        ' Per-section rows are filled only when D(0) is 1 or 3; otherwise the section boxes keep
        ' their current text.
        If D(0) = 1 Or D(0) = 3 Then

            ' Each block k shows WRS(k) and WRS(10 + k) and hides all three boxes behind dashes
            ' when WRS(10 + k) is exactly 0. It shows C(8) instead of DT(k − 1, 1) under the same
            ' condition that gave every section the uniform rate above.
            If WRS(11) = 0 Then
                TextBox43.Text = "--------"
                TextBox3.Text = "--------"
                TextBox4.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox43.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox43.Text = Format(DT(0, 1), "#0.0000000000")
                End If

                TextBox3.Text = Format(WRS(1), "0.00000E+00")
                TextBox4.Text = Format(WRS(11), "###,##0.000")
            End If

            If WRS(12) = 0 Then
                TextBox44.Text = "--------"
                TextBox5.Text = "--------"
                TextBox6.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox44.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox44.Text = Format(DT(1, 1), "#0.0000000000")
                End If

                TextBox5.Text = Format(WRS(2), "0.00000E+00")
                TextBox6.Text = Format(WRS(12), "###,##0.000")
            End If

            If WRS(13) = 0 Then
                TextBox45.Text = "--------"
                TextBox7.Text = "--------"
                TextBox8.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox45.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox45.Text = Format(DT(2, 1), "#0.0000000000")
                End If

                TextBox7.Text = Format(WRS(3), "0.00000E+00")
                TextBox8.Text = Format(WRS(13), "###,##0.000")
            End If

            If WRS(14) = 0 Then
                TextBox46.Text = "--------"
                TextBox9.Text = "--------"
                TextBox10.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox46.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox46.Text = Format(DT(3, 1), "#0.0000000000")
                End If

                TextBox9.Text = Format(WRS(4), "0.00000E+00")
                TextBox10.Text = Format(WRS(14), "###,##0.000")
            End If

            If WRS(15) = 0 Then
                TextBox47.Text = "--------"
                TextBox11.Text = "--------"
                TextBox12.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox47.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox47.Text = Format(DT(4, 1), "#0.0000000000")
                End If

                TextBox11.Text = Format(WRS(5), "0.00000E+00")
                TextBox12.Text = Format(WRS(15), "###,##0.000")
            End If

            If WRS(16) = 0 Then
                TextBox48.Text = "--------"
                TextBox13.Text = "--------"
                TextBox14.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox48.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox48.Text = Format(DT(5, 1), "#0.0000000000")
                End If

                TextBox13.Text = Format(WRS(6), "0.00000E+00")
                TextBox14.Text = Format(WRS(16), "###,##0.000")
            End If

            If WRS(17) = 0 Then
                TextBox49.Text = "--------"
                TextBox15.Text = "--------"
                TextBox16.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox49.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox49.Text = Format(DT(6, 1), "#0.0000000000")
                End If

                TextBox15.Text = Format(WRS(7), "0.00000E+00")
                TextBox16.Text = Format(WRS(17), "###,##0.000")
            End If

            If WRS(18) = 0 Then
                TextBox50.Text = "--------"
                TextBox17.Text = "--------"
                TextBox18.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox50.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox50.Text = Format(DT(7, 1), "#0.0000000000")
                End If
                TextBox17.Text = Format(WRS(8), "0.00000E+00")
                TextBox18.Text = Format(WRS(18), "###,##0.000")
            End If

            If WRS(19) = 0 Then
                TextBox51.Text = "--------"
                TextBox19.Text = "--------"
                TextBox20.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox51.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox51.Text = Format(DT(8, 1), "#0.0000000000")
                End If
                TextBox19.Text = Format(WRS(9), "0.00000E+00")
                TextBox20.Text = Format(WRS(19), "###,##0.000")
            End If

            ' Block ten uses DT(9, 1), WRS(10) and WRS(20), the last slot of each half of WRS.
            If WRS(20) = 0 Then
                TextBox52.Text = "--------"
                TextBox21.Text = "--------"
                TextBox22.Text = "--------"
            Else
                If C(0) = 1 Or EIKYO = 0 Then      '個別透水量係数
                    TextBox52.Text = Format(C(8), "#0.0000000000")
                Else
                    TextBox52.Text = Format(DT(9, 1), "#0.0000000000")
                End If
                TextBox21.Text = Format(WRS(10), "0.00000E+00")
                TextBox22.Text = Format(WRS(20), "###,##0.000")
            End If
        End If
        ' C(26) = nd × q (Qw) on both paths; on the second one it is HTAN(10).
        FilePut(filenum, C(26), 132)                                    'Qw
        FilePut(filenum, FORU, 289)                                     '群井戸算定参考データ
        FilePut(filenum, GKAN, 296)                                     '群井戸算定参考データ
        FilePut(filenum, RAMDA1, 297)                                   '群井戸算定参考データ
        FilePut(filenum, RAMDA2, 298)                                   '群井戸算定参考データ
        ' Record 315 receives the single-well C(14) on the first path or the summed group rate on
        ' the second.
        FilePut(filenum, CQW, 315)                                      '単一井戸の場合・群井戸の場合共通の計算データ
        FilePut(filenum, SYUSEI, 316)                                   '群井戸主井戸透水性の補正係数
        ' KANNYU is written back with the value it was read with, since nothing here changes it.
        FilePut(filenum, KANNYU, 317)                                   '主群井戸間の距離
        FilePut(filenum, SYUSEI2, 318)                                  '群井戸の主井戸透水性及び干渉効果の補正係数の直積(群井戸の限度の計算)
        '閉鎖データとしてのＴ水量等の表示
        '群井戸画面及び単一井戸画面の計算データに関する割当
        For I = 0 To 7
            ' These are the same offsets as the read loops. HTAN elements this method does not set
            ' are rewritten with their read values.
            J = I + 85
            FilePut(filenum, HTAN(I), J)
        Next I
        For I = 8 To 14
            J = I + 65
            FilePut(filenum, HTAN(I), J)
        Next I
        ''閉鎖データとしての単一井戸の計算結果の取付け
        J = 118                                                         '閉鎖データ単一井戸用
        ' C(12..22) go to records 118 through 128, one per element, while C(26) goes separately to
        ' 132.
        For I = 12 To 22
            FilePut(filenum, C(I), J)
            J = J + 1
        Next I
        J = 1231
        For I = 0 To 9
            ' HS(0..9) go to records 1231–1240, right after HK's records.
            FilePut(filenum, HS(I), J)
            J = J + 1
        Next I

        J = 1241
        '以下の計算値の計上が必要
        For I = 1 To 20
            ' All twenty WRS slots go to records 1241–1260, with section rates in the first half
            ' and the WRS(I + 10) values, zero outside I1..I2, in the second.
            FilePut(filenum, WRS(I), J)
            J = J + 1
        Next I
        ' FileClose releases filenum, so every FilePut above has to come before it.
        FileClose(filenum)

    End Sub

End Class
