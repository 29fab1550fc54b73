' Loads a saved set of well inputs from a random-access record file, derives pumping-rate and
' count figures from a repeated logarithmic formula, shows them on the form and writes the results
' back into the same file. HITEIZYOU does this in one pass: it reads every input into shared
' arrays such as D, U, HTAN, DT, HK and W, computes, fills the text boxes, then stores results at
' fixed record numbers. EIKYO picks between a sum over the D(13) wells taken from W and a
' per-layer sum over layers HK(5) to HK(8). TIKA picks the layer multiplier, and GUN picks whether
' the summed U figures or the single-formula HTAN figures are checked and shown. The file named by
' savefile must already hold the input records, since all reads happen before any write.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    Private Sub HITEIZYOU()
        ' FreeFile gives an unused file number; that one number serves every read and write below
        ' and is released by the FileClose at the end.
        filenum = FreeFile()
        ' OpenMode.Random addresses values by record number, so each record number below is a
        ' fixed slot in the save layout and must match the slots used wherever this file is
        ' written.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)
        ' D(0)..D(10) sit in records 3..13, one record past the index plus two.
        For I = 0 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next I
        ' U(0)..U(13) come from records 50..63; U(14) and above are results computed further down.
        For I = 0 To 13
            J = I + 50
            FileGet(filenum, U(I), J)
        Next I
        ' D(11)..D(15) continue at records 64..68, so D occupies two separate blocks of the file.
        For I = 11 To 15
            J = I + 53
            FileGet(filenum, D(I), J)
        Next I
        ' HTAN(0..7) live at records 85..92 and HTAN(8..14) at 73..79; the save at the end uses
        ' the same mapping.
        For I = 0 To 7
            J = I + 85
            FileGet(filenum, HTAN(I), J)
        Next I
        For I = 8 To 14
            J = I + 65
            FileGet(filenum, HTAN(I), J)
        Next I
        FileGet(filenum, T(18), J)
        FileGet(filenum, Z(0), 70)
        FileGet(filenum, Z(1), 71)
        FileGet(filenum, Z(2), 72)
        FileGet(filenum, SANTEI, 80)
        FileGet(filenum, EIKYO, 81)
        FileGet(filenum, T(12), 396)
        FileGet(filenum, T(18), 398)
        FileGet(filenum, T(19), 399)
        FileGet(filenum, T(51), 710)
        FileGet(filenum, CQW, 315)
        FileGet(filenum, SISUI, 319)
        FileGet(filenum, KEISU(12), 320)
        FileGet(filenum, KEISU(13), 321)
        FileGet(filenum, KEISU(14), 322)
        FileGet(filenum, EIKYOUR, 323)
        FileGet(filenum, MIKAKER, 324)
        FileGet(filenum, MIKAKE, 325)
        ' Only W(1,0)..W(1,39) are loaded, from records 600..639, so the per-well loops, which
        ' read W(1, I-1), have values for wells 1 to 40.
        J = 600
        For I = 0 To 39
            FileGet(filenum, W(1, I), J)
            J = J + 1
        Next I
        ' DT is read row by row: DT(I,0) at record 1201+2I and DT(I,1) at 1202+2I, so DT(3,1)
        ' comes from record 1208.
        J = 1201
        For I = 0 To 9
            For I1 = 0 To 1
                FileGet(filenum, DT(I, I1), J)
                J = J + 1
            Next I1
        Next I
        J = 1221
        For I = 0 To 9
            FileGet(filenum, HK(I), J)
            J = J + 1
        Next I
        For I = 1 To 20
            WRS(I) = 0
        Next I
        For I = 0 To 9
            HS(I) = 0
        Next I
        ' HS becomes the running total of the first DT column: DT(0,0)=2, DT(1,0)=3, DT(2,0)=5
        ' give HS(0..2) = 2, 5, 10.
        HS(0) = DT(0, 0)
        For I = 1 To 9
            HS(I) = HS(I - 1) + DT(I, 0)
        Next I
        ' When D(1) is 1, D(10), which feeds U(14), U(19), T(12) and U1 below, is taken from D(4).
        If D(1) = 1 Then
            D(8) = D(4)
            D(9) = D(4)
            D(10) = D(4)
        End If
        U(14) = D(10)
        U(19) = D(10)
        ' The drawdown time t below is taken at the same r, the virtual well radius.
        T(12) = U(19)
        ' U1 = D(10)^2·U(8)/(4·T(19)·U(9)) and Q11 = ln(2.25/(4·U1)); Q11 is positive only while
        ' U1 stays below 0.5625, and this pair of steps recurs below with other values squared in
        ' place of D(10).
        U1 = (D(10) ^ 2) * U(8) / (4 * T(19) * U(9))
        Q11 = Math.Log(2.25 / (4 * U1))
        Q = T(19) * U(2) / (0.0796 * Q11)
        ' Substituting Q, U(13) reduces to 0.001·Q11/U(2), so it depends only on D(10), U(8),
        ' U(9), T(19) and U(2).
        U(13) = T(19) * 0.001 / (0.0796 * Q)
        U(12) = Math.Exp(-U(13) - 0.5772)
        ' U(11) inverts the U1 expression: putting U(11) where D(10) was yields exactly U(12).
        ' When D(2) is not 1, U(11) keeps the value loaded from record 61.
        If D(2) = 1 Then
            U(11) = Math.Sqrt(4 * T(19) * U(9) * U(12) / U(8))
        End If
        ' Example: D(4)=10, KEISU(14)=2 give S6=1.2; U(7)=3, KEISU(13)=1 give S7=2; MIKAKE is then
        ' 1.2^2 = 1.44.
        If SISUI = 1 Then
            S6 = (D(4) + KEISU(14)) / D(4)
            S7 = (U(7) - KEISU(13)) / KEISU(13)
            MIKAKE = (S6 ^ S7)
        Else
            MIKAKE = 1
        End If
        ' MIKAKER scales U(11) by MIKAKE, replacing the values read from records 324 and 325.
        MIKAKER = U(11) * MIKAKE
        ' WRT(1..10) receive a per-layer value and WRT(11..20) the layer sums built later; every
        ' entry set in this block receives U(11).
        If U(39) = 1 Then
            For I = 1 To HK(2)
                WRT(I) = U(11)
            Next I
        Else
            If EIKYO = 0 Then
                WRT(I) = U(11)
            Else
                For I = 1 To HK(2)
                    If DT(I - 1, 1) = 0 Then
                        WRT(I) = U(11)
                    Else
                        WRT(I) = U(11)
                    End If
                Next I
            End If
        End If
        ' Zeroing WRT(11..20) starts the layer sums from nothing; it also clears any of those
        ' slots that the loop above filled when HK(2) exceeds 10.
        For I = 11 To 20
            WRT(I) = 0
        Next I
        U(15) = U(11)
        U(20) = U(11)
        U(14) = D(10)
        U(19) = D(10)
        ' U(16), U(28) and U(29) are reset because the paths below either accumulate into them or
        ' leave them untouched, and they are saved at the end.
        U(16) = 0
        U(28) = 0
        U(29) = 0
        ' I1 and I2 bound the layer loops; WRT(I+10), HDW(I) and DT(I-1,1) are indexed by layer,
        ' so the range has to lie within 1..10.
        I1 = HK(5)
        I2 = HK(8)
        ' With EIKYO 0 the rate is summed over wells. The TIKA=1 and other branches here compute
        ' identical values, because U(19) equals D(10) at this point.
        If EIKYO = 0 Then
            If TIKA = 1 Then
                HTAN(0) = (U(19) ^ 2) * U(8) / (4 * T(19) * U(9))
                HTAN(1) = Math.Log(2.25 / (4 * HTAN(0)))
                ' U(1)-(U(1)-U(2)) equals U(2), so HTAN(2) equals Q from above; HTAN(3) and CQW
                ' scale it by U(10).
                HTAN(2) = T(19) * (U(1) - (U(1) - U(2))) / (0.0796 * HTAN(1))
                CQW = HTAN(2) * U(10)
                HTAN(3) = HTAN(2) * U(10)
                U1 = (U(3) ^ 2) * U(8) / (4 * T(19) * U(9))
                Q11 = Math.Log(2.25 / (4 * U1))
                HTAN(4) = T(19) * U(4) / (0.0796 * Q11)
                HTAN(5) = HTAN(4) * U(6)
                ' HTAN(6) = HTAN(3)/(HTAN(4)·U(6)), where HTAN(4) repeats the formula with U(3)
                ' squared and U(4); it is the ratio later compared with D(13).
                HTAN(6) = HTAN(3) / HTAN(5)
                ' Math.Round rounds halves to even: HTAN(6)=2.3 gives 3, HTAN(6)=2 gives 2 because
                ' 2.5 rounds down, and HTAN(6)=3 gives 4.
                HTAN(7) = Math.Round(HTAN(6) + 0.5)
                U(31) = U(14)
                U(32) = U(15)
                U1 = (U(31) ^ 2) * U(8) / (4 * T(19) * U(9))
                ' IDOKAN1 and IDOKAN2 keep U1 and Q11 at U(31); this Q11 is also used inside the
                ' well loop for U(28).
                IDOKAN1 = U1
                Q11 = Math.Log(2.25 / (4 * U1))
                IDOKAN2 = Q11
                ' Because U(31) equals D(10) here, Q11 equals HTAN(1) and HTAN(8) works out to
                ' U(2)·U(10).
                HTAN(8) = 0.0796 * HTAN(3) * Q11 / T(19)
                HTAN(10) = HTAN(5) * D(13)
                ' VB evaluates * and / left to right, so T(17) is (4π·U(7)·T(18)/HTAN(3))·U(2);
                ' both T(17) and T(16) are overwritten later, so only the later pair is saved.
                T(17) = 4 * Math.PI * U(7) * T(18) / HTAN(3) * U(2)
                T(16) = Math.Exp(-T(17) - 0.5772)
                HTAN(9) = (T(12) ^ 2) * U(8) / (4 * U(7) * T(18) * T(16))
                U(21) = 0
                ' Each of the D(13) wells adds U(2)·U(10)·T(19)/D(13) divided by 0.0796 times the
                ' log term for its own W value; with D(13) at 0 the loop is skipped and U(21)
                ' stays 0.
                For I = 1 To D(13)
                    U(25) = (W(1, I - 1) ^ 2) * U(8) / (4 * T(19) * U(9))
                    U(26) = Math.Log(2.25 / (4 * U(25)))
                    A = T(19) * (U(1) - (U(1) - U(2))) * U(10) / D(13) / (0.0796 * U(26))
                    U(21) = U(21) + A
                    ' U(28) converts each share back with the Q11 taken at U(31), not the well's
                    ' own U(26).
                    U(28) = U(28) + 0.0796 * A * Q11 / T(19)
                Next I
                ' U(16) divides the sum back by U(10); CQW and IDOKAN3 take it, replacing the CQW
                ' set from HTAN(3).
                U(16) = U(21) / U(10)
                IDOKAN3 = U(16)
                CQW = U(16)
                IDOKAN4 = U(21)
                U1 = (U(3) ^ 2) * U(8) / (4 * T(19) * U(9))
                Q11 = Math.Log(2.25 / (4 * U1))
                U(17) = T(19) * U(4) / (0.0796 * Q11)
                U(22) = U(17) * U(6)
                U(18) = U(21) / U(22)
                ' Same rounding as HTAN(7); U(23) is the count checked against D(13) when GUN is
                ' 1.
                U(23) = Math.Round(U(18) + 0.5)
                U(30) = U(22) * D(13)
                ' Here T(17) divides by U(30) = U(22)·D(13) rather than HTAN(3); these are the
                ' T(16) and T(17) values that get saved.
                T(17) = 4 * Math.PI * U(7) * T(18) / U(30) * U(2)
                T(16) = Math.Exp(-T(17) - 0.5772)
                U(29) = (T(12) ^ 2) * U(8) / (4 * U(7) * T(18) * T(16))
            Else
                HTAN(0) = (D(10) ^ 2) * U(8) / (4 * T(19) * U(9))
                HTAN(1) = Math.Log(2.25 / (4 * HTAN(0)))
                HTAN(2) = T(19) * (U(1) - (U(1) - U(2))) / (0.0796 * HTAN(1))
                CQW = HTAN(2) * U(10)
                HTAN(3) = HTAN(2) * U(10)
                U1 = (U(3) ^ 2) * U(8) / (4 * T(19) * U(9))
                Q11 = Math.Log(2.25 / (4 * U1))
                HTAN(4) = T(19) * U(4) / (0.0796 * Q11)
                HTAN(5) = HTAN(4) * U(6)
                HTAN(6) = HTAN(3) / HTAN(5)
                HTAN(7) = Math.Round(HTAN(6) + 0.5)
                U(31) = U(14)
                U(32) = U(15)
                U1 = (U(31) ^ 2) * U(8) / (4 * T(19) * U(9))
                IDOKAN1 = U1
                Q11 = Math.Log(2.25 / (4 * U1))
                IDOKAN2 = Q11
                HTAN(8) = 0.0796 * HTAN(3) * Q11 / T(19)
                HTAN(10) = HTAN(5) * D(13)
                T(17) = 4 * Math.PI * U(7) * T(18) / HTAN(3) * U(2)
                T(16) = Math.Exp(-T(17) - 0.5772)
                HTAN(9) = (T(12) ^ 2) * U(8) / (4 * U(7) * T(18) * T(16))
                U(21) = 0
                For I = 1 To D(13)
                    U(25) = (W(1, I - 1) ^ 2) * U(8) / (4 * T(19) * U(9))
                    U(26) = Math.Log(2.25 / (4 * U(25)))
                    A = T(19) * (U(1) - (U(1) - U(2))) * U(10) / D(13) / (0.0796 * U(26))
                    U(21) = U(21) + A
                    U(28) = U(28) + 0.0796 * A * Q11 / T(19)
                Next I
                U(16) = U(21) / U(10)
                IDOKAN3 = U(16)
                CQW = U(16)
                IDOKAN4 = U(21)
                U1 = (U(3) ^ 2) * U(8) / (4 * T(19) * U(9))
                Q11 = Math.Log(2.25 / (4 * U1))
                U(17) = T(19) * U(4) / (0.0796 * Q11)
                U(22) = U(17) * U(6)
                U(18) = U(21) / U(22)
                U(23) = Math.Round(U(18) + 0.5)
                U(30) = U(22) * D(13)
                T(17) = 4 * Math.PI * U(7) * T(18) / U(30) * U(2)
                T(16) = Math.Exp(-T(17) - 0.5772)
                U(29) = (T(12) ^ 2) * U(8) / (4 * U(7) * T(18) * T(16))
            End If
        Else
            ' WRT(I+10) collects the contributions of all D(13) wells for layer I; Q11 depends
            ' only on the well and uses HK(1)·T(18) where the other paths use T(19).
            If TIKA = 1 Then
                For I3 = 1 To D(13)
                    For I = I1 To I2
                        ' A layer with DT(I-1,1) of 0 uses HK(1)·T(18) with its full HDW(I);
                        ' otherwise DT(I-1,1)·T(18) multiplies a value chosen by the layer's
                        ' position.
                        If DT(I - 1, 1) = 0 Then
                            U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                            Q11 = Math.Log(2.25 / (4 * U1))
                            WRT(I + 10) = WRT(I + 10) _
                            + HK(1) * T(18) * HDW(I) / (0.0796 * Q11)
                        Else
                            ' The first layer is capped at HK(4): HDW(I)=6 with HK(4)=4
                            ' contributes 4. If I1 equals I2 this test wins, so HK(9) is not used.
                            If I = I1 Then
                                If HDW(I) > HK(4) Then
                                    U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                    Q11 = Math.Log(2.25 / (4 * U1))
                                    WRT(I + 10) = WRT(I + 10) _
                                    + DT(I - 1, 1) * T(18) * HK(4) / (0.0796 * Q11)
                                Else
                                    U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                    Q11 = Math.Log(2.25 / (4 * U1))
                                    WRT(I + 10) = WRT(I + 10) _
                                    + DT(I - 1, 1) * T(18) * HDW(I) / (0.0796 * Q11)
                                End If
                            Else
                                ' The last layer takes HK(9) in place of HDW(I) without comparing
                                ' them; inner layers use HDW(I).
                                If I = I2 Then
                                    U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                    Q11 = Math.Log(2.25 / (4 * U1))
                                    WRT(I + 10) = WRT(I + 10) _
                                    + DT(I - 1, 1) * T(18) * HK(9) / (0.0796 * Q11)
                                Else
                                    U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                    Q11 = Math.Log(2.25 / (4 * U1))
                                    WRT(I + 10) = WRT(I + 10) _
                                    + DT(I - 1, 1) * T(18) * HDW(I) / (0.0796 * Q11)
                                End If
                            End If
                        End If
                    Next I
                Next I3
            Else
                ' As in the confined branch, every layer total covers all D(13) wells.
                For I3 = 1 To D(13)
                    ' Here every layer is multiplied by T(19), with the same HK(4) cap on the
                    ' first layer and HK(9) on the last.
                    For I = I1 To I2
                        If I = I1 Then
                            If HDW(I) > HK(4) Then
                                U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                Q11 = Math.Log(2.25 / (4 * U1))
                                WRT(I + 10) = WRT(I + 10) _
                                + T(19) * HK(4) / (0.0796 * Q11)
                            Else
                                U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                Q11 = Math.Log(2.25 / (4 * U1))
                                WRT(I + 10) = WRT(I + 10) _
                                + T(19) * HDW(I) / (0.0796 * Q11)
                            End If
                        Else
                            If I = I2 Then
                                U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                Q11 = Math.Log(2.25 / (4 * U1))
                                WRT(I + 10) = WRT(I + 10) _
                                + T(19) * HK(9) / (0.0796 * Q11)
                            Else
                                U1 = (W(1, I3 - 1) ^ 2) * U(8) / (4 * HK(1) * T(18) * U(9))
                                Q11 = Math.Log(2.25 / (4 * U1))
                                WRT(I + 10) = WRT(I + 10) _
                                + T(19) * HDW(I) / (0.0796 * Q11)
                            End If
                        End If
                    Next I
                Next I3
            End If
        End If
        ' U(16) averages the layer sums over the D(13) wells. When EIKYO is neither 0 nor 1 the
        ' layer sums are built but this block is skipped, leaving U(16) at 0.
        If EIKYO = 1 Then
            U(16) = 0
            For I = 11 To 20
                U(16) = U(16) + WRT(I)
            Next I
            U(16) = U(16) / D(13)
            IDOKAN3 = U(16)
            CQW = U(16)
            U(21) = U(16) * U(10)
            IDOKAN4 = U(16) * U(10)
            U1 = (U(3) ^ 2) * U(8) / (4 * T(19) * U(9))
            Q11 = Math.Log(2.25 / (4 * U1))
            U(17) = T(19) * U(4) / (0.0796 * Q11)
            U(22) = U(17) * U(6)
            U(18) = U(21) / U(22)
            U(23) = Math.Round(U(18) + 0.5)
            U(30) = U(22) * D(13)
            ' T(17) divides by U(21) here, where the EIKYO 0 path divides by U(30).
            T(17) = 4 * Math.PI * U(7) * T(18) / U(21) * U(2)
            T(16) = Math.Exp(-T(17) - 0.5772)
            U(29) = (T(12) ^ 2) * U(8) / (4 * U(7) * T(18) * T(16))
        End If
        ' GUN decides which count is checked: U(23) from the summed path or HTAN(7) from the
        ' single formula. U(24) takes D(13) in every case, so the entered count is carried forward
        ' and the message only advises a change.
        If GUN = 1 Then
            If U(23) <= D(13) Then
                U(24) = D(13)
                TextBox2.Text = "DW設置数を変更する必要はありません"
            Else
                U(24) = D(13)
                TextBox2.Text = "DW設置数を変更してください。変更しない場合は設置本数で仮計算されます。"
            End If
        Else
            If HTAN(7) <= D(13) Then
                U(24) = D(13)
                TextBox2.Text = "DW設置数を変更する必要はありません"
            Else
                U(24) = D(13)
                ' The single-formula message adds a warning that a single-well result gives a
                ' larger pumping amount than a group.
                TextBox2.Text = "DW設置数を変更してください。変更しない場合は設置本数で仮計算されます。" & vbCrLf
                TextBox2.Text &= "単一井戸の計算においては群井戸に比べ揚水量が大きくなりますので注意し" & vbCrLf
                TextBox2.Text &= "て下さい。" & vbCrLf
            End If
        End If
        ' Both layouts fill the same boxes; 914, 915, 916, 919, 920 and 921 show U(16), U(17),
        ' U(18), U(21), U(22), U(23) when GUN is 1 and HTAN(2), HTAN(4), HTAN(6), HTAN(3),
        ' HTAN(5), HTAN(7) otherwise.
        If GUN = 1 Then : With Me
                TextBox912.Text = Format(U(14), "###,##0.000")
                TextBox913.Text = Format(U(15), "0.00000E+00")
                TextBox914.Text = Format(U(16), "###,##0.000")
                TextBox915.Text = Format(U(17), "###,##0.000")
                TextBox916.Text = Format(U(18), "###,##0.000")
                TextBox917.Text = Format(U(19), "###,##0.000")
                TextBox918.Text = Format(U(20), "0.00000E+00")
                TextBox919.Text = Format(U(21), "###,##0.000")
                TextBox920.Text = Format(U(22), "###,##0.000")
                TextBox921.Text = Format(U(23), "###,##0")
                TextBox922.Text = Format(D(13), "###,##0")
            End With
        Else : With Me
                TextBox912.Text = Format(U(14), "###,##0.000")
                TextBox913.Text = Format(U(15), "0.00000E+00")
                TextBox914.Text = Format(HTAN(2), "###,##0.000")
                TextBox915.Text = Format(HTAN(4), "###,##0.000")
                TextBox916.Text = Format(HTAN(6), "###,##0.000")
                TextBox917.Text = Format(U(19), "###,##0.000")
                TextBox918.Text = Format(U(20), "0.00000E+00")
                TextBox919.Text = Format(HTAN(3), "###,##0.000")
                TextBox920.Text = Format(HTAN(5), "###,##0.000")
                TextBox921.Text = Format(HTAN(7), "###,##0")
                TextBox922.Text = Format(D(13), "###,##0")
            End With
        End If
        ' MIKAKER appears in both boxes only when SISUI is 1.
        If SISUI = 1 Then
            TextBox66.Text = Format(MIKAKER, "0.00000E+00")
            TextBox65.Text = Format(MIKAKER, "0.00000E+00")
        Else
            TextBox66.Text = "--------"
            TextBox65.Text = "--------"
        End If
        ' For D(0) of 2 or 3, row k shows U(7), WRT(k) and WRT(k+10); a zero sum shows dashes, so
        ' with EIKYO 0, where WRT(11..20) stay 0, every row shows dashes.
        If D(0) = 2 Or D(0) = 3 Then
            '          01
            If WRT(11) = 0 Then
                TextBox53.Text = "--------"
                TextBox23.Text = "--------"
                TextBox24.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox53.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox53.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox23.Text = Format(WRT(1), "0.00000E+00")
                TextBox24.Text = Format(WRT(11), "###,##0.000")
            End If
            '          02
            If WRT(12) = 0 Then
                TextBox54.Text = "--------"
                TextBox25.Text = "--------"
                TextBox26.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox54.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox54.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox25.Text = Format(WRT(2), "0.00000E+00")
                TextBox26.Text = Format(WRT(12), "###,##0.000")
            End If
            '          03
            If WRT(13) = 0 Then
                TextBox55.Text = "--------"
                TextBox27.Text = "--------"
                TextBox28.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox55.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox55.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox27.Text = Format(WRT(3), "0.00000E+00")
                TextBox28.Text = Format(WRT(13), "###,##0.000")
            End If
            '          04
            If WRT(14) = 0 Then
                TextBox56.Text = "--------"
                TextBox29.Text = "--------"
                TextBox30.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox56.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox56.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox29.Text = Format(WRT(4), "0.00000E+00")
                TextBox30.Text = Format(WRT(14), "###,##0.000")
            End If
            '          05
            If WRT(15) = 0 Then
                TextBox57.Text = "--------"
                TextBox31.Text = "--------"
                TextBox32.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox57.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox57.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox31.Text = Format(WRT(5), "0.00000E+00")
                TextBox32.Text = Format(WRT(15), "###,##0.000")
            End If
            '          06
            If WRT(16) = 0 Then
                TextBox58.Text = "--------"
                TextBox33.Text = "--------"
                TextBox34.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox58.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox58.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox33.Text = Format(WRT(6), "0.00000E+00")
                TextBox34.Text = Format(WRT(16), "###,##0.000")
            End If
            '          07
            If WRT(17) = 0 Then
                TextBox59.Text = "--------"
                TextBox35.Text = "--------"
                TextBox36.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox59.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox59.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox35.Text = Format(WRT(7), "0.00000E+00")
                TextBox36.Text = Format(WRT(17), "###,##0.000")
            End If
            '          08
            If WRT(18) = 0 Then
                TextBox60.Text = "--------"
                TextBox37.Text = "--------"
                TextBox38.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox60.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox60.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox37.Text = Format(WRT(8), "0.00000E+00")
                TextBox38.Text = Format(WRT(18), "###,##0.000")
            End If
            '          09
            If WRT(19) = 0 Then
                TextBox61.Text = "--------"
                TextBox39.Text = "--------"
                TextBox40.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox61.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox61.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox39.Text = Format(WRT(9), "0.00000E+00")
                TextBox40.Text = Format(WRT(19), "###,##0.000")
            End If
            '          10
            If WRT(20) = 0 Then
                TextBox62.Text = "--------"
                TextBox41.Text = "--------"
                TextBox42.Text = "--------"
            Else
                If U(39) = 1 Or EIKYO = 0 Then
                    Me.TextBox62.Text = Format(U(7), "#0.0000000000")
                Else
                    Me.TextBox62.Text = Format(U(7), "#0.0000000000")
                End If
                TextBox41.Text = Format(WRT(10), "0.00000E+00")
                TextBox42.Text = Format(WRT(20), "###,##0.000")
            End If
        End If
        For I = 0 To 7
            J = I + 85
            ' Results go back through the still-open file; HTAN returns to the same slots it was
            ' read from, so the next load sees these values.
            FilePut(filenum, HTAN(I), J)
        Next I
        For I = 8 To 14
            J = I + 65
            FilePut(filenum, HTAN(I), J)
        Next I
        ' U(14)..U(26) go to records 248..260.
        J = 248
        For I = 14 To 26
            FilePut(filenum, U(I), J)
            J = J + 1
        Next I
        ' U(28)..U(32) are written to records 262..266.
        J = 262
        For I = 28 To 32
            FilePut(filenum, U(I), J)
            J = J + 1
        Next I
        ' IDOKAN1..IDOKAN4 go to records 274..277, and CQW overwrites the input it was read from
        ' at record 315.
        FilePut(filenum, IDOKAN1, 274)
        FilePut(filenum, IDOKAN2, 275)
        FilePut(filenum, IDOKAN3, 276)
        FilePut(filenum, IDOKAN4, 277)
        FilePut(filenum, CQW, 315)
        FilePut(filenum, T(16), 382)
        FilePut(filenum, T(17), 383)
        ' T(12) returns to record 396, its load slot, now holding D(10).
        FilePut(filenum, T(12), 396)
        ' HS fills records 1231..1240 and WRT(1..20) fill 1261..1280.
        J = 1231
        For I = 0 To 9
            FilePut(filenum, HS(I), J)
            J = J + 1
        Next
        J = 1261
        For I = 1 To 20
            FilePut(filenum, WRT(I), J)
            J = J + 1
        Next
        FileClose(filenum)
    End Sub
End Class
