' Prints one report page in fixed pixel positions: a table of deep wells, each with its X and Y
' coordinates and its distance from the planned water level position, then, when there are 18
' wells or fewer, the worked formula for the total pumping rate and the rate per well. The
' PrintPage handler draws everything onto the page's Graphics from class fields. Values read from
' PR are placed into the table and the formulas, and D(0), C(0), SISUI, IDO, SYUSEI2 and TIKA
' choose which formula layout and which legend lines appear. J5 and then Y5 carry the running
' vertical position, so later blocks move down with the length of the table. Labelled GoTo jumps
' pick one of three formula layouts; the first two share the per-well section at LINE_1000, and
' only that path can add the Γ correction block.
Partial Public Class GOPRI

    ''' <summary>
    ''' Handles each PrintPage event of PrintDocument12 and draws the page in one pass; every x and
    ''' y below is an absolute pixel position on e.Graphics.
    ''' </summary>
    Private Sub PrintDocument12_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument12.PrintPage
        ' PNO is raised once per printed page, before PrintArea, DateTime, PageNomber and
        ' PageFootor are called in that order.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)
        
        With e.Graphics
            ' Str puts a leading blank before non-negative numbers, so the value drawn at
            ' (20,1100) starts one space to the right.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("       計画水位位置から各ディープウエルまでの距離", FONTAP, Brushes.Black, 116, 100)
            .DrawString("各ウエルまでの距離", FONTAP, Brushes.Black, 388, 135, stringFormat01)
            ' The rule at y=151 is the table's top edge; the shorter rule at y=171 runs only from
            ' x 292 to 484, splitting the coordinate heading into X and Y sub-columns.
            .DrawLine(Pens.Black, 212, 151, 580, 151)
            .DrawLine(Pens.Black, 292, 171, 484, 171)
            ' The loop draws D(13)+1 rules from y=191 in 20 px steps, one under the header and one
            ' under each well; with D(13)=3 they fall at 191, 211, 231 and 251, and J4 stays at
            ' the last one for the column borders.
            J2 = D(13)
            J3 = 191
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 212, J4, 580, J4)
            Next
            ' Column borders stop at J4, the bottom of the last row; the border at x=388 starts at
            ' 171 because it only divides the X and Y sub-columns.
            .DrawLine(Pens.Black, 212, 151, 212, J4)
            .DrawLine(Pens.Black, 292, 151, 292, J4)
            .DrawLine(Pens.Black, 388, 171, 388, J4)
            .DrawLine(Pens.Black, 484, 151, 484, J4)
            .DrawLine(Pens.Black, 580, 151, 580, J4)
            .DrawString("ウエル番号", FONTAP, Brushes.Black, 252, 164, stringFormat01)
            .DrawString("各ディープウエルの座標", FONTAP, Brushes.Black, 388, 154, stringFormat01)
            .DrawString("距離", FONTAP, Brushes.Black, 532, 154, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 340, 174, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 436, 174, stringFormat01)
            .DrawString("Ｘ(m)", FONTAP, Brushes.Black, 532, 174, stringFormat01)
            J5 = 194
            J6 = 720
            For I = 1 To D(13)
                .DrawString(I, FONTAP, Brushes.Black, 260, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 384, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 480, J5, stringFormat02)
                .DrawString(PR(I + 599), FONTAP, Brushes.Black, 576, J5, stringFormat02)
                J6 = J6 + 2
                J5 = J5 + 20
            Next
            ' With more than 18 wells the handler jumps straight to the end, so this page shows
            ' only the table.
            If D(13) > 18 Then GoTo LINE_1600

            ' J5 already points one row past the last well; 14 px more separates the table from
            ' the sentence introducing the total pumping rate.
            J5 = J5 + 14
            .DrawString("       掘削部全体で必要な総揚水量は次のように求まる。", FONTAP, Brushes.Black, 116, J5)

            ' D(0) other than 1 draws the ΣQbi layout with Wi(u) at LINE_1500. With D(0)=1, C(0)=1
            ' draws the 2π·k·B·(H−h) layout that follows, and any other C(0) draws the π·k·(H²−h²)
            ' layout at LINE_1100.
            If D(0) <> 1 Then GoTo LINE_1500
            If C(0) <> 1 Then GoTo LINE_1100
            X5 = 188
            Y5 = J5 + 32

            ' 最初の数式の表示
            .DrawString("２π・ｋ・Ｂ・（Ｈ－ｈ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
            .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 8)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 8)
            ' SISUI=1 puts R' in the symbolic denominator and PR(324) instead of PR(134) in the
            ' numeric one; LINE3 keeps the width of the matching text, so the Γ divisor can be
            ' placed past the fraction.
            If SISUI = 1 Then
                .DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                LINE3 = CInt(.MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width)
            Else
                .DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                LINE3 = CInt(.MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width)
            End If
            .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)
            ' IDO 2 or 3 divides the formula by Γ, drawn at X5+LINE3+16. The same test later
            ' appends PR(316) to the numeric line and adds the Γ derivation after the legend.
            If IDO <> 2 And IDO <> 3 Then GoTo LINE_80
            .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)

            ' ２番目の数式の表示
