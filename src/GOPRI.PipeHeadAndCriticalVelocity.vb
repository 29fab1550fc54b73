' Prints two report pages for a well pumping calculation. The first lists the discharge pipe head
' loss, totals the pump head and checks it against the installed pump head. The second explains
' the critical tractive velocity of sand, picks a formula band from the grain size and checks the
' screen inflow velocity against the result. Each PrintPage handler first advances PNO and calls
' PrintArea, DateTime, PageNomber and PageFootor. It then lays out text with X5/Y5 positions,
' reading values from the PR and SE arrays and reusing the PTEXT strings and LINE widths as
' scratch space, so values left by an earlier page must not be relied on.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument33_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument33.PrintPage
        ' PNO is incremented before the frame helpers run, so each printed page takes the next
        ' number.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            ' Str puts a leading space before non-negative numbers, so the value starts one
            ' character to the right of x = 20.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        End With
        Y5 = 100 : X5 = 350
        ' N7 and N8 are one past the running segment counts. For example, N1 = 2, N2 = 3 and N3 =
        ' 1 give N7 = 6 and N8 = 7.
        N7 = N1 + N2 + 1
        N8 = N1 + N2 + N3 + 1
        ' In these custom formats "#" is replaced by the number and the other characters are
        ' printed as they are, so Format(6, "(#)") yields "(6)".
        SF1 = Format(N7 + 1, "(#)")
        SF2 = Format(N7, "f# ＝ ")
        SF3 = Format(N7, "hf#＝")
        SF4 = Format(N7, "ｆ#・ ")
        SF5 = SF3 + SF4
        SF6 = Format(N7, " × ｎ# ")
        SF7 = Format(N7, "Hf# ＝ ")
        SF8 = Format(N7, "hf#")
        Sf9 = SF7 + SF8 + SF6
        SF10 = Format(N7, "Hf#")
        ' SNO keeps its value between prints, so each time this page prints it moves on by one.
        ' After the increment, 3 selects heading (4), 4 selects (5) and any other value selects
        ' (6).
        SNO = SNO + 1
        X5 = 188 : Y5 = 100 : X6 = 312
        With e.Graphics
            If SNO = 3 Then
                .DrawString("  　(4)　損失水頭", FONTAP, Brushes.Black, 116, Y5)
                SF11 = Format(5, "　　　(#)　使用揚水ポンプ")
            ElseIf SNO = 4 Then
                .DrawString("  　(5)　損失水頭", FONTAP, Brushes.Black, 116, Y5)
                SF11 = Format(6, "　　　(#)　使用揚水ポンプ")
            Else
                .DrawString("  　(6)　損失水頭", FONTAP, Brushes.Black, 116, Y5)
                SF11 = Format(7, "　　　(#)　使用揚水ポンプ")
            End If
            ' The left-hand symbol "ΣHf" is put in PTEXT(3) only so its width can be measured. The
            ' later lines start at that offset, so their leading " ＝" lines up under the first
            ' line's "＝".
            X5 = 174 : Y5 = 132 : X6 = 318 : PTEXT(3) = "ΣHf"
            PTEXT(4) = "ΣHf ＝ Hf0" : PTEXT(5) = " ＝ " + PR(160)
            ' N6 to N9 are cumulative segment counts and become the subscripts of the added Hf
            ' terms. With N1 = 2, N2 = 3, N3 = 1 and N4 = 2, the terms read Hf2, Hf5, Hf6 and Hf8.
            N6 = N1 : N7 = N1 + N2 : N8 = N1 + N2 + N3 : N9 = N1 + N2 + N3 + N4
            SF1 = Format(N6, " ＋ Hf#") : SF2 = Format(N7, " ＋ Hf#")
            SF3 = Format(N8, " ＋ Hf#") : SF4 = Format(N9, " ＋ Hf#")
            ' SE(21) to SE(24) each decide whether one term is added. The symbolic line PTEXT(4)
            ' and the numeric line PTEXT(5) are extended under the same test, so their terms stay
            ' paired. If all four tests fail, only Hf0 and PR(160) are shown.
            If SE(21) > 0 Then
                PTEXT(4) = PTEXT(4) + SF1
                PTEXT(5) = PTEXT(5) + " ＋ " + PR(161)
            End If
            If SE(22) > 0 Then
                PTEXT(4) = PTEXT(4) + SF2
                PTEXT(5) = PTEXT(5) + " ＋ " + PR(162)
            End If
            If SE(23) > 0 Then
                PTEXT(4) = PTEXT(4) + SF3
                PTEXT(5) = PTEXT(5) + " ＋ " + PR(163)
            End If
            If SE(24) > 0 Then
                PTEXT(4) = PTEXT(4) + SF4
                PTEXT(5) = PTEXT(5) + " ＋ " + PR(164)
            End If
            ' The total in PR(165) is printed on its own line and is used again below in the head
            ' equation.
            PTEXT(6) = " ＝ " + PR(165) + " ｍ"
            LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
            .DrawString("   　排水管路の損失水頭", FONTAP, Brushes.Black, 116, Y5)
            .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5 + 32)
            .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)
            .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 96)
            ' The head block starts 128 units lower because the loss block above takes a heading
            ' and three equation lines of 32 each.
            Y5 = Y5 + 128 : PTEXT(3) = "Ｈ" : PTEXT(4) = "Ｈ ＝ SH + DH + ΣHf"
            PTEXT(5) = " ＝ " + PR(181) + " ＋ " + PR(182) + " ＋ " + PR(165)
            PTEXT(6) = " ＝ " + PR(166) + " ｍ"
            LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
            .DrawString("   2)　揚排水管路の揚程の照査", FONTAP, Brushes.Black, 116, Y5)
            Y5 = Y5 + 32
            .DrawString("   　揚排水管路の揚程", FONTAP, Brushes.Black, 116, Y5)
            .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5 + 32)
            .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)
            .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 96)
            ' Only a strictly greater SE(26) prints NG, so equal values count as OK. "#00.000"
            ' keeps at least two integer digits and three decimals: 5.2 prints as "05.200" and
            ' 123.4567 as "123.457".
            If SE(26) > SE(28) Then
                PTEXT(9) = Format(SE(28), " ＞　使用揚水ポンプの揚程：Ｈp ＝ #00.000 m ∴ＮＧ")
            Else
                PTEXT(9) = Format(SE(28), " ≦　使用揚水ポンプの揚程：Ｈp ＝ #00.000 m ∴ＯＫ")
            End If
            Y5 = Y5 + 128
            .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5, Y5)
            Y5 = Y5 + 32
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5) :
            ' Each symbol is drawn with stringFormat02 anchored at x = 255, and its description
            ' starts at 258. The definition rows are 20 units apart.
            .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5, stringFormat02) :
            .DrawString("：揚排水管路の実揚程（ｍ）", FONTAP, Brushes.Black, 258, Y5)
            Y5 = Y5 + 20
            .DrawString("SH", FONTAP, Brushes.Black, 255, Y5, stringFormat02) :
            .DrawString("：ストレーナ内のポンプ位置深さ（ｍ）", FONTAP, Brushes.Black, 258, Y5)
            .DrawString("DH", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02) :
            .DrawString("：揚水管の地上揚程（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
            .DrawString("ΣHf", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02) :
            .DrawString("：損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
        End With

    End Sub
    Private Sub PrintDocument34_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument34.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
        End With
        ' This page uses the same framing steps as the previous handler before drawing its own
        ' body.
        X5 = 188 : Y5 = 100
        With e.Graphics
            .DrawString("  　(3)　掃流限界流速の計算", FONTAP, Brushes.Black, 116, Y5)
            Y5 = Y5 + 32
            ' The first line of each paragraph starts at x = 178 and the following lines start at
            ' 162, which gives the indented paragraph layout.
            .DrawString("一般にストレーナに流入する水は、帯水層の砂粒子を移動させ砂と共に流入して", FONTAP, Brushes.Black, 178, Y5, stringFormat03)
            .DrawString("くる。流速が速いと、やがては充填材とスクリーンの開口部に砂が詰り、目詰まり状態", FONTAP, Brushes.Black, 162, Y5 + 24, stringFormat03)
            .DrawString("となり、揚水量の大幅な減少や水位低下が生ずる。また、ポンプについても羽根のす", FONTAP, Brushes.Black, 162, Y5 + 48, stringFormat03)
            .DrawString("り減りの原因となり、寿命の低下や故障の原因となる。", FONTAP, Brushes.Black, 162, Y5 + 72, stringFormat03)
            .DrawString("したがって、流入速度は設計の段階で砂の掃流限界流速以下とする事が望ましい。", FONTAP, Brushes.Black, 162, Y5 + 96, stringFormat03)
            ' When SE(37) is zero, the extra paragraph naming the formula is printed and the full
            ' formula derivation follows. Otherwise only the final velocity lines are shown.
            If SE(37) = 0 Then
                .DrawString("砂の掃流限界流速は、河川工学の分野では掃流力として研究されており、栗原", FONTAP, Brushes.Black, 178, Y5 + 120, stringFormat03)
                .DrawString("公式や岩垣公式がよく使用されており、当報告書は岩垣公式による。", FONTAP, Brushes.Black, 162, Y5 + 144, stringFormat03)
                Y5 = Y5 + 176
            Else : Y5 = Y5 + 128
            End If
            PTEXT(3) = "ｕc2" : PTEXT(4) = "ｕc  ＝ " : LINE1 = .MeasureString(PTEXT(3), FONTAP).Width
            ' The concluding cm/sec figure comes from SE(50) × 100, not from PP, while the m/sec
            ' figure is the preformatted PR(190).
            SF4 = Format(SE(50) * 100, " ##0.00000")
            If SE(37) = 0 Then
                ' Cases are tested in order and the first match wins, so each shared boundary
                ' belongs to the lower band. For example, d = 0.0065 uses 226d and d = 0.303 uses
                ' 134.6d^(31/32). Zero or negative values fall into the first case.
                Select Case SE(36)
                    Case Is <= 0.0065
                        ' PP is the squared velocity in cm²/sec². For example, d = 0.005 gives PP
                        ' = 1.13, printed as " 1.13000".
                        PP = 226 * SE(36) : SF3 = Format(PP, " ##0.00000")
                        PTEXT(5) = "ｄ ≦ 0.0065 cm" : PTEXT(6) = "ｕc  ＝ 226ｄ "
                        PTEXT(7) = "ｕc2" : PTEXT(8) = "ｕc2 ＝ 226ｄ "
                        PTEXT(9) = " ＝ 226 × " + PR(176)
                        ' PTEXT(11) is the line actually drawn, with spaces where the exponents
                        ' go. PTEXT(12) and PTEXT(14) are only measured, and the widths of their
                        ' text ending in "2" place the superscripts inside those gaps.
                        PTEXT(11) = " ＝ " + SF3 + " cm  /sec"
                        PTEXT(12) = " ＝ " + SF3 + " cm2" : PTEXT(14) = " ＝ " + SF3 + " cm2 /sec2"
                        PTEXT(10) = "故に ｕc ＝ " + SF4 + " cm/sec"
                        PTEXT(13) = "ｕc ＝  " + PR(190) + " ｍ/sec"
                        PTEXT(15) = "故に "
                        LINE2 = .MeasureString(PTEXT(7), FONTAP).Width
                        LINE3 = .MeasureString(PTEXT(8), FONTAP).Width
                        LINE4 = .MeasureString(PTEXT(12), FONTAP).Width
                        LINE5 = .MeasureString(PTEXT(14), FONTAP).Width
                        LINE6 = .MeasureString(PTEXT(15), FONTAP).Width
                    Case 0.0065 To 0.0565
                        ' 0.34375 equals 11/32, which matches the "11/32" superscripts drawn
                        ' below. For example, d = 0.01 gives about 8.41 × 0.2054 ≈ 1.727.
                        PP = 8.41 * (SE(36) ^ 0.34375) : SF3 = Format(PP, " ##0.00000")
                        PTEXT(5) = "0.0065 cm ≦ ｄ ≦ 0.0565 cm" : PTEXT(6) = "ｕc  ＝ 8.41ｄ "
                        PTEXT(7) = "ｕc2" : PTEXT(8) = "ｕc2 ＝ 8.41ｄ "
                        PTEXT(9) = " ＝ 8.41 × " + PR(176)
                        PTEXT(11) = " ＝ " + SF3 + " cm  /sec"
                        PTEXT(12) = " ＝ " + SF3 + " cm2" : PTEXT(14) = " ＝ " + SF3 + " cm2 /sec2"
                        PTEXT(10) = "故に ｕc ＝ " + SF4 + " cm/sec"
                        PTEXT(13) = "ｕc ＝  " + PR(190) + " ｍ/sec"
                        PTEXT(15) = "故に "
                        LINE2 = .MeasureString(PTEXT(7), FONTAP).Width
                        LINE3 = .MeasureString(PTEXT(8), FONTAP).Width
                        LINE4 = .MeasureString(PTEXT(12), FONTAP).Width
                        LINE5 = .MeasureString(PTEXT(14), FONTAP).Width
                        LINE6 = .MeasureString(PTEXT(15), FONTAP).Width
                        ' LINE7 is the width of the substitution line. In the two
                        ' fractional-exponent bands it places the second "11/32" after the
                        ' inserted grain size. It is set only in these bands.
                        LINE7 = .MeasureString(PTEXT(9), FONTAP).Width
                        .DrawString("11/32", FONTMP, Brushes.Black, X5 + LINE3, Y5 + 30, stringFormat03)
                        .DrawString("11/32", FONTMP, Brushes.Black, X5 + LINE2 + LINE7, Y5 + 62, stringFormat03)
                    Case 0.0565 To 0.118
                        ' This band and the last one use a plain linear factor, so no fractional
                        ' superscript is drawn. For example, d = 0.1 gives PP = 5.5.
                        PP = 55 * SE(36) : SF3 = Format(PP, " ##0.00000")
                        PTEXT(5) = "0.0565 cm ≦ ｄ ≦ 0.118 cm" : PTEXT(6) = "ｕc  ＝ 55.0ｄ "
                        PTEXT(7) = "ｕc2" : PTEXT(8) = "ｕc2 ＝ 55.0ｄ "
                        PTEXT(9) = " ＝ 55.0 × " + PR(176)
                        PTEXT(11) = " ＝ " + SF3 + " cm  /sec"
                        PTEXT(12) = " ＝ " + SF3 + " cm2" : PTEXT(14) = " ＝ " + SF3 + " cm2 /sec2"
                        PTEXT(10) = "故に ｕc ＝ " + SF4 + " cm/sec"
                        PTEXT(13) = "ｕc ＝  " + PR(190) + " ｍ/sec"
                        PTEXT(15) = "故に "
                        LINE2 = .MeasureString(PTEXT(7), FONTAP).Width
                        LINE3 = .MeasureString(PTEXT(8), FONTAP).Width
                        LINE4 = .MeasureString(PTEXT(12), FONTAP).Width
                        LINE5 = .MeasureString(PTEXT(14), FONTAP).Width
                        LINE6 = .MeasureString(PTEXT(15), FONTAP).Width
                    Case 0.118 To 0.303
                        ' 0.96875 equals 31/32, which matches the "31/32" superscripts drawn
                        ' below.
                        PP = 134.6 * (SE(36) ^ 0.96875) : SF3 = Format(PP, " ##0.00000")
                        PTEXT(5) = "0.118 cm ≦ ｄ ≦ 0.303 cm" : PTEXT(6) = "ｕc  ＝ 134.6ｄ "
                        PTEXT(7) = "ｕc2" : PTEXT(8) = "ｕc2 ＝ 134.6ｄ "
                        PTEXT(9) = " ＝ 134.6 × " + PR(176)
                        PTEXT(11) = " ＝ " + SF3 + " cm  /sec"
                        PTEXT(12) = " ＝ " + SF3 + " cm2" : PTEXT(14) = " ＝ " + SF3 + " cm2 /sec2"
                        PTEXT(10) = "故に ｕc ＝ " + SF4 + " cm/sec"
                        PTEXT(13) = "ｕc ＝  " + PR(190) + " ｍ/sec"
                        PTEXT(15) = "故に "
                        LINE2 = .MeasureString(PTEXT(7), FONTAP).Width
                        LINE3 = .MeasureString(PTEXT(8), FONTAP).Width
                        LINE4 = .MeasureString(PTEXT(12), FONTAP).Width
                        LINE5 = .MeasureString(PTEXT(14), FONTAP).Width
                        LINE6 = .MeasureString(PTEXT(15), FONTAP).Width
                        LINE7 = .MeasureString(PTEXT(9), FONTAP).Width
                        .DrawString("31/32", FONTMP, Brushes.Black, X5 + LINE3, Y5 + 30, stringFormat03)
                        .DrawString("31/32", FONTMP, Brushes.Black, X5 + LINE2 + LINE7, Y5 + 62, stringFormat03)
                    Case Is >= 0.303
                        PP = 80.9 * SE(36) : SF3 = Format(PP, " ##0.00000")
                        PTEXT(5) = "ｄ ≧ 0.303 cm" : PTEXT(6) = "ｕc  ＝ 80.9ｄ "
                        PTEXT(7) = "ｕc2" : PTEXT(8) = "ｕc2 ＝ 80.9ｄ "
                        PTEXT(9) = " ＝ 80.9 × " + PR(176)
                        PTEXT(11) = " ＝ " + SF3 + " cm  /sec"
                        PTEXT(12) = " ＝ " + SF3 + " cm2" : PTEXT(14) = " ＝ " + SF3 + " cm2 /sec2"
                        PTEXT(10) = "故に ｕc ＝ " + SF4 + " cm/sec"
                        PTEXT(13) = "ｕc ＝  " + PR(190) + " ｍ/sec"
                        PTEXT(15) = "故に "
                        LINE2 = .MeasureString(PTEXT(7), FONTAP).Width
                        LINE3 = .MeasureString(PTEXT(8), FONTAP).Width
                        LINE4 = .MeasureString(PTEXT(12), FONTAP).Width
                        LINE5 = .MeasureString(PTEXT(14), FONTAP).Width
                        LINE6 = .MeasureString(PTEXT(15), FONTAP).Width
                End Select
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5, Y5)
                .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5, Y5 + 32)
                ' The "2" superscript is placed at the measured width of "ｕc2", in the double
                ' space left in "ｕc  ＝".
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE2, Y5 + 30, stringFormat02)
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + LINE2, Y5 + 64)
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + LINE2, Y5 + 96)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE2 + LINE4 - 0, Y5 + 94, stringFormat02)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE2 + LINE5 - 0, Y5 + 94, stringFormat02)
                .DrawString(PTEXT(10), FONTAP, Brushes.Black, X5, Y5 + 128)
                .DrawString(PTEXT(13), FONTAP, Brushes.Black, X5 + LINE6, Y5 + 160)
                ' The formula block takes six lines of 32 units, so Y5 moves down 192. The shorter
                ' branch below moves down 64 for two lines.
                Y5 = Y5 + 192
            Else
                ' With SE(37) non-zero, no band is chosen and PP is not computed. Only the
                ' velocity is shown, in cm/sec and m/sec.
                PTEXT(10) = "ｕc ＝ " + SF4 + " cm/sec"
                PTEXT(13) = "ｕc ＝  " + PR(190) + " ｍ/sec"
                PTEXT(15) = "故に "
                LINE6 = .MeasureString(PTEXT(15), FONTAP).Width
                .DrawString(PTEXT(10), FONTAP, Brushes.Black, X5 + LINE6, Y5)
                .DrawString(PTEXT(13), FONTAP, Brushes.Black, X5 + LINE6, Y5 + 32)
                Y5 = Y5 + 64
            End If
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5) :
            .DrawString("ｕc", FONTAP, Brushes.Black, 255, Y5, stringFormat02) :
            .DrawString("：掃流限界流速（cm/sec）", FONTAP, Brushes.Black, 258, Y5)
            ' The grain-size definition row appears only when the formula was printed, which adds
            ' 20 units to the advance.
            If SE(37) = 0 Then
                .DrawString("ｄ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02) :
                .DrawString("：土砂の平均粒径（cm）", FONTAP, Brushes.Black, 258, Y5 + 20)
                Y5 = Y5 + 52
            Else : Y5 = Y5 + 32
            End If
            .DrawString("   2)　スクリーンの流入速度の可否", FONTAP, Brushes.Black, 116, Y5)
            PTEXT(3) = "        Ｖ ＝ " + PR(175) + " ｍ/sec ＞ " + "ｕc＝ " + PR(190) + " ｍ/sec"
            PTEXT(4) = "        Ｖ ＝ " + PR(175) + " ｍ/sec ≦ ｕc＝ " + PR(190) + " ｍ/sec"
            Y5 = Y5 + 32
            ' Only a strictly greater SE(35) prints the "exceeds" verdict with its three-line note
            ' and a 112 advance. Equal values take the acceptable branch with two lines and an 88
            ' advance.
            If SE(35) > SE(50) Then
                .DrawString(PTEXT(3), FONTAP, Brushes.Black, X5, Y5)
                .DrawString("ストレーナに流入する流速が掃流限界流速を超えており、帯水層の砂粒子を移動", FONTAP, Brushes.Black, 178, Y5 + 32, stringFormat03)
                .DrawString("させ水と共に流入し、目詰まり状態となる可能性が高くスクリーンの形状等の見直しが", FONTAP, Brushes.Black, 162, Y5 + 56, stringFormat03)
                .DrawString("必要である。", FONTAP, Brushes.Black, 162, Y5 + 80, stringFormat03)
                Y5 = Y5 + 112
            Else
                .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                .DrawString("ストレーナに流入する流速が掃流限界流速以下であり、目詰り状態等の問題の発", FONTAP, Brushes.Black, 178, Y5 + 32, stringFormat03)
                .DrawString("生は少なく現形状で問題は無い。", FONTAP, Brushes.Black, 162, Y5 + 56, stringFormat03)
                Y5 = Y5 + 88
            End If
            ' The closing definitions of Ｖ and ｕc are printed in both cases, starting at the Y5
            ' reached after the verdict text.
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5) :
            .DrawString("Ｖ", FONTAP, Brushes.Black, 255, Y5, stringFormat02) :
            .DrawString("：スクリーンの流入速度（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5)
            .DrawString("ｕc", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02) :
            .DrawString("：掃流限界流速（ｍm/sec）", FONTAP, Brushes.Black, 258, Y5 + 20)
        End With

    End Sub
End Class
