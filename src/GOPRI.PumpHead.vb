' Renders one printed page of a report checking a lifting pump's head, setting out the
' straight-pipe head loss calculation as typeset formulas. The PrintPage handler draws the shared
' page furniture, then moves a vertical cursor Y5 down the page through flow velocity, friction
' coefficient, loss per metre and total straight-pipe loss, and ends with a symbol legend. Values
' arrive preformatted in the shared PR string array, with SE supplying numbers, while PTEXT and
' the LINE width fields are scratch state reused by every block. Each fraction's strings are
' measured before it is drawn, since its x positions are sums of those widths.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument27_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument27.PrintPage
        Dim g As Graphics = e.Graphics

        ' PNO is form-level state, so it keeps counting across successive PrintPage events of one
        ' print job.
        PNO = PNO + 1
        PrintArea(g)                            '' 印刷枠
        DateTime(g)                             '' 日時
        PageNomber(g)                           '' ページナンバー
        PageFootor(g)                           '' 右フッダー

        ' Str gives non-negative values a leading space; the number sits near the bottom edge at y
        ' 1100 as the page-break marker noted beside it.
        g.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20.0F, 1100.0F)  '' 改ページ用


        Y5 = 100
        X5 = 350

        g.DrawString("  2.　揚水ポンプ揚程の照査", FONTAP, Brushes.Black, 116, Y5)
        g.DrawString("   1)　損失水頭の計算", FONTAP, Brushes.Black, 116, Y5 + 32)
        SNO = 1
        g.DrawString("  　(1)　直管", FONTAP, Brushes.Black, 116, Y5 + 64)
        ' From here Y5 is the top of each formula row: the numerator is drawn at Y5, the left-hand
        ' side at Y5 + 8, and the bar and denominator at Y5 + 16.
        X5 = 188: Y5 = 196: X6 = 312

        PTEXT(3) = "Ｖ"
        PTEXT(4) = "Ｖ ＝ "
        PTEXT(5) = " 60 × ( π・Ｄ "
        PTEXT(6) = " 60 × ( π・Ｄ2／４ ) "
        PTEXT(7) = " 60 × ( π× " & PR(144) & "  ／４ )"
        PTEXT(8) = "＝  " & PR(142) & " ｍ/sec"
        ' PTEXT(9) is the denominator only up to the diameter value, measured solely to place the
        ' superscript 2 right after that value.
        PTEXT(9) = " 60 × ( π× " & PR(144) & " "
        PTEXT(10) = Format(SE(53), "##,##0.00000")

        ' LINE9, one digit's width, serves as a small gap in the position sums below.
        LINE1 = g.MeasureString(PTEXT(4), FONTAP).Width
        LINE2 = g.MeasureString(PTEXT(5), FONTAP).Width
        LINE3 = g.MeasureString(PTEXT(6), FONTAP).Width
        LINE4 = g.MeasureString(PTEXT(7), FONTAP).Width
        LINE5 = g.MeasureString(PTEXT(8), FONTAP).Width
        LINE6 = g.MeasureString(PTEXT(9), FONTAP).Width
        LINE9 = g.MeasureString("1", FONTAP).Width
        LINE10 = g.MeasureString(PTEXT(3), FONTAP).Width

        ' The numerator's x is the midpoint of the symbolic denominator's span, so qb sits over
        ' the middle of the fraction.
        g.DrawString(" qb ", FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE3 / 2, Y5, stringFormat01)
        g.DrawString("Ｖ ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
        g.DrawString(" 60 × ( π・Ｄ  ／ ４ )", FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE3 / 2, Y5 + 16, stringFormat01)
        ' LINE2 spans the denominator up to Ｄ, so the superscript lands in the two spaces left
        ' after Ｄ in the string drawn above.
        g.DrawString("2", FONTMP, Brushes.Black, X5 + LINE1 + LINE9 + LINE2 - 2, Y5 + 14, stringFormat03)
        g.DrawLine(Pens.Black, X5 + LINE1, Y5 + 16, X5 + LINE1 + LINE3 + LINE9 + 15, Y5 + 16)


        Y5 = Y5 + 48
        ' The substituted row puts SE(53), formatted to five decimals, over the denominator with
        ' PR(144) in the Ｄ slot; the bar length follows LINE4, that filled-in denominator's width.
        g.DrawString(PTEXT(10), FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE4 / 2, Y5, stringFormat01)
        g.DrawString("＝ ", FONTAP, Brushes.Black, X5 + LINE10, Y5 + 8)
        g.DrawLine(Pens.Black, X5 + LINE1, Y5 + 16, X5 + LINE1 + LINE9 + LINE4 + 10, Y5 + 16)
        g.DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE1 + LINE9, Y5 + 16, stringFormat03)
        g.DrawString("2", FONTMP, Brushes.Black, X5 + LINE1 + LINE9 + LINE6 + 1, Y5 + 14, stringFormat03)
        ' The result sits 48 below the row top and Y5 then moves 80, so each fraction block takes
        ' 80 units of height.
        g.DrawString(PTEXT(8), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 48)


        Y5 = Y5 + 80

        ' When SE(10) is 0 the coefficient is printed as formula, substitution and result over two
        ' lines (64 units); otherwise only PR(184) is printed (32 units). From Y5 = 324 the next
        ' block starts at 388 or 356.
        If SE(10) = 0 Then
            PTEXT(4) = "ｆ0 ＝ (0.02＋0.0005／D)×α ＝ ( 0.02 ＋ 0.0005 ／" & PR(144) & " )×　1.5"
            PTEXT(5) = "    ＝ " & PR(184)
            g.DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
            g.DrawString(PTEXT(5), FONTAP, Brushes.Black, X5, Y5 + 32)
            Y5 = Y5 + 64
        Else
            PTEXT(4) = "ｆ0 ＝ " & PR(184)
            g.DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
            Y5 = Y5 + 32
        End If

        X6 = 318

        PTEXT(3) = "hf0"
        PTEXT(4) = "hf0 ＝ｆ0 ・"
        PTEXT(5) = " V2 "
        PTEXT(6) = " L0 "
        PTEXT(7) = "＝ " & PR(184) & " × "
        ' In the substituted row the L0 slot holds the fixed text 1.000, while PR(144) fills the D
        ' slot below it.
        PTEXT(8) = " 1.000 "
        PTEXT(9) = " " & PR(142) & " "
        PTEXT(10) = " " & PR(144) & " "
        PTEXT(11) = " 2 × 9.8 "
        PTEXT(12) = "＝ " & PR(155) & " ｍ"

        LINE1 = g.MeasureString(PTEXT(4), FONTAP).Width
        LINE2 = g.MeasureString(PTEXT(5), FONTAP).Width
        LINE3 = g.MeasureString(PTEXT(6), FONTAP).Width
        LINE4 = g.MeasureString(PTEXT(7), FONTAP).Width
        LINE5 = g.MeasureString(PTEXT(8), FONTAP).Width
        LINE6 = g.MeasureString(PTEXT(9), FONTAP).Width
        LINE7 = g.MeasureString(PTEXT(10), FONTAP).Width
        LINE8 = g.MeasureString(PTEXT(11), FONTAP).Width
        LINE9 = g.MeasureString("1", FONTAP).Width
        LINE10 = g.MeasureString(PTEXT(3), FONTAP).Width
        LINE11 = g.MeasureString("12", FONTAP).Width

        ' Two fractions stand side by side: L0 over D starts at LINE1 after the left-hand side,
        ' and V² over 2g starts a LINE9 gap plus LINE3 further right.
        g.DrawString(" L0 ", FONTAP, Brushes.Black, X5 + LINE1 + LINE3 / 2, Y5, stringFormat01)
        g.DrawString(" V", FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE3 + LINE9 + LINE2 / 2, Y5, stringFormat01)
        g.DrawString("2", FONTMP, Brushes.Black, X5 + LINE1 + LINE9 + LINE3 + LINE9 + LINE2 - 4, Y5 - 2, stringFormat03)
        g.DrawString("hf0 ＝ｆ0 ・  　　　 ・", FONTAP, Brushes.Black, X5, Y5 + 8)
        g.DrawString(" D ", FONTAP, Brushes.Black, X5 + LINE1 + LINE3 / 2, Y5 + 16, stringFormat01)
        g.DrawString(" 2g", FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE3 + LINE9 + LINE2 / 2, Y5 + 16, stringFormat01)
        g.DrawLine(Pens.Black, X5 + LINE1 + 0, Y5 + 16, X5 + LINE1 + LINE9 + LINE3 - 2, Y5 + 16)
        g.DrawLine(Pens.Black, X5 + LINE1 + LINE9 + LINE3 + LINE9, Y5 + 16, X5 + LINE1 + LINE9 + LINE3 + LINE9 + LINE2 + 6, Y5 + 16)

        Y5 = Y5 + 48
        ' LINE11, two digits wide, spaces the substituted fractions after the leading "＝
        ' coefficient ×" text measured as LINE4.
        g.DrawString(PTEXT(8), FONTAP, Brushes.Black, X5 + LINE4 + LINE11 + LINE9 + LINE7 / 2, Y5, stringFormat01)
        g.DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + LINE4 + LINE11 + LINE11 + LINE7 + LINE11 + 2 + LINE8 / 2, Y5, stringFormat01)
        g.DrawString("2", FONTMP, Brushes.Black, X5 + LINE4 + LINE11 + LINE11 + LINE7 + LINE11 + LINE8 - 8, Y5 - 2, stringFormat03)
        g.DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 8)
        g.DrawString(" × ", FONTAP, Brushes.Black, X5 + LINE10 + LINE4 + LINE7 + LINE9, Y5 + 8)
        g.DrawString(PTEXT(10), FONTAP, Brushes.Black, X5 + LINE4 + LINE11 + LINE9 + LINE7 / 2, Y5 + 16, stringFormat01)
        g.DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + LINE4 + LINE11 + LINE11 + LINE7 + LINE11 + 2 + LINE8 / 2, Y5 + 16, stringFormat01)
        g.DrawLine(Pens.Black, X5 + LINE4 + LINE11 + LINE9, Y5 + 16, X5 + LINE4 + LINE11 + LINE7 + LINE11, Y5 + 16)
        g.DrawLine(Pens.Black, X5 + LINE4 + LINE11 + LINE11 + LINE11 + 2 + LINE7, Y5 + 16, X5 + LINE4 + LINE11 + LINE7 + LINE11 + LINE11 + LINE8 + 6, Y5 + 16)

        g.DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 48)

        Y5 = Y5 + 80

        X6 = 318

        PTEXT(3) = "Hf0"
        PTEXT(4) = "Hf0 ＝ hf0 × ( SH ＋ Ls ) "
        ' Hf0 is shown as the per-metre loss PR(155) times the sum of two lengths; only
        ' preformatted strings are printed, and nothing is computed here.
        PTEXT(5) = "＝ " & PR(155) & " × ( " & PR(181) & " ＋ " & PR(145) & " )"
        PTEXT(6) = "＝ " & PR(160) & " ｍ"
        LINE10 = g.MeasureString(PTEXT(3), FONTAP).Width
        g.DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
        g.DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 32)
        g.DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)

        Y5 = Y5 + 96

        g.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
        ' Legend symbols are drawn at x 255 with stringFormat02 and their descriptions start at x
        ' 258, each entry 20 units below the previous one.
        g.DrawString("ｆ0", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
        g.DrawString("：直管の損失係数", FONTAP, Brushes.Black, 258, Y5)

        ' The Ｄ and α entries appear only when SE(10) is 0, matching the expanded coefficient
        ' formula; either branch leaves Y5 at the row for Ｖ.
        If SE(10) = 0 Then
            g.DrawString("Ｄ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            g.DrawString("：管径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
            g.DrawString("α", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            g.DrawString("：経年変化による増加率", FONTAP, Brushes.Black, 258, Y5 + 40)
            Y5 = Y5 + 60
        Else
            Y5 = Y5 + 20
        End If


        g.DrawString("Ｖ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
        g.DrawString("：管内流速（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5)
        g.DrawString("ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
        g.DrawString("：ウエル１本の必要揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 20)
        g.DrawString("ｈf0", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
        g.DrawString("：直管１ｍ当りの損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
        g.DrawString("Ｌ0", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
        g.DrawString("：直管長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
        g.DrawString("ｇ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
        g.DrawString("：重力加速度　9.8（ｍ/sec2）", FONTAP, Brushes.Black, 258, Y5 + 80)
        g.DrawString("Ｈf0", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
        g.DrawString("：直管の損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)
        g.DrawString("ＳH", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
        g.DrawString("：揚水管長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)
        g.DrawString("Ｌｓ", FONTAP, Brushes.Black, 255, Y5 + 140, stringFormat02)
        g.DrawString("：排水管直管長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 140)

    End Sub

End Class