LINE_80:
            ' LINE1 is the width of the numeric numerator. Numerator and denominator are both
            ' anchored at X5+54+LINE1/2, and the bar runs from X5+46 to X5+62+LINE1, so it
            ' stretches with the numbers.
            PTEXT(22) = "2 × 3.14 × " + PR(46) + " × " + PR(41) + " × ( " + PR(40) + " - " + PR(0) + " )"
            LINE1 = CInt(.MeasureString(PTEXT(22), FONTAP).Width)
            .DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 54 + (LINE1 / 2), Y5 + 48, stringFormat01)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 56)
            If SISUI = 1 Then
                PTEXT(23) = "ln ( " + PR(324) + " ) - ( 1 / " + PR(66) + " ) × ln ( " + PR(710) + " )"
            Else
                PTEXT(23) = "ln ( " + PR(134) + " ) - ( 1 / " + PR(66) + " ) × ln ( " + PR(710) + " )"
            End If
            .DrawString(PTEXT(23), FONTAP, Brushes.Black, X5 + 54 + (LINE1 / 2), Y5 + 64, stringFormat01)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 64, X5 + 62 + LINE1, Y5 + 64)

            ' Ｑbiの表示
            PTEXT(24) = " " + PR(135) + " m  /min"
            ' The result text keeps two blanks after m. The superscript 3, drawn in the smaller
            ' FONTMP at X5+16+LINE2, lands 40 px before the end of text that starts at X5+56,
            ' inside that gap, so the unit reads m³/min.
            LINE2 = CInt(.MeasureString(PTEXT(24), FONTAP).Width)
            If IDO <> 2 And IDO <> 3 Then GoTo LINE_81
            ' PR(316) follows the numeric fraction the same way the Γ divisor follows the symbolic
            ' one.
            .DrawString("  ／ " + PR(316), FONTAP, Brushes.Black, X5 + LINE1 + 60, Y5 + 56)
LINE_81:
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 96)
            .DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 + 56, Y5 + 96)
            .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 94)
            ' Skips the other two layouts; the per-well rate for both Qb forms is drawn at
            ' LINE_1000.
            GoTo LINE_1000

            ' ２番目の式 
LINE_1100:
            X5 = 188
            Y5 = J5 + 32
            ' The blanks after H and h leave room for the two squared signs, which are drawn with
            ' FONTMP at fixed offsets 166 and 202, 2 px above the text line.
            .DrawString("π・ｋ・（Ｈ   －ｈ   ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
            .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 8)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 8)
            If SISUI = 1 Then
                .DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                LINE3 = CInt(.MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width)
            Else
                .DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                LINE3 = CInt(.MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width)
            End If
            .DrawString("2", FONTMP, Brushes.Black, X5 + 166, Y5 - 2)
            .DrawString("2", FONTMP, Brushes.Black, X5 + 202, Y5 - 2)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)
            If IDO <> 2 And IDO <> 3 Then GoTo LINE_1200
            .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
