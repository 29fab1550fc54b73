' Lays out two pages of a deep-well dewatering report with GDI+ calls. PrintDocument8 prints
' section 2, the pumping capacity of one well: when D(0) is 1 it uses the Sichardt form, and
' otherwise the Theis form with u and W(u) worked out inline. PrintDocument19 prints section 3:
' the required well count n = f·Qo/q and the total discharge Qw = nd × q, with the wording and
' numbers chosen by GUN (group or single well) and D(0). Both pages read pre-formatted strings
' from PR and raw values from C, U, T and HTAN, which must already hold values. They reuse the
' class-level scratch fields X5, Y5, X6, LINE1, LINE2, PTEXT and DAT1, so no value in those fields
' survives from one page to the next.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a single page, because HasMorePages is never set and so stays False. The page
    ''' counter and the shared header and footer helpers run first, and then the body is drawn in
    ''' absolute page units.
    ''' </summary>
    Private Sub PrintDocument8_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument8.PrintPage
        ' The counter is raised before PageNomber runs, so that helper sees this page's number.
        PNO += 1
        PrintArea(e.[Graphics])
        DateTime(e.[Graphics])
        PageNomber(e.[Graphics])
        PageFootor(e.[Graphics])
        With e.[Graphics]
            ' Str puts a leading space before non-negative numbers, so BPNON is printed slightly
            ' indented at the bottom-left.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20.0!, 1100.0!)
            .DrawString("  2.　ディープウエル１本当りの可能揚水量", FONTAP, Brushes.Black, 116.0!, 100.0!)
            ' D(0) picks the formula: 1 selects the Sichardt derivation, and any other value falls
            ' through to the Theis derivation below.
            If D(0) = 1 Then
                .DrawString("       ディープウエル１本当りの揚水できる揚水量は、シーハルトの式により求める。", FONTAP, Brushes.Black, 116.0!, 132.0!)
                ' X5 and Y5 anchor the symbolic formula line. X6 is the left end of a hand-drawn
                ' square-root sign, drawn because the font has no radical spanning "k over 15".
                X5 = 332
                Y5 = 164
                X6 = 318
                .DrawString("ｋ", FONTAP, Brushes.Black, X5, Y5)
                .DrawString("１５", FONTAP, Brushes.Black, X5 + 8, Y5 + 16, stringFormat01)
                ' The three strokes form the root sign: a short tick, a rising stroke, and an
                ' overline up to X6+32. The line at Y5+16 is the fraction bar, with "15" drawn
                ' beneath it.
                .DrawLine(Pens.Black, X6, Y5 + 11, X6 + 4, Y5 + 14)
                .DrawLine(Pens.Black, X6 + 4, Y5 + 14, X6 + 8, Y5)
                .DrawLine(Pens.Black, X6 + 8, Y5, X6 + 32, Y5)
                .DrawLine(Pens.Black, X6, Y5 + 16, X6 + 40, Y5 + 16)
                X5 = 188
                .DrawString("ｑo ＝２π・ＦＬ・ｒｗ           ×６０", FONTAP, Brushes.Black, X5, Y5 + 8)
                PTEXT(9) = "＝　2×3.14×" + PR(44) + "×" + PR(43) + "×"
                PTEXT(10) = Format(C(15), "＝  ###,###,##0.000 m /min")
                LINE1 = .MeasureString(PTEXT(10), FONTAP).Width - 40.0!
                LINE2 = CInt(.MeasureString(PTEXT(9), FONTAP).Width)
                Y5 = 212
                ' The numeric root sign starts right after the substituted expression. For
                ' example, if PTEXT(9) measures 150 wide, X6 is 362 and the value is drawn at 378.
                X6 = 212 + LINE2
                ' K1 is the value shown under the root sign. For C(8) = 0.0006, K1 = 0.00001, and
                ' the ten-decimal format prints 0.0000100000.
                K1 = C(8) / 60.0#
                DAT1 = Format(K1, "###,##0.0000000000")
                .DrawString(DAT1, FONTAP, Brushes.Black, X6 + 16, Y5)
                .DrawLine(Pens.Black, X6, Y5 + 11, X6 + 4, Y5 + 14)
                .DrawLine(Pens.Black, X6 + 4, Y5 + 14, X6 + 8, Y5)
                .DrawLine(Pens.Black, X6 + 8, Y5, X6 + 120, Y5)
                .DrawLine(Pens.Black, X6, Y5 + 16, X6 + 124, Y5 + 16)
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + 24, Y5 + 8)
                .DrawString(" × 60", FONTAP, Brushes.Black, X6 + 128, Y5 + 8)
                .DrawString("15", FONTAP, Brushes.Black, X6 + 60, Y5 + 16, stringFormat01)
                .DrawString(PTEXT(10), FONTAP, Brushes.Black, X5 + 24, Y5 + 48)
                .DrawString("3", FONTMP, Brushes.Black, X5 + 21 + LINE1, Y5 + 46)
                ' C(7) = 1 prints the note that well loss and interference are not considered. Any
                ' other value prints the note that they are.
                If C(7) = 1 Then
                    DAT1 = "尚、ここでは井戸損失と井戸相互間干渉による揚水量の低減は考慮しないものとする。"
                Else
                    DAT1 = "尚、ここでは井戸損失と井戸相互間干渉による揚水量の低減を考慮する。"
                End If
                .DrawString(DAT1, FONTAP, Brushes.Black, 148.0!, Y5 + 80)
                X5 = 188
                Y5 = 324
                ' The reduced yield is the efficiency times the base yield. The operands come from
                ' PR(45) and PR(121), and the result comes from C(20), so the displayed product is
                ' not recomputed here.
                PTEXT(11) = "ｑ   ＝　ξ × ｑo ＝　" + PR(45) + " × " + PR(121)
                PTEXT(12) = Format(C(20), "＝  ###,###,##0.000 m /min")
                LINE1 = .MeasureString(PTEXT(12), FONTAP).Width - 40.0!
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + 0, Y5)
                .DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + 24, Y5 + 32)
                .DrawString("3", FONTMP, Brushes.Black, X5 + 21 + LINE1, Y5 + 30)
                .DrawString("ここに、", FONTAP, Brushes.Black, 184.0!, Y5 + 64)
                ' The symbol column is right-edged near x = 255 with stringFormat02, and each
                ' description starts at 258. Rows are 20 units apart.
                .DrawString("ｑ", FONTAP, Brushes.Black, 255.0!, Y5 + 64, stringFormat02)
                .DrawString("：ディープウエル１本当りの可能揚水量（m3/min）", FONTAP, Brushes.Black, 258.0!, Y5 + 64)
                .DrawString("FL", FONTAP, Brushes.Black, 255.0!, Y5 + 84, stringFormat02)
                .DrawString("：仮定フィルター長（ｍ）", FONTAP, Brushes.Black, 258.0!, Y5 + 84)
                .DrawString("ｒｗ", FONTAP, Brushes.Black, 255.0!, Y5 + 104, stringFormat02)
                .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258.0!, Y5 + 104)
                .DrawString("ｋ", FONTAP, Brushes.Black, 255.0!, Y5 + 124, stringFormat02)
                .DrawString("：透水係数（ｍ/sec）", FONTAP, Brushes.Black, 258.0!, Y5 + 124)
                .DrawString("ξ", FONTAP, Brushes.Black, 255.0!, Y5 + 144, stringFormat02)
                .DrawString("：井戸効率", FONTAP, Brushes.Black, 258.0!, Y5 + 144)
            Else
                U1 = U(3) ^ 2 * U(8) / (4.0# * T(19) * U(9))
                ' W(u) is taken as ln(2.25/(4u)), the Cooper–Jacob small-u form. For u = 0.01,
                ' 2.25/0.04 = 56.25 and the log is about 4.03. A non-positive u makes the log NaN
                ' or infinite.
                Q11 = Math.Log(2.25 / (4.0# * U1))
                ' The formatted W(u) is stored in PR(750) so that PTEXT(10) below can show it in
                ' the denominator.
                PR(750) = Format(Q11, "###,###,##0.000000")
                .DrawString("       ディープウエル１本当りの揚水できる揚水量は、タイスの式により求める。", FONTAP, Brushes.Black, 116.0!, 132.0!)
                X5 = 188
                Y5 = 80
                PTEXT(9) = PR(399) + " × " + PR(54)
                ' 0.0796 is 1/(4π), so the printed fraction T·sw / (0.0796·W(u)) is the Theis
                ' yield 4π·T·sw / W(u).
                PTEXT(10) = "0.0796 × " + PR(750)
                PTEXT(11) = Format(U(17), "＝  ###,###,##0.000 m /min")
                LINE1 = CInt(.MeasureString(PTEXT(9), FONTAP).Width)
                LINE2 = CInt(.MeasureString(PTEXT(11), FONTAP).Width)
                .DrawString(" Ｔ・ｓｗ", FONTAP, Brushes.Black, X5 + 92, Y5 + 84, stringFormat01)
                .DrawString("ｑo  ＝", FONTAP, Brushes.Black, X5, Y5 + 92)
                .DrawString(" 0.0796Ｗ(u)", FONTAP, Brushes.Black, X5 + 92, Y5 + 100, stringFormat01)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 100, X5 + 138, Y5 + 100)
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + 52 + LINE1 / 2.0#, Y5 + 132, stringFormat01)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 140)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 148, X5 + 50 + LINE1, Y5 + 148)
                .DrawString(PTEXT(10), FONTAP, Brushes.Black, X5 + 52 + LINE1 / 2.0#, Y5 + 148, stringFormat01)
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + 24, Y5 + 180)
                .DrawString("3", FONTMP, Brushes.Black, X5 - 20 + LINE2, Y5 + 176)
                Y5 = 292
                PTEXT(12) = PR(53) + "   ×" + PR(58)
                PTEXT(13) = "4 × " + PR(399) + " × " + PR(59)
                ' Scientific format is used because u is usually far below 1, and fixed decimals
                ' would print it as zeros.
                PTEXT(14) = Format(U1, "＝  0.00000000e+00")
                LINE1 = CInt(.MeasureString(PTEXT(13), FONTAP).Width)
                LINE2 = CInt(.MeasureString(PR(248), FONTAP).Width)
                .DrawString("ｒw  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + 74, Y5 - 2)
                .DrawString("ｕ　 ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)
                .DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + 52 + LINE1 / 2.0#, Y5 + 48, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + 76 + LINE2, Y5 + 46)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 56)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 52 + LINE1, Y5 + 64)
                .DrawString(PTEXT(13), FONTAP, Brushes.Black, X5 + 52 + LINE1 / 2.0#, Y5 + 64, stringFormat01)
                .DrawString(PTEXT(14), FONTAP, Brushes.Black, X5 + 24, Y5 + 96)
                ' U(6) plays the same role for the Theis branch that C(7) plays for the Sichardt
                ' branch.
                If U(6) = 1 Then
                    DAT1 = "尚、ここでは井戸損失と井戸相互間干渉による揚水量の低減は考慮しないものとする。"
                Else
                    DAT1 = "尚、ここでは井戸損失と井戸相互間干渉による揚水量の低減を考慮する。"
                End If
                .DrawString(DAT1, FONTAP, Brushes.Black, 148.0!, Y5 + 128)
                X5 = 188
                Y5 = 452
                PTEXT(15) = "ｑ   ＝　ξ × ｑo ＝　" + PR(56) + " × " + PR(251)
                PTEXT(16) = Format(U(22), "＝  ###,###,##0.000 m  /min")
                LINE1 = .MeasureString(PTEXT(16), FONTAP).Width
                .DrawString(PTEXT(15), FONTAP, Brushes.Black, X5 + 0, Y5)
                .DrawString(PTEXT(16), FONTAP, Brushes.Black, X5 + 24, Y5 + 32)
                .DrawString("3", FONTMP, Brushes.Black, X5 - 20 + LINE1, Y5 + 30)
                .DrawString("ここに、", FONTAP, Brushes.Black, 184.0!, Y5 + 64)
                .DrawString("ｑ", FONTAP, Brushes.Black, 255.0!, Y5 + 64, stringFormat02)
                .DrawString("：ディープウエル１本当りの可能揚水量（m3/min）", FONTAP, Brushes.Black, 258.0!, Y5 + 64)
                ' The legend here runs to eight rows, from Y5+64 to Y5+224, because the Theis form
                ' has more symbols than the Sichardt one.
                .DrawString("Ｔ", FONTAP, Brushes.Black, 255.0!, Y5 + 84, stringFormat02)
                .DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 258.0!, Y5 + 84)
                .DrawString("ｓｗ", FONTAP, Brushes.Black, 255.0!, Y5 + 104, stringFormat02)
                .DrawString("：ウエル内水位降下（ｍ）", FONTAP, Brushes.Black, 258.0!, Y5 + 104)
                .DrawString("     ｓｗ＝Ｈ－Ｈｘ", FONTAP, Brushes.Black, 255.0!, Y5 + 124)
                .DrawString("Ｗ(u)", FONTAP, Brushes.Black, 255.0!, Y5 + 144, stringFormat02)
                .DrawString("：ｕの井戸関数", FONTAP, Brushes.Black, 258.0!, Y5 + 144)
                .DrawString("ｓ", FONTAP, Brushes.Black, 255.0!, Y5 + 164, stringFormat02)
                .DrawString("：貯留係数", FONTAP, Brushes.Black, 258.0!, Y5 + 164)
                .DrawString("ｔ", FONTAP, Brushes.Black, 255.0!, Y5 + 184, stringFormat02)
                .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 258.0!, Y5 + 184)
                .DrawString("ｒｗ", FONTAP, Brushes.Black, 255.0!, Y5 + 204, stringFormat02)
                .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258.0!, Y5 + 204)
                .DrawString("ξ", FONTAP, Brushes.Black, 255.0!, Y5 + 224, stringFormat02)
                .DrawString("：井戸効率", FONTAP, Brushes.Black, 258.0!, Y5 + 224)
            End If
        End With
    End Sub

    Private Sub PrintDocument19_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument19.PrintPage
        PNO += 1
        PrintArea(e.[Graphics])
        DateTime(e.[Graphics])
        PageNomber(e.[Graphics])
        PageFootor(e.[Graphics])
        With e.[Graphics]
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20.0!, 1100.0!)
            Y5 = 100
            .DrawString("  3.　ディープウエルの必要本数", FONTAP, Brushes.Black, 116.0!, Y5)
            ' GUN = 1 selects the group-well wording. Any other value selects the single-well
            ' wording, and the rest of the text is the same.
            If GUN = 1 Then
                .DrawString("       ディープウエルの必要本数は群井戸としての全必要揚水量をディープウエル１本当りの", FONTAP, Brushes.Black, 116.0!, Y5 + 32)
                .DrawString("     可能揚水量で除して求める。", FONTAP, Brushes.Black, 116.0!, Y5 + 52)
            Else
                .DrawString("       ディープウエルの必要本数は単一井戸としての全必要揚水量をディープウエル１本当りの", FONTAP, Brushes.Black, 116.0!, Y5 + 32)
                .DrawString("     可能揚水量で除して求める。", FONTAP, Brushes.Black, 116.0!, Y5 + 52)
            End If
            Y5 = 172
            ' The initial-pumping safety factor comes from C(10) for Sichardt or U(10) for Theis.
            ' Only a factor above 1 adds the two-line note.
            If D(0) = 1 Then
                If C(10) > 1 Then
                    DAT1 = "     計算値の" + PR(48) + "倍を総揚水量とする。"
                    .DrawString("       尚、揚水の初期段階に於いては、定常状態より揚水量が多くなることを考慮して、", FONTAP, Brushes.Black, 116.0!, Y5)
                    .DrawString(DAT1, FONTAP, Brushes.Black, 116.0!, Y5 + 20)
                    ' With the note, the formula block moves down from 172 to 224, so it starts 52
                    ' units lower.
                    Y5 = 224
                End If
            ElseIf U(10) > 1 Then
                DAT1 = "     計算値の" + PR(60) + "倍を総揚水量とする。"
                .DrawString("       尚、揚水の初期段階に於いては、定常状態より揚水量が多くなることを考慮して、", FONTAP, Brushes.Black, 116.0!, Y5)
                .DrawString(DAT1, FONTAP, Brushes.Black, 116.0!, Y5 + 20)
                Y5 = 224
            End If
            X5 = 188
            X6 = 228
            ' PTEXT(13) is the numerator f × Qo, built from PR(48) or PR(60) by formula. Qo comes
            ' from PR(120) or PR(250) for group wells, and PR(87) for a single well. PTEXT(14) is
            ' the count taken from C(16), U(18) or HTAN(6).
            If GUN = 1 Then
                If D(0) = 1 Then
                    PTEXT(13) = PR(48) + " × " + PR(120)
                    LINE1 = .MeasureString(PTEXT(13), FONTAP).Width - .MeasureString(PR(120), FONTAP).Width + 42.0!
                    PTEXT(14) = Format(C(16), "＝  ###,##0.000 本")
                Else
                    PTEXT(13) = PR(60) + " × " + PR(250)
                    LINE1 = .MeasureString(PTEXT(13), FONTAP).Width - .MeasureString(PR(250), FONTAP).Width + 42.0!
                    PTEXT(14) = Format(U(18), "＝  ###,##0.000 本")
                End If
            ElseIf D(0) = 1 Then
                PTEXT(13) = PR(48) + " × " + PR(87)
                LINE1 = .MeasureString(PTEXT(13), FONTAP).Width - .MeasureString(PR(120), FONTAP).Width + 42.0!
                PTEXT(14) = Format(HTAN(6), "＝  ###,##0.000 本")
            Else
                PTEXT(13) = PR(60) + " × " + PR(87)
                LINE1 = .MeasureString(PTEXT(13), FONTAP).Width - .MeasureString(PR(250), FONTAP).Width + 42.0!
                PTEXT(14) = Format(HTAN(6), "＝  ###,##0.000 本")
            End If
            .DrawString("ｆ・Ｑｏ", FONTAP, Brushes.Black, X6 + 32, Y5, stringFormat01)
            .DrawString(PTEXT(13), FONTAP, Brushes.Black, X6 + 90, Y5)
            .DrawString("ｎ   ＝", FONTAP, Brushes.Black, X5, Y5 + 8)
            .DrawString("＝", FONTAP, Brushes.Black, X5 + 104, Y5 + 8)
            LINE2 = .MeasureString(PTEXT(13), FONTAP).Width
            .DrawLine(Pens.Black, X5 + 42, Y5 + 16, X5 + 102, Y5 + 16)
            .DrawLine(Pens.Black, X6 + 86, Y5 + 16, X6 + 86 + LINE2, Y5 + 16)
            .DrawString("ｑ", FONTAP, Brushes.Black, X6 + 32, Y5 + 16, stringFormat01)
            ' The denominator q and the nd sentence in DAT1 come from the same branch. PR(128)
            ' gives the placed count for Sichardt and PR(258) for Theis.
            If GUN = 1 Then
                If D(0) = 1 Then
                    .DrawString(PR(126), FONTAP, Brushes.Black, X6 + 90 + LINE2 / 2.0#, Y5 + 16, stringFormat01)
                    DAT1 = "     は、ｎｄ＝" + PR(128) + "本とする。"
                Else
                    .DrawString(PR(256), FONTAP, Brushes.Black, X6 + 90 + LINE2 / 2.0#, Y5 + 16, stringFormat01)
                    DAT1 = "     は、ｎｄ＝" + PR(258) + "本とする。"
                End If
            ElseIf D(0) = 1 Then
                .DrawString(PR(90), FONTAP, Brushes.Black, X6 + 90 + LINE2 / 2.0#, Y5 + 16, stringFormat01)
                DAT1 = "     は、ｎｄ＝" + PR(128) + "本とする。"

            Else
                .DrawString(PR(256), FONTAP, Brushes.Black, X6 + 90 + LINE2 / 2.0#, Y5 + 16, stringFormat01)
                DAT1 = "     は、ｎｄ＝" + PR(258) + "本とする。"
            End If
            .DrawString(PTEXT(14), FONTAP, Brushes.Black, X5 + 24, Y5 + 48)
            ' The text below is placed relative to Y5. With no safety note, the paragraph starts
            ' at 252 and the Qw line at 324. With the note, they start at 304 and 376.
            Y5 += 80
            .DrawString("       ディープウエルの必要本数は上記のようになるが、この必要本数に対して、配置本数", FONTAP, Brushes.Black, 116.0!, Y5)
            .DrawString(DAT1, FONTAP, Brushes.Black, 116.0!, Y5 + 20)
            .DrawString("       したがって、配置したディープウエルによる総揚水量は次のようになる。", FONTAP, Brushes.Black, 116.0!, Y5 + 40)
            ' For group wells, Qw comes from C(26) or U(30). For a single well, it comes from
            ' HTAN(10) under either formula, and only the nd and q strings differ.
            If GUN = 1 Then
                If D(0) = 1 Then
                    PTEXT(15) = "Ｑｗ＝　nd × ｑ ＝　" + PR(128) + " × " + PR(126)
                    PTEXT(16) = Format(C(26), "＝  ###,###,##0.000 m  /min")
                Else
                    PTEXT(15) = "Ｑｗ＝　nd × ｑ ＝　" + PR(258) + " × " + PR(256)
                    PTEXT(16) = Format(U(30), "＝  ###,###,##0.000 m  /min")
                End If
            Else
                If D(0) = 1 Then
                    PTEXT(15) = "Ｑｗ＝　nd × ｑ ＝　" + PR(128) + " × " + PR(90)
                    PTEXT(16) = Format(HTAN(10), "＝  ###,###,##0.000 m  /min")
                Else
                    PTEXT(15) = "Ｑｗ＝　nd × ｑ ＝　" + PR(258) + " × " + PR(90)
                    PTEXT(16) = Format(HTAN(10), "＝  ###,###,##0.000 m  /min")
                End If
            End If

            LINE1 = CInt(.MeasureString(PTEXT(16), FONTAP).Width)
            Y5 += 72
            .DrawString(PTEXT(15), FONTAP, Brushes.Black, X5 + 0, Y5)
            .DrawString(PTEXT(16), FONTAP, Brushes.Black, X5 + 24, Y5 + 32)
            .DrawString("3", FONTMP, Brushes.Black, X5 - 20 + LINE1, Y5 + 30)
            ' The legend explains the symbols of both equations on this page, in six rows 20 units
            ' apart.
            .DrawString("ここに、", FONTAP, Brushes.Black, 184.0!, Y5 + 64)
            .DrawString("ｎ", FONTAP, Brushes.Black, 255.0!, Y5 + 64, stringFormat02)
            .DrawString("：ディープウエルの必要本数（本）", FONTAP, Brushes.Black, 258.0!, Y5 + 64)
            .DrawString("ｎｄ", FONTAP, Brushes.Black, 255.0!, Y5 + 84, stringFormat02)
            .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258.0!, Y5 + 84)
            .DrawString("ｑ", FONTAP, Brushes.Black, 255.0!, Y5 + 104, stringFormat02)
            .DrawString("：ディープウエル１本当りの可能揚水量（m3/min）", FONTAP, Brushes.Black, 258.0!, Y5 + 104)
            .DrawString("Ｑｏ", FONTAP, Brushes.Black, 255.0!, Y5 + 124, stringFormat02)
            .DrawString("：掘削部全体の必要揚水量（m3/min）", FONTAP, Brushes.Black, 258.0!, Y5 + 124)
            .DrawString("Ｑｗ", FONTAP, Brushes.Black, 255.0!, Y5 + 144, stringFormat02)
            .DrawString("：ディープウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258.0!, Y5 + 144)
            .DrawString("ｆ", FONTAP, Brushes.Black, 255.0!, Y5 + 164, stringFormat02)
            .DrawString("：初期揚水を考慮した安全率", FONTAP, Brushes.Black, 258.0!, Y5 + 164)
        End With
    End Sub

End Class
