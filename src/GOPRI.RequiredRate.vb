' Draws the printed page for section (3), the pumping rate needed for the whole excavation, each
' time PrintDocument35 raises PrintPage. The handler advances the shared page counter and draws
' the common frame, print time, page number and footer. It then lays out a title, a method
' sentence, the formula in symbols, the same formula with numbers, and a legend of symbols. Shared
' flags D(0), GUN, C(0), SISUI, IDO and TEKIYOU choose which variant is drawn. Every vertical
' position goes through the shared cursor Y5, and MeasureString widths place fraction bars, small
' superscripts and root signs. From where the text ends it sets GRAPPATH, PLANX, PLANY and Y6,
' calls VIEW1, and captions the figure.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' HasMorePages is never set, so it keeps its default False and each print run of
    ''' PrintDocument35 ends after this one page. PNO is only incremented here, never reset, so its
    ''' starting value must be set before printing.
    ''' </summary>
    Private Sub PrintDocument35_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument35.PrintPage

        '頁
        PNO = PNO + 1

        'エリア
        PrintArea(e.Graphics)

        '現在の印刷時間
        DateTime(e.Graphics)
        '頁
        PageNomber(e.Graphics)
        ' These run before the body, and PNO has already been incremented above, so PageNomber
        ' prints this page's own number.
        PageFootor(e.Graphics)

        ' draw is only a second name for e.Graphics. The form number BPNON drawn next sits at the
        ' foot of the page (y 1100), and Str puts a leading space before a non-negative number.
        Dim draw As Graphics = e.Graphics

        'テスト用
        '帳票番号
        draw.DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

        '掘削部全体の必要揚水量
        If D(0) = 1 Then

            ' X5 is the left edge of the formulas and Y5 the running vertical cursor. Each block
            ' is drawn at offsets from Y5 and then moves Y5 on, so adding a row means shifting Y5
            ' by the same amount, or later blocks overlap it.
            X5 = 188
            Y5 = 100

            ' GUN = 1 draws the group-of-wells formula with the product of distances x1…xn and the
            ' well count nd. Any other value falls to the single-well formulas that TEKIYOU
            ' chooses.
            If GUN = 1 Then

                ' The title is at Y5 = 100 and the two explanation lines at 132 and 152, offsets
                ' 32 and 52.
                draw.DrawString("   (3)　掘削部全体の必要揚水量(群井戸として)", FONTAP, Brushes.Black, 116, Y5)

                '計画の説明
                draw.DrawString("       掘削部全体を所定の水位低下量にする場合の、井戸全体の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5 + 32)
                draw.DrawString("     各井戸と低下位置の相関関係を元に群井の考えにより計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)

                ' CQW goes through a custom numeric pattern, and the characters outside the digit
                ' pattern are copied literally. For example, CQW = 1234.5 gives '＝  1,234.500 m
                ' /min', where the space after m holds the superscript 3.
                PTEXT(8) = Format(CQW, "＝  ###,###,##0.000 m /min")
                ' LINE1 is that text's width minus 40. The small '3' drawn at X5 + 17 + LINE1 then
                ' sits back from the end of the line, in the gap after 'm', so the unit reads
                ' m³/min.
                LINE1 = draw.MeasureString(PTEXT(8), FONTAP).Width - 40

                ' Starting from 100, Y5 is now 180. The numerator is drawn at Y5, 'Ｑo＝' at Y5 + 8,
                ' and the denominator and bar at Y5 + 16.
                Y5 = Y5 + 80


                ' C(0) = 1 draws the confined-aquifer form with 2π·k·B·(H−h). Any other value
                ' draws π·k·(H²−h²), whose squares are small '2's added afterwards.
                If C(0) = 1 Then

                    ' stringFormat01 is used with x as the centre of the text, as the left edge +
                    ' width/2 offsets elsewhere show. X5 + 164 is the middle of the fixed bar from
                    ' X5 + 46 to X5 + 282, since (46 + 282) / 2 = 164.
                    draw.DrawString("２π・ｋ・Ｂ・（Ｈ－ｈ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
                    draw.DrawString("Ｑo＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)

                    ' SISUI = 1 replaces R with R' (the apparent radius of influence) in the
                    ' formula and legend. Further down it also picks GRAPPATH5 and figure number
                    ' 2.1.3.
                    If SISUI = 1 Then
                        draw.DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        ' LINE3 is the width of 'Ｑo＝ ' plus the denominator, which is about the
                        ' distance from X5 to the end of the fraction. The '/Γ' drawn at X5 +
                        ' LINE3 + 16 therefore follows the fraction for either radius symbol.
                        LINE3 = draw.MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width

                    Else
                        draw.DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = draw.MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width

                    End If

                    ' The fraction bar is fixed at 236 units wide and does not follow the measured
                    ' text. Longer numerator or denominator strings will run past it.
                    draw.DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)

                    ' IDO 2 or 3 appends division by the partial-penetration factor Γ. Only IDO =
                    ' 2 prints how Γ is computed further down.
                    If IDO = 2 Or IDO = 3 Then

                        draw.DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
                    End If


                Else

                    ' The blanks after Ｈ and ｈ in this string leave room for the small '2's drawn
                    ' below at fixed offsets.
                    draw.DrawString("π・ｋ・（Ｈ   －ｈ   ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
                    draw.DrawString("Ｑo＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)

                    If SISUI = 1 Then

                        draw.DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = draw.MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width

                    Else

                        draw.DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = draw.MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width

                    End If
                    ' The two small '2's are at fixed offsets 166 and 202 from X5, 2 units above
                    ' the numerator row, and are matched to the gaps in the string above. Changing
                    ' that string or FONTAP means moving them too.
                    draw.DrawString("2", FONTMP, Brushes.Black, X5 + 166, Y5 - 2)
                    draw.DrawString("2", FONTMP, Brushes.Black, X5 + 202, Y5 - 2)

                    draw.DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)
                    If IDO = 2 Or IDO = 3 Then

                        draw.DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
                    End If


                End If


                ' Y5 goes back by 128 so the result line at Y5 + 176 and the legend at Y5 + 208
                ' are counted from the block start. From 100, Y5 goes 180, then 52, so the result
                ' lands at 228 and 'ここに、' at 260.
                Y5 = Y5 - 128

                ' PTEXT(8) begins with '＝' and is drawn at X5 + 20, under the formula's 'Ｑo＝'. The
                ' superscript uses the LINE1 measured from this same text.
                draw.DrawString(PTEXT(8), FONTAP, Brushes.Black, X5 + 20, Y5 + 176)
                draw.DrawString("3", FONTMP, Brushes.Black, X5 + 17 + LINE1, Y5 + 176)

                ' J is the legend's offset from Y5 and grows by 20 for each row. Optional rows
                ' push all later rows down, and the final Y5 is worked out from J.
                J = 208
                draw.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + J)

                ' Each symbol is drawn against x 255 with stringFormat02 and its description
                ' starts at 258. Keeping these two positions on every row keeps the columns
                ' aligned.
                draw.DrawString("Ｑｏ", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                draw.DrawString("：掘削部全体の必要揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + J)

                draw.DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + J + 20, stringFormat02)
                draw.DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + J + 20)

                ' Ｑｏ and ｋ fill two rows, so J goes from 208 to 248 before the rows that depend on
                ' flags.
                J = J + 40

                ' Only the confined form has a Ｂ term, so this row appears only when C(0) = 1 and
                ' moves every later row down 20.
                If C(0) = 1 Then
                    draw.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                    draw.DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J)
                    J = J + 20

                End If


                ' The radius row follows the same SISUI choice as the formula's denominator, so
                ' symbol and legend agree.
                If SISUI = 1 Then

                    draw.DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                    draw.DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J)
                Else
                    draw.DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                    draw.DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J)
                End If

                draw.DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + J + 20, stringFormat02)
                draw.DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J + 20)

                draw.DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + J + 40, stringFormat02)
                draw.DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J + 40)

                ' xi, nd and the optional Γ row sit at fixed steps of 20 past J. With C(0) = 1, J
                ' = 268, so nd is drawn at Y5 + 348.
                draw.DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + J + 60, stringFormat02)
                draw.DrawString("：排水計画で計画水位位置からｉ番目のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J + 60)

                draw.DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + J + 80, stringFormat02)
                draw.DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + J + 80)


                ' Only IDO = 2 prints the Γ derivation. Y5 is moved past the Γ legend row (J +
                ' 100) plus a gap, for a total of J + 132.
                If IDO = 2 Then

                    draw.DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + J + 100, stringFormat02)
                    draw.DrawString("：群井戸における不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + J + 100)

                    Y5 = Y5 + J + 132

                    ' LINE6 to LINE13 are the widths of the symbolic pieces of Γ = (Ｗ/Ｂ) × {1 + 7
                    ' × √(ｒw/２Ｗ) × COS(πＷ/２Ｂ)}. Each piece is placed by adding up the widths of
                    ' the pieces before it, and each fraction is centred at its left edge + half
                    ' its width.
                    LINE6 = draw.MeasureString("Γ ", FONTAP).Width
                    LINE7 = draw.MeasureString("Γ ＝ ", FONTAP).Width
                    LINE8 = draw.MeasureString(" Ｗ ", FONTAP).Width
                    LINE9 = draw.MeasureString(" ２Ｗ ", FONTAP).Width
                    LINE10 = draw.MeasureString(" Ｗ × { 1 + 7 × ", FONTAP).Width
                    LINE12 = draw.MeasureString(" × COS ( ", FONTAP).Width
                    LINE13 = draw.MeasureString(" πＷ ", FONTAP).Width
                    ' LINE11 adds the gap of 12, the root's fraction and the COS pieces to LINE10.
                    ' The overbar drawn below runs to LINE11 + 16.
                    LINE11 = LINE10 + 12 + LINE9 + LINE12 + LINE13

                    ' Numerators are drawn on the row at Y5, operators and '=' at Y5 + 10, bars at
                    ' Y5 + 18 and denominators at Y5 + 20. Every fraction in this handler is
                    ' stacked this way.
                    draw.DrawString("Ｗ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5, stringFormat01)
                    draw.DrawString("ｒw", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 12 + LINE9 / 2, Y5, stringFormat01)
                    draw.DrawString("πＷ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50 + LINE12 + LINE13 / 2, Y5, stringFormat01)

                    draw.DrawString("Γ ＝ ", FONTAP, Brushes.Black, X5, Y5 + 10)
                    draw.DrawString(" × { 1 + 7 × ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8, Y5 + 10)
                    draw.DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50, Y5 + 10)
                    ' The closing ')   }' is placed after every measured piece plus 16, which is
                    ' where the COS fraction ends.
                    draw.DrawString(")   } ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + LINE9 + 16 + LINE12 + LINE13, Y5 + 10)

                    ' Each bar reaches 2 units past the text it underlines on each side, so the
                    ' text looks centred over it.
                    draw.DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8 + 2, Y5 + 18)
                    draw.DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 14, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12, Y5 + 18)
                    draw.DrawLine(Pens.Black, X5 + LINE7 + LINE10 + LINE9 + 14 + LINE12, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12 + LINE12 + LINE13, Y5 + 18)

                    draw.DrawString("Ｂ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                    draw.DrawString("２Ｗ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 12 + LINE9 / 2, Y5 + 20, stringFormat01)
                    draw.DrawString("２Ｂ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50 + LINE12 + LINE13 / 2, Y5 + 20, stringFormat01)

                    ' The radical sign is three strokes. A short tick goes down from (x, Y5+36) to
                    ' (x+4, Y5+40), a long stroke rises to (x+8, Y5−2) above the numerator row,
                    ' and the last stroke is the overbar to the right.
                    draw.DrawLine(Pens.Black, X5 + LINE7 + LINE10, Y5 + 36, X5 + LINE7 + LINE10 + 4, Y5 + 40)
                    draw.DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 4, Y5 + 40, X5 + LINE7 + LINE10 + 8, Y5 - 2)
                    draw.DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 8, Y5 - 2, X5 + LINE7 + LINE11 + 16, Y5 - 2)

                    ' The numeric row is drawn 44 below the symbolic row.
                    Y5 = Y5 + 44

                    ' These widths are measured again with PR(317) in the Ｗ places, so the numeric
                    ' row uses the same piece-by-piece layout. LINE12 to LINE14 measure whole
                    ' prefixes of the line, which keeps later pieces to the right of numbers of
                    ' any length.
                    LINE8 = draw.MeasureString(" " & PR(317) & " ", FONTAP).Width
                    LINE9 = draw.MeasureString(" 3.14 × " & PR(317) & " ", FONTAP).Width
                    ' The blanks inside these strings reserve the gap where the root's fraction
                    ' sits. The +8 puts the radical just after '{ 1 + 7 ×'.
                    LINE10 = draw.MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×      ", FONTAP).Width + 8
                    LINE11 = LINE10 + 12
                    LINE12 = draw.MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "  ", FONTAP).Width
                    LINE13 = draw.MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( ", FONTAP).Width
                    LINE14 = draw.MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( 3.14×" & PR(317) & " ", FONTAP).Width
                    LINE15 = draw.MeasureString(" 2× " & PR(317) & " ", FONTAP).Width

                    draw.DrawString(PR(317), FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5, stringFormat01)
                    ' PR(43) is the numerator under the root, centred at LINE11 + LINE15/2 over '
                    ' 2× ' and PR(317).
                    draw.DrawString(PR(43), FONTAP, Brushes.Black, X5 + LINE11 + LINE15 / 2, Y5, stringFormat01)
                    draw.DrawString("3.14×" & PR(317), FONTAP, Brushes.Black, X5 + LINE13 + LINE9 / 2, Y5, stringFormat01)

                    draw.DrawString("＝ ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 10)
                    draw.DrawString(" × { 1 + 7 ×  ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8, Y5 + 10)
                    draw.DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE12, Y5 + 10)
                    draw.DrawString(" )  }", FONTAP, Brushes.Black, X5 + LINE14 + 10, Y5 + 10)

                    draw.DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8, Y5 + 18)
                    draw.DrawLine(Pens.Black, X5 + LINE11 - 2, Y5 + 18, X5 + LINE12 + 2, Y5 + 18)
                    draw.DrawLine(Pens.Black, X5 + LINE13, Y5 + 18, X5 + LINE14 + 8, Y5 + 18)

                    ' PR(41) fills the Ｂ places in the denominators, matching the Ｂ symbols drawn
                    ' in the row above.
                    draw.DrawString(PR(41), FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                    draw.DrawString(" 2× " & PR(317), FONTAP, Brushes.Black, X5 + LINE11 + LINE15 / 2, Y5 + 20, stringFormat01)
                    draw.DrawString(" 2× " & PR(41) & " ", FONTAP, Brushes.Black, X5 + LINE13 + LINE9 / 2, Y5 + 20, stringFormat01)

                    draw.DrawLine(Pens.Black, X5 + LINE10, Y5 + 36, X5 + LINE10 + 4, Y5 + 40)
                    draw.DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 40, X5 + LINE10 + 8, Y5 - 2)
                    ' The numeric overbar stops at LINE14 + 16, past the COS fraction, the same as
                    ' in the symbolic row.
                    draw.DrawLine(Pens.Black, X5 + LINE10 + 8, Y5 - 2, X5 + LINE14 + 16, Y5 - 2)

                    ' When SYUSEI2 is above 1, the computed PR(318) is printed with '＞ 1.00', and
                    ' a second line says Γ is taken as PR(316) because Γ ≦ 1. That extra line
                    ' costs 20 units: Y5 + 96 instead of Y5 + 76.
                    If SYUSEI2 > 1 Then
                        draw.DrawString("＝ " & PR(318) & " ＞ 1.00  ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)
                        draw.DrawString("完全貫入井戸に対する不完全貫入井戸の補正係数 Γ≦１ より Γ ＝ " & PR(316) & " とする", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 64)
                        Y5 = Y5 + 96

                    Else
                        draw.DrawString("＝ " & PR(318), FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)
                        Y5 = Y5 + 76
                    End If

                    draw.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

                    draw.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                    ' TIKA = 1 describes Ｂ as the confined aquifer thickness. Any other value
                    ' describes it as the aquifer thickness.
                    If TIKA = 1 Then
                        draw.DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)
                    Else
                        draw.DrawString("：帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)
                    End If


                    draw.DrawString("ｒw", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                    draw.DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)

                    If TIKA = 1 Then

                        draw.DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                        draw.DrawString("：井戸の帯水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                    Else

                        draw.DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                        draw.DrawString("：井戸の帯水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                    End If

                    ' Y5 stops at the Ｗ row (Y5 + 40), the last legend row of the Γ block.
                    Y5 = Y5 + 40

                Else
                    ' Without the Γ block, Y5 moves to J + 104, one row past nd at J + 80 plus a
                    ' gap. With C(0) = 1, J = 268 and Y5 goes from 52 to 424.
                    Y5 = Y5 + J + 104
                End If


            Else

                '掘削部全体の必要揚水量（単一井戸として）
                X5 = 188

                ' Y5 is not reset in this branch. It still holds 100 from the D(0) = 1 set-up, so
                ' the title lands at the same height as in the group branch.
                draw.DrawString("   (3)　掘削部全体の必要揚水量（単一井戸として）", FONTAP, Brushes.Black, 116, Y5)

                '計画の説明
                draw.DrawString("       掘削部全体を所定の水位低下量にする場合の、井戸全体の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5 + 32)

                ' TEKIYOU names the method in the explanation sentence, and several values share
                ' one method. Values outside 1 to 11 print no method line.
                Select Case TEKIYOU

                    Case 1
                        draw.DrawString("     ティームの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 2
                        draw.DrawString("     コツエニーの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 3
                        draw.DrawString("     ティームの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 4
                        draw.DrawString("     フォルヒハイマーの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 5
                        draw.DrawString("     フォルヒハイマーの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 6
                        draw.DrawString("     ティームの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 7
                        draw.DrawString("     チャップマンの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 8
                        draw.DrawString("     デュプイの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 9
                        draw.DrawString("     チャップマンの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 10
                        draw.DrawString("     ティームの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)
                    Case 11
                        draw.DrawString("     チャップマンの式により計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)

                End Select

                ' Each drawn case below rebuilds PTEXT(7) from PR(324), so this value is kept only
                ' for TEKIYOU values that have no formula block.
                PTEXT(7) = "ln(" & PR(119) & "／" & PR(118) & ")"
                PTEXT(8) = Format(CQW, "＝  ###,###,##0.000 m /min")
                ' DAT1 is the whole result line 'Ｑo ＝ … m ' and ends just after 'm '. PTEXT(8) is
                ' drawn after 'Ｑo ' and starts with '＝', so DAT1's width measured from TABSET(5)
                ' ends where the '3' belongs.
                DAT1 = Format(CQW, "Ｑo ＝  ###,###,##0.000 m ")
                LINE1 = draw.MeasureString(DAT1, FONTAP).Width - 40


                ' The value that stays in LINE1 is the full width of DAT1. The '3' is drawn at
                ' TABSET(5) + LINE1 − 3, 2 units above the result row.
                LINE1 = draw.MeasureString(DAT1, FONTAP).Width
                LINE2 = draw.MeasureString("Ｑo ", FONTAP).Width
                ' LINE2 ('Ｑo ') is where '＝' continues on the numeric rows. LINE3 ('Ｑo ＝ ') is the
                ' left edge of every fraction in the cases below.
                LINE3 = draw.MeasureString("Ｑo ＝ ", FONTAP).Width


                ' TABSET(5) = 188 is the left edge of the Ｑo formulas, and TABSET(2) = 208 is the
                ' left edge of the Ｇ block in case 2.
                TABSET(1) = 258
                TABSET(2) = 208
                TABSET(3) = 140
                TABSET(4) = 140
                TABSET(5) = 188

                ' DAT101 shows C(8) with ten decimals, so 0.0012 prints as '0.0012000000'. It is
                ' the ｋ value in every numeric formula below.
                DAT101 = Format(C(8), "###,##0.0000000000")

                ' Y5 + 82 clears the title and the two explanation lines. Only TEKIYOU 1 to 4 draw
                ' a formula, so other values leave Y5 here.
                Y5 = Y5 + 82
                Select Case TEKIYOU


                    ' Case 1 draws Ｑo = 2π·ｋ·Ｂ(Ｈ−ｈ) / ln(Ｒ/ｒ). The numeric row prints π as 3.14
                    ' and puts PR(41), PR(40) and PR(0) in the Ｂ, Ｈ and ｈ places.
                    Case 1

                        ' LINE4, the numerator width, sets the bar's length and the centre shared
                        ' by numerator and denominator.
                        LINE4 = draw.MeasureString("２π・ｋ・Ｂ（Ｈ－ｈ）", FONTAP).Width

                        draw.DrawString("２π・ｋ・Ｂ（Ｈ－ｈ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                        draw.DrawString("Ｑo ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)

                        If SISUI = 1 Then

                            draw.DrawString("ｌｎ（Ｒ'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        Else
                            draw.DrawString("ｌｎ（Ｒ／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        End If

                        PTEXT(6) = " 2×3.14×" & DAT101 & "×" & PR(41) & "×(" & PR(40) & "-" & PR(0) & ")"

                        ' The denominator puts PR(324) in the radius place and PR(118) in the ｒ
                        ' place.
                        PTEXT(7) = "ln(" & PR(324) & "／" & PR(118) & ")"

                        LINE5 = draw.MeasureString(PTEXT(6), FONTAP).Width

                        ' The numeric fraction sits 44 below the symbolic one, with its '＝' at
                        ' +54, its bar at +62 and its denominator at +64.
                        draw.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
                        draw.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)

                        draw.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)

                        ' The result line is at Y5 + 88, and its '3' at Y5 + 86.
                        draw.DrawString(PTEXT(8), FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 88)
                        draw.DrawString("3", FONTMP, Brushes.Black, TABSET(5) + LINE1 - 3, Y5 + 86)

                        ' The legend starts 120 below the formula top.
                        Y5 = Y5 + 120

                        draw.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

                        draw.DrawString("Ｑｏ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                        draw.DrawString("：掘削部全体の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)

                        draw.DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                        draw.DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 20)


                        draw.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                        draw.DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)


                        If SISUI = 1 Then

                            draw.DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            draw.DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                        Else
                            draw.DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            draw.DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                        End If

                        draw.DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                        draw.DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)

                        draw.DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                        draw.DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                        draw.DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                        draw.DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)

                        ' Six rows of 20 end with ｈ at +120, so +144 moves past them with a gap.
                        Y5 = Y5 + 144

                    ' Case 2 is case 1 multiplied by the correction factor Ｇ. Ｇ is printed from
                    ' PR(296) and expanded below in the same layout as Γ.
                    Case 2

                        LINE4 = draw.MeasureString("２π・ｋ・Ｂ（Ｈ－ｈ）", FONTAP).Width

                        draw.DrawString("２π・ｋ・Ｂ（Ｈ－ｈ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                        draw.DrawString("Ｑo ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)

                        ' '・Ｇ' follows the fraction at LINE3 + LINE4 + 4 from the formula's left
                        ' edge.
                        draw.DrawString("・Ｇ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 + 4, Y5 + 10)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)

                        If SISUI = 1 Then

                            draw.DrawString("ｌｎ（Ｒ'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        Else
                            draw.DrawString("ｌｎ（Ｒ／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        End If

                        PTEXT(6) = "2×3.14×" & DAT101 & "×" & PR(41) & "×(" & PR(40) & "-" & PR(0) & ")"

                        PTEXT(7) = "ln (" & PR(324) & "／" & PR(118) & ")"

                        LINE5 = draw.MeasureString(PTEXT(6), FONTAP).Width

                        draw.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
                        draw.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)

                        ' ' ×' and PR(296) go straight after the numeric numerator, at LINE3 +
                        ' LINE5, on the operator row.
                        PTEXT(9) = " ×" & PR(296)
                        draw.DrawString(PTEXT(9), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5, Y5 + 54)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)

                        draw.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)

                        draw.DrawString(PTEXT(8), FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 88)
                        draw.DrawString("3", FONTMP, Brushes.Black, TABSET(5) + LINE1 - 3, Y5 + 86)

                        ' Y5 + 118 places the Ｇ formula just below the result line drawn at +88.
                        Y5 = Y5 + 118

                        ' The Ｇ block repeats the Γ layout, moved to TABSET(2). Here LINE11 =
                        ' LINE10 + 12 + LINE9 ends at the root's fraction, so the overbar stops
                        ' there and the COS part starts at LINE11 + 4.
                        LINE6 = draw.MeasureString("Ｇ ", FONTAP).Width
                        LINE7 = draw.MeasureString("Ｇ ＝ ", FONTAP).Width
                        LINE8 = draw.MeasureString(" Ｗ ", FONTAP).Width
                        LINE9 = draw.MeasureString(" ２Ｗ ", FONTAP).Width
                        LINE10 = draw.MeasureString(" Ｗ × { 1 + 7 × ", FONTAP).Width
                        LINE11 = LINE10 + 12 + LINE9
                        LINE12 = draw.MeasureString(" × COS ( ", FONTAP).Width
                        LINE13 = draw.MeasureString(" πＷ ", FONTAP).Width

                        draw.DrawString("Ｗ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8 / 2, Y5, stringFormat01)
                        draw.DrawString("ｒ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE10 + 12 + LINE9 / 2, Y5, stringFormat01)
                        draw.DrawString("πＷ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13 / 2, Y5, stringFormat01)

                        draw.DrawString("Ｇ ＝ ", FONTAP, Brushes.Black, TABSET(2), Y5 + 10)
                        draw.DrawString(" × { 1 + 7 × ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8, Y5 + 10)
                        draw.DrawString(" × COS ( ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4, Y5 + 10)
                        draw.DrawString(") } ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13, Y5 + 10)

                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 - 2, Y5 + 18, TABSET(2) + LINE7 + LINE8 + 2, Y5 + 18)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10 + 12, Y5 + 18, TABSET(2) + LINE7 + LINE11 + 2, Y5 + 18)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12, Y5 + 18, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13, Y5 + 18)

                        draw.DrawString("Ｂ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                        draw.DrawString("２Ｗ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE10 + 12 + LINE9 / 2, Y5 + 20, stringFormat01)
                        draw.DrawString("２Ｂ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13 / 2, Y5 + 20, stringFormat01)

                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10, Y5 + 36, TABSET(2) + LINE7 + LINE10 + 4, Y5 + 40)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10 + 4, Y5 + 40, TABSET(2) + LINE7 + LINE10 + 8, Y5 - 2)
                        ' The symbolic overbar covers only the root's fraction, ending at LINE11 +
                        ' 2.
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10 + 8, Y5 - 2, TABSET(2) + LINE7 + LINE11 + 2, Y5 - 2)

                        Y5 = Y5 + 44

                        LINE8 = draw.MeasureString(" " & PR(317) & " ", FONTAP).Width
                        LINE9 = draw.MeasureString(" 3.14 × " & PR(317) & " ", FONTAP).Width
                        LINE10 = draw.MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×      ", FONTAP).Width + 8
                        LINE11 = LINE10 + 12
                        LINE12 = draw.MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "  ", FONTAP).Width
                        LINE13 = draw.MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( ", FONTAP).Width
                        LINE14 = draw.MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( 3.14×" & PR(317) & " ", FONTAP).Width
                        LINE15 = draw.MeasureString(" 2× " & PR(317) & " ", FONTAP).Width

                        draw.DrawString(PR(317), FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8 / 2, Y5, stringFormat01)
                        ' PR(118), which is also the ｒ in the ln denominator above, fills the ｒ
                        ' under the root.
                        draw.DrawString(PR(118), FONTAP, Brushes.Black, TABSET(2) + LINE11 + LINE15 / 2, Y5, stringFormat01)
                        draw.DrawString("3.14×" & PR(317), FONTAP, Brushes.Black, TABSET(2) + LINE13 + LINE9 / 2, Y5, stringFormat01)

                        draw.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(2) + LINE6, Y5 + 10)
                        draw.DrawString(" × { 1 + 7 ×  ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8, Y5 + 10)
                        draw.DrawString(" × COS ( ", FONTAP, Brushes.Black, TABSET(2) + LINE12, Y5 + 10)
                        draw.DrawString(" ) } ", FONTAP, Brushes.Black, TABSET(2) + LINE14 + 10, Y5 + 10)

                        draw.DrawLine(Pens.Black, TABSET(2) + LINE7 - 2, Y5 + 18, TABSET(2) + LINE7 + LINE8, Y5 + 18)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE11 - 2, Y5 + 18, TABSET(2) + LINE12 + 2, Y5 + 18)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE13, Y5 + 18, TABSET(2) + LINE14 + 8, Y5 + 18)

                        draw.DrawString(PR(41), FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                        draw.DrawString(" 2× " & PR(317), FONTAP, Brushes.Black, TABSET(2) + LINE11 + LINE15 / 2, Y5 + 20, stringFormat01)
                        draw.DrawString(" 2× " & PR(41) & " ", FONTAP, Brushes.Black, TABSET(2) + LINE13 + LINE9 / 2, Y5 + 20, stringFormat01)

                        draw.DrawLine(Pens.Black, TABSET(2) + LINE10, Y5 + 36, TABSET(2) + LINE10 + 4, Y5 + 40)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE10 + 4, Y5 + 40, TABSET(2) + LINE10 + 8, Y5 - 2)
                        draw.DrawLine(Pens.Black, TABSET(2) + LINE10 + 8, Y5 - 2, TABSET(2) + LINE12 + 2, Y5 - 2)

                        ' The value of Ｇ, PR(296), is printed 44 below the numeric row. Y5 + 76
                        ' then moves down to the legend.
                        draw.DrawString("＝ " & PR(296), FONTAP, Brushes.Black, TABSET(2) + LINE6, Y5 + 44)
                        Y5 = Y5 + 76

                        draw.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

                        draw.DrawString("Ｑｏ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                        draw.DrawString("：掘削部全体の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)


                        draw.DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                        draw.DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 20)


                        draw.DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                        draw.DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)


                        If SISUI = 1 Then

                            draw.DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            draw.DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                        Else
                            draw.DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            draw.DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                        End If

                        draw.DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                        draw.DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)


                        draw.DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                        draw.DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                        draw.DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                        draw.DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)

                        draw.DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 140, stringFormat02)
                        draw.DrawString("：井戸の透水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 140)


                        draw.DrawString("Ｇ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                        draw.DrawString("：コツエニーによる修正係数", FONTAP, Brushes.Black, 258, Y5 + 160)

                        ' Nine legend rows end with Ｇ at +160, so +184 moves past them.
                        Y5 = Y5 + 184

                    ' Case 3 draws Ｑo = π·ｋ·(Ｈ²−ｈ²) / ln(Ｒ/ｒ), with no Ｂ term.
                    Case 3

                        LINE4 = draw.MeasureString("π・ｋ・（Ｈ2－ｈ2）", FONTAP).Width
                        ' LINE6 and LINE7 measure the text up to the gaps after Ｈ and after ｈ,
                        ' where the small '2's are drawn 2 units higher. LINE4 is measured with
                        ' the digits included, so the bar is a little wider than the drawn text.
                        LINE6 = draw.MeasureString("π・ｋ・（Ｈ ", FONTAP).Width
                        LINE7 = draw.MeasureString("π・ｋ・（Ｈ －ｈ ", FONTAP).Width

                        draw.DrawString("π・ｋ・（Ｈ －ｈ ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE6, Y5 - 2)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE7, Y5 - 2)
                        draw.DrawString("Ｑo ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)

                        If SISUI = 1 Then

                            draw.DrawString("ｌｎ（Ｒ'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        Else
                            draw.DrawString("ｌｎ（Ｒ／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        End If

                        ' The blanks after PR(40) and PR(0) leave room for the numeric squares.
                        PTEXT(6) = " 3.14×" & DAT101 & "×(" & PR(40) & "   －" & PR(0) & "   )"
                        PTEXT(7) = "ln (" & PR(324) & "／" & PR(118) & ")"

                        LINE5 = draw.MeasureString(PTEXT(6), FONTAP).Width

                        ' LINE8 and LINE9 measure up to PR(40) and up to PR(0), so the '2's follow
                        ' numbers of any length. The −2 and −4 below nudge them back into the
                        ' blanks.
                        LINE8 = draw.MeasureString(" 3.14×" & DAT101 & "×(" & PR(40) & " ", FONTAP).Width
                        LINE9 = draw.MeasureString(" 3.14×" & DAT101 & "×(" & PR(40) & "   －" & PR(0) & " ", FONTAP).Width

                        draw.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE8 - 2, Y5 + 42)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE9 - 4, Y5 + 42)
                        draw.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)

                        draw.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)

                        draw.DrawString(PTEXT(8), FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 88)
                        draw.DrawString("3", FONTMP, Brushes.Black, TABSET(5) + LINE1 - 3, Y5 + 86)

                        ' The legend starts 120 below the formula top, as in case 1.
                        Y5 = Y5 + 120

                        draw.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

                        draw.DrawString("Ｑｏ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                        draw.DrawString("：掘削部全体の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)


                        draw.DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                        draw.DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 20)

                        If SISUI = 1 Then

                            draw.DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            draw.DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                        Else
                            draw.DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            draw.DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                        End If

                        draw.DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                        draw.DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)

                        draw.DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                        draw.DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)


                        draw.DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                        draw.DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                        ' Seven legend rows end with ｈ at +100, so +124 moves past them.
                        Y5 = Y5 + 124

                    ' Case 4 draws Ｑo = π·ｋ(Ｈ²−ｈ²)/ln(Ｒ/ｒ) × √((ｔ + 0.5ｒ)/ｈ) × ⁴√((2ｈ − ｔ)/ｈ), all
                    ' on one symbolic row.
                    Case 4

                        LINE4 = draw.MeasureString("π・ｋ（Ｈ2 －ｈ2 ）", FONTAP).Width
                        LINE6 = draw.MeasureString("π・ｋ（Ｈ ", FONTAP).Width
                        LINE7 = draw.MeasureString("π・ｋ（Ｈ  －ｈ ", FONTAP).Width
                        LINE14 = draw.MeasureString(" ｔ + 0.5ｒ ", FONTAP).Width
                        LINE15 = draw.MeasureString(" 2ｈ－ ｔ ", FONTAP).Width

                        ' LINE10 is where the square root's fraction starts, 16 past the main
                        ' fraction. LINE13 = LINE10 + LINE14 + 8 is where the fourth root begins.
                        LINE10 = LINE4 + 16
                        LINE11 = LINE14 + 16

                        LINE12 = LINE4 + LINE14 + 8
                        LINE13 = LINE10 + LINE14 + 8


                        draw.DrawString("π・ｋ（Ｈ  －ｈ  ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE6, Y5 - 2)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE7, Y5 - 2)
                        draw.DrawString(" ｔ + 0.5ｒ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE10 + LINE14 / 2, Y5, stringFormat01)
                        draw.DrawString(" 2ｈ－ ｔ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 + LINE14 + 32 + LINE15 / 2, Y5, stringFormat01)

                        ' The small '4' centred at LINE13, above the row, is the index of the
                        ' fourth root.
                        draw.DrawString("4", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE13, Y5 - 2, stringFormat01)


                        draw.DrawString("Ｑo ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE10, Y5 + 18, TABSET(5) + LINE3 + LINE10 + LINE14, Y5 + 18)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE10 + LINE11, Y5 + 18, TABSET(5) + LINE3 + LINE10 + LINE11 + LINE15, Y5 + 18)


                        If SISUI = 1 Then

                            draw.DrawString("ｌｎ（Ｒ'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        Else
                            draw.DrawString("ｌｎ（Ｒ／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                        End If


                        draw.DrawString("ｈ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE10 + LINE14 / 2, Y5 + 20, stringFormat01)
                        draw.DrawString("ｈ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE10 + LINE11 + LINE15 / 2, Y5 + 20, stringFormat01)

                        ' The first radical's tick starts at LINE4 + 8 and rises at LINE4 + 16,
                        ' which equals LINE10, where its fraction begins. The second radical is
                        ' drawn the same way from LINE13.
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE4 + 8, Y5 + 36, TABSET(5) + LINE3 + LINE4 + 12, Y5 + 40)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE4 + 12, Y5 + 40, TABSET(5) + LINE3 + LINE4 + 16, Y5 - 2)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE4 + 16, Y5 - 2, TABSET(5) + LINE3 + LINE10 + LINE14 + 2, Y5 - 2)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE13, Y5 + 36, TABSET(5) + LINE3 + LINE13 + 4, Y5 + 40)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE13 + 4, Y5 + 40, TABSET(5) + LINE3 + LINE13 + 8, Y5 - 2)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE13 + 8, Y5 - 2, TABSET(5) + LINE3 + LINE10 + LINE11 + LINE15 + 2, Y5 - 2)

                        PTEXT(6) = " 3.14×" & DAT101 & "×(" & PR(40) & "   －" & PR(0) & "  ) "
                        PTEXT(7) = "ln (" & PR(324) & "／" & PR(118) & ")"


                        LINE5 = draw.MeasureString(PTEXT(6), FONTAP).Width

                        LINE8 = draw.MeasureString(" 3.14×" & DAT101 & "×(" & PR(40) & "  ", FONTAP).Width
                        LINE9 = draw.MeasureString(" 3.14×" & DAT101 & "×(" & PR(40) & "   －" & PR(0) & " ", FONTAP).Width

                        ' LINE16 and LINE17 are the widths of the numeric fractions (PR(293) + 0.5
                        ' × PR(118)) and (2 × PR(0) − PR(293)). LINE18 is the numeric main
                        ' fraction measured with its '2's, plus 10, and the square root's fraction
                        ' is centred from it.
                        LINE16 = draw.MeasureString(" " & PR(293) & "＋0.5×" & PR(118) & " ", FONTAP).Width
                        LINE17 = draw.MeasureString(" 2×" & PR(0) & "－" & PR(293) & " ", FONTAP).Width
                        LINE18 = draw.MeasureString(" 3.14×" & DAT101 & "×(" & PR(40) & " 2 －" & PR(0) & " 2 )", FONTAP).Width + 10
                        LINE20 = draw.MeasureString(" × 4  ", FONTAP).Width
                        LINE21 = draw.MeasureString(" × ", FONTAP).Width

                        ' LINE19 is where the numeric square root's overbar ends. It lies past the
                        ' main fraction, ' × ', a gap of 20 and the root's fraction.
                        LINE19 = LINE5 + LINE21 + 20 + LINE16

                        draw.DrawString(PTEXT(6), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 44, stringFormat01)

                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE8, Y5 + 42)
                        draw.DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE9 - 8, Y5 + 42)

                        draw.DrawString(" " & PR(293) & "＋0.5×" & PR(118) & " ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE18 + LINE21 + LINE16 / 2, Y5 + 44, stringFormat01)

                        draw.DrawString("＝ ", FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 54)
                        draw.DrawString(" × ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 + 8, Y5 + 54)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 62, TABSET(5) + LINE3 + LINE5 + 2, Y5 + 62)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE5 + LINE21 + 18, Y5 + 62, TABSET(5) + LINE3 + LINE19, Y5 + 62)

                        draw.DrawString(PTEXT(7), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE5 / 2, Y5 + 64, stringFormat01)

                        ' PR(0) is the ｈ in the denominator under the numeric square root.
                        draw.DrawString(PR(0), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE18 + LINE21 + LINE16 / 2, Y5 + 64, stringFormat01)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE5 + LINE21 + 2, Y5 + 80, TABSET(5) + LINE3 + LINE5 + LINE21 + 6, Y5 + 84)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE5 + LINE21 + 6, Y5 + 84, TABSET(5) + LINE3 + LINE5 + LINE21 + 10, Y5 + 42)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE5 + LINE21 + 10, Y5 + 42, TABSET(5) + LINE3 + LINE19, Y5 + 42)

                        ' The numeric row would be too wide for one line. The fourth-root factor
                        ' therefore moves 44 lower and starts with '×' at LINE3, under the
                        ' fraction.
                        Y5 = Y5 + 44

                        draw.DrawString(" 2×" & PR(0) & "－" & PR(293) & " ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE20 + LINE17 / 2, Y5 + 44, stringFormat01)

                        ' LINE21, the width of ' × ', puts the root index '4' just after the '×'.
                        ' LINE20 (' × 4  ') is where the root's fraction begins.
                        draw.DrawString("4", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE21, Y5 + 42, stringFormat01)

                        draw.DrawString("× ", FONTAP, Brushes.Black, TABSET(5) + LINE3, Y5 + 54)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE20, Y5 + 62, TABSET(5) + LINE3 + LINE20 + LINE17 + 2, Y5 + 62)

                        draw.DrawString(PR(0), FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE20 + LINE17 / 2, Y5 + 64, stringFormat01)

                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE21 + 0, Y5 + 80, TABSET(5) + LINE3 + LINE21 + 4, Y5 + 84)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE21 + 4, Y5 + 84, TABSET(5) + LINE3 + LINE21 + 8, Y5 + 42)
                        draw.DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE21 + 8, Y5 + 42, TABSET(5) + LINE3 + LINE20 + LINE17 + 2, Y5 + 42)


                        ' Because of the extra 44, the result line sits 132 below the symbolic
                        ' row.
                        draw.DrawString(PTEXT(8), FONTAP, Brushes.Black, TABSET(5) + LINE2, Y5 + 88)
                        draw.DrawString("3", FONTMP, Brushes.Black, TABSET(5) + LINE1 - 3, Y5 + 86)


                        Y5 = Y5 + 120

                        draw.DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

                        draw.DrawString("Ｑｏ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                        draw.DrawString("：掘削部全体の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)


                        draw.DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                        draw.DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 20)


                        If SISUI = 1 Then

                            draw.DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            draw.DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                        Else
                            draw.DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            draw.DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                        End If


                        draw.DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                        draw.DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)

                        draw.DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                        draw.DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)


                        draw.DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                        draw.DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                        draw.DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                        draw.DrawString("：内水位以深の井戸の長さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)

                        ' The seven legend rows end with ｔ at +120, so +144 moves past them.
                        Y5 = Y5 + 144


                End Select


            End If

        Else

            ' When D(0) is not 1, the non-steady formula Ｑo = Ｔ(Ｈ−ｈ)/(0.0796 Ｗ(u)) with ｕ =
            ' ｒ²ｓ/(4Ｔｔ) is drawn, with no flag variants. Y5 restarts at 100.
            X5 = 188
            Y5 = 100

            draw.DrawString("   (3)　掘削部全体の必要揚水量", FONTAP, Brushes.Black, 116, Y5)

            '計画の説明
            draw.DrawString("       掘削部全体を所定の水位低下量にする場合の、井戸全体の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5 + 32)
            draw.DrawString("     各井戸と低下位置の相関関係を元に群井の考えにより計算する。", FONTAP, Brushes.Black, 116, Y5 + 52)

            X5 = 188
            Y5 = Y5 + 84

            ' In the numeric row, PR(399) fills Ｔ, PR(51) Ｈ, PR(711) ｈ and PR(275) Ｗ(u).
            PTEXT(22) = PR(399) & " ×（ " & PR(51) & " －　" & PR(711) & " )"
            PTEXT(23) = "0.0796 × " & PR(275)
            PTEXT(24) = Format(CQW, "＝  ###,###,##0.000 m /min")

            ' LINE1 is the numerator width and sizes the numeric bar, from X5 + 44 to X5 + 52 +
            ' LINE1. LINE2 is the width of the result text. The '3' is drawn at X5 − 20 + LINE2,
            ' 40 back from the end of the line, as in the other branches.
            LINE1 = draw.MeasureString(PTEXT(22), FONTAP).Width
            LINE2 = draw.MeasureString(PTEXT(24), FONTAP).Width

            draw.DrawString(" Ｔ・（Ｈ－ｈ）", FONTAP, Brushes.Black, X5 + 108, Y5, stringFormat01)
            draw.DrawString("Ｑo ＝", FONTAP, Brushes.Black, X5 - 8, Y5 + 8)
            draw.DrawString(" 0.0796Ｗ(u)", FONTAP, Brushes.Black, X5 + 108, Y5 + 16, stringFormat01)
            ' The symbolic bar is fixed (X5 + 44 to X5 + 170), with both rows centred at X5 + 108,
            ' the bar's middle.
            draw.DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 170, Y5 + 16)

            draw.DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 48, stringFormat01)
            draw.DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
            draw.DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 52 + LINE1, Y5 + 64)
            draw.DrawString(PTEXT(23), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 64, stringFormat01)

            draw.DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 + 20, Y5 + 96)
            draw.DrawString("3", FONTMP, Brushes.Black, X5 - 20 + LINE2, Y5 + 94)

            ' The ｕ formula begins 128 below the Ｑo formula.
            Y5 = Y5 + 128

            ' For ｕ, PR(265) fills ｒ, PR(58) ｓ and PR(59) ｔ, with PR(399) again as Ｔ. The blanks
            ' after PR(265) hold its square.
            PTEXT(25) = PR(265) & "   × " & PR(58)
            PTEXT(26) = "4 × " & PR(399) & " × " & PR(59)

            ' Here LINE1 is the denominator width. It centres both numeric rows and sets the bar's
            ' length.
            LINE1 = draw.MeasureString(PTEXT(26), FONTAP).Width
            LINE2 = draw.MeasureString(PTEXT(25), FONTAP).Width
            LINE3 = draw.MeasureString(PR(265), FONTAP).Width

            draw.DrawString("r  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
            ' The small '2' at X5 + 70 makes the ｒ of 'r  ・ｓ' a square, sitting in the blanks
            ' after r.
            draw.DrawString("2", FONTMP, Brushes.Black, X5 + 70, Y5 - 2)
            draw.DrawString("ｕ  ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
            draw.DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
            draw.DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)

            draw.DrawString(PTEXT(25), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 48, stringFormat01)
            ' Adding the width of PR(265) to the left edge of the centred numerator places the
            ' superscript 2 in the spaces left after PR(265).
            draw.DrawString("2", FONTMP, Brushes.Black, X5 + 48 + (LINE1 - LINE2) / 2 + LINE3, Y5 + 46)
            draw.DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
            draw.DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 48 + LINE1, Y5 + 64)
            draw.DrawString(PTEXT(26), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 64, stringFormat01)

            ' PR(274) is the value of ｕ. The legend below uses x 170, 243 and 246, 12 left of the
            ' other branches.
            draw.DrawString("＝ " & PR(274), FONTAP, Brushes.Black, X5 + 20, Y5 + 96)

            draw.DrawString("ここに、", FONTAP, Brushes.Black, 170, Y5 + 128)

            draw.DrawString("Ｑｏ", FONTAP, Brushes.Black, 243, Y5 + 128, stringFormat02)
            draw.DrawString("：掘削部全体の必要揚水量（m3/min）", FONTAP, Brushes.Black, 246, Y5 + 128)

            draw.DrawString("Ｔ", FONTAP, Brushes.Black, 243, Y5 + 148, stringFormat02)
            draw.DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 246, Y5 + 148)

            draw.DrawString("Ｗ(u)", FONTAP, Brushes.Black, 243, Y5 + 168, stringFormat02)
            draw.DrawString("：ｕの井戸関数", FONTAP, Brushes.Black, 246, Y5 + 168)

            draw.DrawString("Ｈ", FONTAP, Brushes.Black, 243, Y5 + 188, stringFormat02)
            draw.DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 246, Y5 + 188)

            draw.DrawString("ｈ", FONTAP, Brushes.Black, 243, Y5 + 208, stringFormat02)
            draw.DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 246, Y5 + 208)

            draw.DrawString("ｓ", FONTAP, Brushes.Black, 243, Y5 + 228, stringFormat02)
            draw.DrawString("：貯留係数", FONTAP, Brushes.Black, 246, Y5 + 228)

            draw.DrawString("ｔ", FONTAP, Brushes.Black, 243, Y5 + 248, stringFormat02)
            draw.DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 246, Y5 + 248)

            draw.DrawString("ｒ", FONTAP, Brushes.Black, 243, Y5 + 268, stringFormat02)
            draw.DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, Y5 + 268)

            ' Nine legend rows from Y5 + 128 end with ｒ at + 268, so + 288 moves past them.
            Y5 = Y5 + 288

        End If

        ' From here Y5 marks the bottom of the text. PLANY starts 30 below it, and TEKIYOU 2 and 4
        ' pull it up to 20 below.
        PLANY = Y5 + 30

        ' GUN chooses the image path. Group wells get GRAPPATH5 or GRAPPATH4 depending on SISUI,
        ' and all others get GRAPPATH1. PLANX defaults to 220 for group wells and 300 otherwise.
        If GUN = 1 Then

            If SISUI = 1 Then
                GRAPPATH = GRAPPATH5
            Else
                GRAPPATH = GRAPPATH4
            End If

            PLANX = 220


            ' TEKIYOU sets the caption row Y6: 320 or 250 below the text for group wells, 270 or
            ' 250 otherwise. Values 7 and 10 also lower PLANX to 180 or 150. Values not listed
            ' leave Y6 as it was.
            Select Case TEKIYOU

                Case 1
                    Y6 = Y5 + 320
                Case 2
                    PLANY = Y5 + 20
                    Y6 = Y5 + 320
                Case 3
                    Y6 = Y5 + 320
                Case 4
                    PLANY = Y5 + 20
                    Y6 = Y5 + 320
                Case 5
                    Y6 = Y5 + 250
                Case 6
                    Y6 = Y5 + 250
                Case 7
                    Y6 = Y5 + 250
                    PLANX = 180
                Case 8
                    Y6 = Y5 + 250
                Case 9
                    Y6 = Y5 + 250
                Case 10
                    PLANX = 150
                    Y6 = Y5 + 250
                Case 11
                    Y6 = Y5 + 320
                Case 12
                    Y6 = Y5 + 320

            End Select

        Else

            GRAPPATH = GRAPPATH1
            PLANX = 300


            Select Case TEKIYOU

                Case 1
                    Y6 = Y5 + 270
                Case 2
                    PLANY = Y5 + 20
                    Y6 = Y5 + 270
                Case 3
                    Y6 = Y5 + 270
                Case 4
                    PLANY = Y5 + 20
                    Y6 = Y5 + 270
                Case 5
                    Y6 = Y5 + 250
                Case 6
                    Y6 = Y5 + 250
                Case 7
                    Y6 = Y5 + 250
                    PLANX = 180
                Case 8
                    Y6 = Y5 + 250
                Case 9
                    Y6 = Y5 + 250
                Case 10
                    PLANX = 150
                    Y6 = Y5 + 250
                Case 11
                    Y6 = Y5 + 270
                Case 12
                    Y6 = Y5 + 270

            End Select

        End If


        ' GRAPPATH, PLANX and PLANY are all assigned above before this call, and VIEW1 receives
        ' only the Graphics.
        Call VIEW1(e.Graphics)

        ' The caption is centred at x 420 on row Y6. Its number follows SISUI, the same flag that
        ' chose the image path for group wells.
        If SISUI = 1 Then
            draw.DrawString("図－2.1.3", FONTAP, Brushes.Black, 420, Y6, stringFormat01)
        Else
            draw.DrawString("図－2.1.2", FONTAP, Brushes.Black, 420, Y6, stringFormat01)
        End If


        '最後の処理
        draw = Nothing


    End Sub
End Class