LINE_1200:
            ' As in the symbolic line, blanks after PR(40) and PR(0) hold places for the exponents
            ' drawn further down.
            PTEXT(22) = " 3.14 × " + PR(46) + " × ( " + PR(40) + "   - " + PR(0) + "   )"

            ' ２番目の数式の計算
            If SISUI = 1 Then
                PTEXT(23) = "ln ( " + PR(324) + " ) - ( 1 / " + PR(66) + " ) × ln ( " + PR(710) + " )"
            Else
                PTEXT(23) = "ln ( " + PR(134) + " ) - ( 1 / " + PR(66) + " ) × ln ( " + PR(710) + " )"
            End If
            ' In this layout LINE1 comes from the denominator, not the numerator, so both numeric
            ' lines are anchored on the denominator's half-width and the bar spans X5+46 to
            ' X5+64+LINE1.
            LINE1 = CInt(.MeasureString(PTEXT(23), FONTAP).Width)
            .DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 54 + (LINE1 / 2), Y5 + 48, stringFormat01)
            LINE2 = CInt(.MeasureString(PTEXT(22), FONTAP).Width)
            ' Exponent positions are estimated. LINE3 counts the characters of '   －' plus PR(0)
            ' at 8 px each, less 1.5; for PR(0) = "2.50" that is (8−1.5)×8 = 52. The first 2 sits
            ' at X5+24+(LINE1+LINE2)/2 and the second 52 px to its left.
            LINE3 = (Len("   －" + PR(0)) - 1.5) * 8
            .DrawString("2", FONTMP, Brushes.Black, X5 + 24 + ((LINE1 + LINE2) / 2), Y5 + 44)
            .DrawString("2", FONTMP, Brushes.Black, X5 + 24 + ((LINE1 + LINE2) / 2) - LINE3, Y5 + 44)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 56)
            .DrawString(PTEXT(23), FONTAP, Brushes.Black, X5 + 54 + (LINE1 / 2), Y5 + 64, stringFormat01)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 64, X5 + 64 + LINE1, Y5 + 64)
            PTEXT(24) = " " + PR(135) + " m  /min"
            LINE2 = CInt(.MeasureString(PTEXT(24), FONTAP).Width)
            If IDO <> 2 And IDO <> 3 Then GoTo LINE_1201
            .DrawString("  ／ " + PR(316), FONTAP, Brushes.Black, X5 + LINE1 + 60, Y5 + 56)
LINE_1201:
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 96)
            .DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 + 56, Y5 + 96)
            .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 94)
            GoTo LINE_1000
' ΣQbi layout, in order: the fraction T·(H−h)/nd over 0.0796Wi(u), the total from U(33), the ui
' formula, then the per-well rate. It ends at LINE_1600, so the Γ block never follows it.
LINE_1500:
            X5 = 188
            Y5 = J5 + 32
            PTEXT(22) = PR(399) + " ×（ " + PR(51) + " －　" + PR(711) + " )／ " + PR(258)
            PTEXT(23) = "0.0796 × " + PR(260)
            ' Label and unit are literal text inside the numeric format, so U(33)=1234.5 prints as
            ' 'ΣＱbi ＝  1,234.500 m  /min'. The 3 drawn at X5−64+LINE2 again lands 40 px before the
            ' end of the text, in the gap after m.
            PTEXT(24) = Format(U(33), "ΣＱbi ＝  ###,###,##0.000 m  /min")
            LINE1 = CInt(.MeasureString(PTEXT(22), FONTAP).Width)
            LINE2 = CInt(.MeasureString(PTEXT(24), FONTAP).Width)
            .DrawString(" Ｔ・（Ｈ－ｈ）／ｎd", FONTAP, Brushes.Black, CInt(X5 + 108), Y5, stringFormat01)
            .DrawString(" Ｑｂi  ＝", FONTAP, Brushes.Black, X5 - 24, Y5 + 8)
            .DrawString(" 0.0796Ｗi(u)", FONTAP, Brushes.Black, X5 + 108, Y5 + 16, stringFormat01)
            .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 170, Y5 + 16)
            .DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 48 + (LINE1 / 2), Y5 + 48, stringFormat01)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
            .DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 52 + LINE1, Y5 + 64)
            .DrawString(" 0.0796Ｗi(u)", FONTAP, Brushes.Black, X5 + 48 + (LINE1 / 2), Y5 + 64, stringFormat01)
            .DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 - 24, Y5 + 96)
            .DrawString("3", FONTMP, Brushes.Black, X5 - 64 + LINE2, Y5 + 94)
            ' Each block moves Y5 by a fixed step, 128 after the Qbi fraction and 96 after ui,
            ' regardless of how wide the numbers are.
            Y5 = Y5 + 128
            PTEXT(25) = "ｘi   ×" + PR(58)
            PTEXT(26) = "4 × " + PR(399) + " × " + PR(59)
            ' LINE1, from the denominator, centres both numeric lines of ui. LINE2, the
            ' numerator's own width, places the squared sign after xi at X5−24+LINE2.
            LINE1 = CInt(.MeasureString(PTEXT(26), FONTAP).Width)
            LINE2 = CInt(.MeasureString(PTEXT(25), FONTAP).Width)
            .DrawString("ｘi  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
            .DrawString("2", FONTMP, Brushes.Black, X5 + 74, Y5 - 2)
            .DrawString("ｕi  ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
            .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
            .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)
            .DrawString(PTEXT(25), FONTAP, Brushes.Black, X5 + 48 + (LINE1 / 2), Y5 + 48, stringFormat01)
            .DrawString("2", FONTMP, Brushes.Black, X5 - 24 + LINE2, Y5 + 46)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
            .DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 48 + LINE1, Y5 + 64)
            .DrawString(PTEXT(26), FONTAP, Brushes.Black, X5 + 48 + (LINE1 / 2), Y5 + 64, stringFormat01)
            Y5 = Y5 + 96
            ' The per-well rate qb = f·ΣQbi/nd is shown as PR(60)×PR(267) over PR(258), giving
            ' PR(705). PR(258) is also the divisor inside PTEXT(22) above.
            .DrawString("       故に、ディープウエル１本の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5)
            .DrawString("ｆ・ΣＱｂi", FONTAP, Brushes.Black, X5 + 88, Y5 + 32, stringFormat01)
            .DrawString("ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 40)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 40)
            .DrawString("ｎｄ", FONTAP, Brushes.Black, X5 + 88, Y5 + 48, stringFormat01)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 48, X5 + 130, Y5 + 48)
            PTEXT(27) = PR(60) + " × " + PR(267)
            LINE1 = CInt(.MeasureString(PTEXT(27), FONTAP).Width)
            .DrawString(PTEXT(27), FONTAP, Brushes.Black, X5 + 54 + (LINE1 / 2), Y5 + 80, stringFormat01)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 88)
            .DrawString(PR(258), FONTAP, Brushes.Black, X5 + 50 + (LINE1 / 2), Y5 + 96, stringFormat01)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 96, X5 + 58 + LINE1, Y5 + 96)
            PTEXT(28) = " " + PR(705) + " m  /min"
            LINE2 = CInt(.MeasureString(PTEXT(28), FONTAP).Width)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 128)
            .DrawString(PTEXT(28), FONTAP, Brushes.Black, X5 + 56, Y5 + 128)
            .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 126)

            ' Legend rows are 20 px apart; each symbol is drawn at x 255 with stringFormat02, and
            ' its description starts at 258, just after it.
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 160)
            .DrawString("ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
            .DrawString("：計画水位まで低下させるのに必要なウエル１本の揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 160)
            .DrawString("ΣＱｂi", FONTAP, Brushes.Black, 255, Y5 + 180, stringFormat02)
            .DrawString("：計画水位まで低下させるのに必要なウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 180)
            .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
            .DrawString("：初期揚水を考慮した安全率", FONTAP, Brushes.Black, 258, Y5 + 200)
            .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 220, stringFormat02)
            .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 220)
            GoTo LINE_1600
' Shared ending for both Qb layouts: qb = f·Qb/nd is shown as PR(48)×PR(135) over PR(66), giving
' PR(138). PR(135) is the Qb result printed just above, and PR(66) is the same value used in the
' ln term.
LINE_1000:
            Y5 = Y5 + 128
            .DrawString("       故に、ディープウエル１本の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5)
            .DrawString("ｆ・Ｑｂ", FONTAP, Brushes.Black, X5 + 76, Y5 + 32, stringFormat01)
            .DrawString("ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 40)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 40)
            .DrawString("ｎｄ", FONTAP, Brushes.Black, X5 + 76, Y5 + 48, stringFormat01)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 48, X5 + 106, Y5 + 48)
            PTEXT(25) = PR(48) + " × " + PR(135)
            LINE1 = CInt(.MeasureString(PTEXT(25), FONTAP).Width)
            .DrawString(PTEXT(25), FONTAP, Brushes.Black, X5 + 56 + (LINE1 / 2), Y5 + 80, stringFormat01)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 88)
            .DrawString(PR(66), FONTAP, Brushes.Black, X5 + 56 + (LINE1 / 2), Y5 + 96, stringFormat01)
            .DrawLine(Pens.Black, X5 + 46, Y5 + 96, X5 + 56 + LINE1, Y5 + 96)
            PTEXT(26) = " " + PR(138) + " m  /min"
            LINE2 = CInt(.MeasureString(PTEXT(26), FONTAP).Width)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 128)
            .DrawString(PTEXT(26), FONTAP, Brushes.Black, X5 + 56, Y5 + 128)
            .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 126)

            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 160)
            .DrawString("ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
            .DrawString("：計画水位まで低下させるのに必要なウエル１本の揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 160)
            .DrawString("Ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 180, stringFormat02)
            .DrawString("：計画水位まで低下させるのに必要なウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 180)
            .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
            .DrawString("：初期揚水を考慮した安全率", FONTAP, Brushes.Black, 258, Y5 + 200)
            .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 220, stringFormat02)
            .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 220)

            ' Only IDO 2 or 3 add the Γ legend row and its derivation; any other value ends the
            ' page after the legend.
            If IDO <> 2 And IDO <> 3 Then GoTo LINE_1301
            .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 240, stringFormat02)
            .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 240)
            Y5 = Y5 + 272
            ' Symbolic Γ = W/B × {1 + 7 × √(rw/2W) × cos(πW/2B)}. Each LINE value is the measured
            ' width of one fragment, and fragments are laid side by side from X5+LINE7, the end of
            ' 'Γ ＝ '. LINE11 adds up the parts under the root to set where its overbar ends.
            LINE6 = CInt(.MeasureString("Γ ", FONTAP).Width)
            LINE7 = CInt(.MeasureString("Γ ＝ ", FONTAP).Width)
            LINE8 = CInt(.MeasureString(" Ｗ ", FONTAP).Width)
            LINE9 = CInt(.MeasureString(" ２Ｗ ", FONTAP).Width)
            LINE10 = CInt(.MeasureString(" Ｗ × { 1 + 7 × ", FONTAP).Width)
            LINE12 = CInt(.MeasureString(" × COS ( ", FONTAP).Width)
            LINE13 = CInt(.MeasureString(" πＷ ", FONTAP).Width)
            LINE11 = LINE10 + 12 + LINE9 + LINE12 + LINE13
            ' Numerators sit at Y5, the operator row at Y5+10, fraction bars at Y5+18 and
            ' denominators at Y5+20.
            .DrawString("Ｗ", FONTAP, Brushes.Black, X5 + LINE7 + (LINE8 / 2), Y5, stringFormat01)
            .DrawString("ｒw", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 12 + (LINE9 / 2), Y5, stringFormat01)
            .DrawString("πＷ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50 + LINE12 + (LINE13 / 2), Y5, stringFormat01)
            .DrawString("Γ ＝ ", FONTAP, Brushes.Black, X5, Y5 + 10)
            .DrawString(" × { 1 + 7 × ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8, Y5 + 10)
            .DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50, Y5 + 10)
            .DrawString(")   } ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + LINE9 + 16 + LINE12 + LINE13, Y5 + 10)
            .DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8 + 2, Y5 + 18)
            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 14, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12, Y5 + 18)
            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + LINE9 + 14 + LINE12, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12 + LINE12 + LINE13, Y5 + 18)
            .DrawString("Ｂ", FONTAP, Brushes.Black, X5 + LINE7 + (LINE8 / 2), Y5 + 20, stringFormat01)
            .DrawString("２Ｗ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 12 + (LINE9 / 2), Y5 + 20, stringFormat01)
            .DrawString("２Ｂ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50 + LINE12 + (LINE13 / 2), Y5 + 20, stringFormat01)
            ' The radical sign is three strokes: a short tick down to Y5+40, a rise to Y5−2, and
            ' the overbar out to X5+LINE7+LINE11+16.
            .DrawLine(Pens.Black, X5 + LINE7 + LINE10, Y5 + 36, X5 + LINE7 + LINE10 + 4, Y5 + 40)
            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 4, Y5 + 40, X5 + LINE7 + LINE10 + 8, Y5 - 2)
            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 8, Y5 - 2, X5 + LINE7 + LINE11 + 16, Y5 - 2)
            Y5 = Y5 + 44
            ' In the numeric Γ line, PR(317) fills the W places, PR(41) the B places and PR(43)
            ' the rw place. LINE10 to LINE14 are widths of growing prefixes of the whole line, so
            ' each fragment starts where the text before it would end.
            LINE8 = CInt(.MeasureString(" " + PR(317) + " ", FONTAP).Width)
            LINE9 = CInt(.MeasureString(" 3.14 × " + PR(317) + " ", FONTAP).Width)
            LINE10 = CInt(.MeasureString("Γ ＝ " + PR(317) + "× { 1 + 7 ×      ", FONTAP).Width + 8)
            LINE11 = LINE10 + 12
            LINE12 = CInt(.MeasureString("Γ ＝ " + PR(317) + "× { 1 + 7 ×       2× " + PR(317) + "  ", FONTAP).Width)
            LINE13 = CInt(.MeasureString("Γ ＝ " + PR(317) + "× { 1 + 7 ×       2× " + PR(317) + "   × COS ( ", FONTAP).Width)
            LINE14 = CInt(.MeasureString("Γ ＝ " + PR(317) + "× { 1 + 7 ×       2× " + PR(317) + "   × COS ( 3.14×" + PR(317) + " ", FONTAP).Width)
            LINE15 = CInt(.MeasureString(" 2× " + PR(317) + " ", FONTAP).Width)
            .DrawString(PR(317), FONTAP, Brushes.Black, X5 + LINE7 + (LINE8 / 2), Y5, stringFormat01)
            .DrawString(PR(43), FONTAP, Brushes.Black, X5 + LINE11 + (LINE15 / 2), Y5, stringFormat01)
            .DrawString("3.14×" + PR(317), FONTAP, Brushes.Black, X5 + LINE13 + (LINE9 / 2), Y5, stringFormat01)
            .DrawString("＝ ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 10)
            .DrawString(" × { 1 + 7 ×  ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8, Y5 + 10)
            .DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE12, Y5 + 10)
            .DrawString(" )  }", FONTAP, Brushes.Black, X5 + LINE14 + 10, Y5 + 10)
            .DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8, Y5 + 18)
            .DrawLine(Pens.Black, X5 + LINE11 - 2, Y5 + 18, X5 + LINE12 + 2, Y5 + 18)
            .DrawLine(Pens.Black, X5 + LINE13, Y5 + 18, X5 + LINE14 + 8, Y5 + 18)
            .DrawString(PR(41), FONTAP, Brushes.Black, X5 + LINE7 + (LINE8 / 2), Y5 + 20, stringFormat01)
            .DrawString(" 2× " + PR(317), FONTAP, Brushes.Black, X5 + LINE11 + (LINE15 / 2), Y5 + 20, stringFormat01)
            .DrawString(" 2× " + PR(41) + " ", FONTAP, Brushes.Black, X5 + LINE13 + (LINE9 / 2), Y5 + 20, stringFormat01)
            .DrawLine(Pens.Black, X5 + LINE10, Y5 + 36, X5 + LINE10 + 4, Y5 + 40)
            .DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 40, X5 + LINE10 + 8, Y5 - 2)
            .DrawLine(Pens.Black, X5 + LINE10 + 8, Y5 - 2, X5 + LINE14 + 16, Y5 - 2)
            ' SYUSEI2 above 1 prints PR(318) with '＞ 1.00' and a line stating that Γ is taken as
            ' PR(316) because Γ≦1; otherwise only PR(318) is printed. The longer case moves Y5 96
            ' px instead of 76.
            If SYUSEI2 <= 1 Then GoTo LINE_1300
            .DrawString("＝ " + PR(318) + " ＞ 1.00  ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)
            .DrawString("完全貫入井戸に対する不完全貫入井戸の補正係数 Γ≦１ より Γ ＝ " + PR(316) + " とする", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 64)
            Y5 = Y5 + 96
            GoTo LINE_1302
LINE_1300:
            .DrawString("＝ " + PR(318), FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)
            Y5 = Y5 + 76
LINE_1302:
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
            .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
            ' TIKA=1 describes B as the thickness of a confined aquifer and other values as
            ' aquifer thickness; both branches print the same W description.
            If TIKA = 1 Then
                .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)
            Else
                .DrawString("：帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)
            End If
            .DrawString("ｒw", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
            If TIKA = 1 Then
                .DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                .DrawString("：井戸の帯水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
            Else
                .DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                .DrawString("：井戸の帯水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
            End If
            Y5 = Y5 + 40
LINE_1301:
LINE_1600:
        End With
    End Sub

End Class
