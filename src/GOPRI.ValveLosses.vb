' Prints one page of a head-loss calculation sheet with an optional sluice-valve section and an
' optional check-valve section. The handler first draws the shared page frame, date, page number
' and footer through form-level helpers, then moves a running Y5 cursor down the page so each
' block starts below the one before it. A section prints a numbered heading, an optional source
' note, the formula hf = f·V²/2g as a drawn fraction, its numeric substitution, the total head for
' the valve count, and a legend. The numbers arrive as preformatted strings in PR, and entries of
' SE decide which parts appear.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for each page PrintDocument29 requests; e.HasMorePages is left at its default False, so
    ''' the job ends after this page.
    ''' </summary>
    Private Sub PrintDocument29_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument29.PrintPage
        PNO += 1
        '    ＰＲＩＮＴ関数での定型文字列作成 : PrintArea()
        PrintArea(e.Graphics)
        '    ＰＲＩＮＴ関数での日付の表示 : DateTime()
        DateTime(e.Graphics)
        '    ＰＲＩＮＴ関数でのページ番号の表示 : PageNomber()
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            ' Str adds a leading space before a non-negative number, which pads the value at the
            ' bottom-left corner.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            ' These starting values hold only when the sluice-valve block is skipped; then the
            ' check-valve block draws at x 188, as the sluice block does.
            Y5 = 100
            X5 = 188
            'スリース弁
            N7 = N1 + N2 + 1
            ' N8 counts N3 further equations and feeds only the legend after both blocks.
            N8 = N1 + N2 + N3 + 1
            ' Any nonzero SE(8) runs this block, including a negative one, while the check-valve
            ' block needs SE(9) greater than zero.
            If SE(8) <> 0 Then
                SF1 = Format(N7 + 1, "(#)")
                SF2 = Format(N7, "f# ＝ ")
                SF3 = Format(N7, "hf#＝")
                SF4 = Format(N7, "ｆ#・ ")
                SF5 = SF3 & SF4
                SF6 = Format(N7, " × ｎ# ")
                SF7 = Format(N7, "Hf# ＝ ")
                SF8 = Format(N7, "hf#")
                Sf9 = SF7 & SF8 & SF6
                SF10 = Format(N7, "Hf#")
                PTEXT(3) = "  　" & SF1 & "　スリース弁"
                .DrawString(PTEXT(3), FONTAP, Brushes.Black, 116, 100)
                SNO += 1
                X5 = 188
                Y5 = 132
                X6 = 312
                ' A zero SE(13) adds the source-note line, so the cursor moves 64 instead of 32
                ' and everything below shifts down by one row.
                If SE(13) = 0 Then
                    PTEXT(4) = "ウェルポイント工法便覧より"
                    PTEXT(5) = SF2 & PR(187)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5, Y5 + 32)
                    Y5 = Y5 + 64
                Else
                    PTEXT(4) = SF2 & PR(187)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    Y5 = Y5 + 32
                End If
                X6 = 318
                PTEXT(3) = SF8
                PTEXT(4) = SF5
                PTEXT(5) = " V2 "
                PTEXT(6) = "1"
                PTEXT(7) = "＝ " & PR(187) & " × "
                PTEXT(8) = ""
                PTEXT(9) = " " & PR(142) & " "
                PTEXT(10) = ""
                PTEXT(11) = " 2 × 9.8 "
                PTEXT(12) = "＝ " & PR(158) & " ｍ"
                ' The widths are measured on this Graphics and font so the fraction can start
                ' exactly where the left-hand label ends.
                LINE1 = .MeasureString(PTEXT(4), FONTAP).Width
                LINE2 = .MeasureString(PTEXT(5), FONTAP).Width
                LINE3 = .MeasureString(PTEXT(6), FONTAP).Width
                LINE4 = .MeasureString(PTEXT(7), FONTAP).Width
                LINE5 = .MeasureString(PTEXT(8), FONTAP).Width
                LINE6 = .MeasureString(PTEXT(9), FONTAP).Width
                LINE7 = .MeasureString(PTEXT(10), FONTAP).Width
                LINE8 = .MeasureString(PTEXT(11), FONTAP).Width
                LINE9 = .MeasureString("12", FONTAP).Width
                LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
                ' The numerator is placed at the midpoint of the span that begins after the label
                ' and is LINE2 wide; the superscript 2 on the next line sits near the span's right
                ' end and 2 units higher.
                .DrawString(" V", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE1 + 0 + LINE2 - 2, Y5 - 2, stringFormat03)
                ' The label is drawn at Y5 + 8, halfway between the numerator at Y5 and the
                ' denominator at Y5 + 16, so it lines up with the bar.
                .DrawString(SF5, FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString(" 2g", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE1 + 0, Y5 + 16, X5 + LINE1 + 6 + LINE2, Y5 + 16)
                Y5 = Y5 + 48
                ' This fraction's left edge is X5 plus the widths of "＝ coefficient × ", of the
                ' text "12" and of PTEXT(6). It does not use LINE10, so it follows the measured
                ' widths rather than where PTEXT(7) is drawn.
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 - 6, Y5 - 2, stringFormat03)
                ' LINE10 is the width of "hf6", so the "＝" here falls under the "＝" of the formula
                ' row above.
                .DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 8)
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE4 + LINE9 + LINE3, Y5 + 16, X5 + LINE4 + LINE9 + LINE3 + 6 + LINE8, Y5 + 16)
                .DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 48)
                Y5 = Y5 + 80
                X6 = 318
                PTEXT(3) = SF10
                PTEXT(4) = Sf9
                ' The total head is the per-valve head PR(158) times the count PR(148), which
                ' gives PR(163).
                PTEXT(5) = " ＝ " & PR(158) & " × " & PR(148)
                PTEXT(6) = " ＝ " & PR(163) & " ｍ"
                LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
                .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 32)
                .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)
                Y5 = Y5 + 96
                ' The symbols are rebuilt without equals signs so the legend can print them alone.
                SF1 = Format(N7 + 1, "(#)")
                SF2 = Format(N7, "f#")
                SF3 = Format(N7, "hf#")
                SF4 = Format(N7, "n#")
                SF5 = Format(N7, "Hf#")
                SF6 = Format(N8, "f#")
                SF7 = Format(N8, "hf#")
                SF8 = Format(N8, "n#")
                Sf9 = Format(N8, "Hf#")
                ' Each symbol is drawn at x 255 with stringFormat02 and its description starts at
                ' 258, so the pairs meet at one column.
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
                .DrawString(SF2, FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                .DrawString("：スリース弁の損失係数", FONTAP, Brushes.Black, 258, Y5)
                Y5 = Y5 + 20
                .DrawString("Ｄ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                .DrawString("：管径（ｍ）", FONTAP, Brushes.Black, 258, Y5)
                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                .DrawString("：半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                Y5 = Y5 + 40
                .DrawString("Ｖ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                .DrawString("：流速（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5)
                .DrawString("ｇ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                .DrawString("：重力加速度　9.8（ｍ/sec2）", FONTAP, Brushes.Black, 258, Y5 + 20)
                Y5 = Y5 + 40
                .DrawString(SF3, FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                .DrawString("：スリース弁１個当りの損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5)
                .DrawString(SF4, FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                .DrawString("：スリース弁の個数（個）", FONTAP, Brushes.Black, 258, Y5 + 20)
                .DrawString(SF5, FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                .DrawString("：スリース弁の損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                ' Worked trace with SE(13) = 0: the block starts at 132, the formula row is at
                ' 196, the substitution at 244, the total head at 324 and the legend at 420, and
                ' it ends at 592. With a nonzero SE(13) every figure is 32 smaller.
                Y5 = Y5 + 72
                ' Moving N7 on one means the check-valve heading and symbols use the next number
                ' after the sluice valve.
                N7 = N7 + 1
            End If
            'キャッチ弁
            If SE(9) > 0 Then
                ' This block follows the sluice layout but reads PR(188), PR(159), PR(149) and
                ' PR(164), and SE(12) controls its source note.
                SF1 = Format(N7 + 1, "(#)")
                SF2 = Format(N7, "f# ＝ ")
                SF3 = Format(N7, "hf#＝")
                SF4 = Format(N7, "ｆ#・ ")
                SF5 = SF3 & SF4
                SF6 = Format(N7, " × ｎ# ")
                SF7 = Format(N7, "Hf# ＝ ")
                SF8 = Format(N7, "hf#")
                Sf9 = SF7 & SF8 & SF6
                SF10 = Format(N7, "Hf#")
                PTEXT(3) = "  　" & SF1 & "　キャッチ弁"
                ' Y5 is 100 here when the sluice block was skipped, or 592 after a full sluice
                ' block with its source note.
                .DrawString(PTEXT(3), FONTAP, Brushes.Black, 116, Y5)
                SNO = SNO + 1
                Y5 = Y5 + 32
                If SE(12) = 0 Then
                    PTEXT(4) = "ウェルポイント工法便覧より"
                    PTEXT(5) = SF2 & PR(188)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5, Y5 + 32)
                    Y5 = Y5 + 64
                Else
                    PTEXT(4) = SF2 & PR(188)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    Y5 = Y5 + 32
                End If
                X6 = 318
                PTEXT(3) = SF8
                PTEXT(4) = SF5
                PTEXT(5) = " V2 "
                ' PTEXT(6) is empty here but "1" in the sluice block, so this substitution
                ' fraction starts one "1" width further left.
                PTEXT(6) = ""
                PTEXT(7) = " ＝ " & PR(188) & " × "
                PTEXT(8) = ""
                PTEXT(9) = " " & PR(142) & " "
                PTEXT(10) = ""
                PTEXT(11) = " 2 × 9.8 "
                PTEXT(12) = " ＝ " & PR(159) & " ｍ"
                LINE1 = .MeasureString(PTEXT(4), FONTAP).Width
                LINE2 = .MeasureString(PTEXT(5), FONTAP).Width
                LINE3 = .MeasureString(PTEXT(6), FONTAP).Width
                LINE4 = .MeasureString(PTEXT(7), FONTAP).Width
                LINE5 = .MeasureString(PTEXT(8), FONTAP).Width
                LINE6 = .MeasureString(PTEXT(9), FONTAP).Width
                LINE7 = .MeasureString(PTEXT(10), FONTAP).Width
                LINE8 = .MeasureString(PTEXT(11), FONTAP).Width
                LINE9 = .MeasureString("12", FONTAP).Width
                LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
                .DrawString(" V", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE1 + 0 + LINE2 - 2, Y5 - 2, stringFormat03)
                .DrawString(SF5, FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString(" 2g", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE1 + 0, Y5 + 16, X5 + LINE1 + 6 + LINE2, Y5 + 16)
                Y5 = Y5 + 48
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 - 6, Y5 - 2, stringFormat03)
                .DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 8)
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE4 + LINE9 + LINE3, Y5 + 16, X5 + LINE4 + LINE9 + LINE3 + 6 + LINE8, Y5 + 16)
                .DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 48)
                Y5 = Y5 + 80
                X6 = 318
                PTEXT(3) = SF10
                PTEXT(4) = Sf9
                PTEXT(5) = " ＝ " & PR(159) & " × " & PR(149)
                PTEXT(6) = " ＝ " & PR(164) & " ｍ"
                LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
                .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 32)
                .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)
                Y5 = Y5 + 96
            End If
            ' Recomputing N7 and N8 discards the increment from the sluice block, so the legend
            ' symbols depend only on N1 to N3.
            N7 = N1 + N2 + 1
            N8 = N1 + N2 + N3 + 1
            SF1 = Format(N7 + 1, "(#)")
            SF2 = Format(N7, "f#")
            SF3 = Format(N7, "hf#")
            SF4 = Format(N7, "n#")
            SF5 = Format(N7, "Hf#")
            SF6 = Format(N8, "f#")
            SF7 = Format(N8, "hf#")
            SF8 = Format(N8, "n#")
            Sf9 = Format(N8, "Hf#")
            ' This legend is drawn only when the check-valve block above ran.
            If SE(9) > 0 Then
            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
            ' The legend symbols come from N8. For example N1 = 2, N2 = 3 and N3 = 4 give f10,
            ' hf10, n10 and Hf10, whatever numbering the check-valve formula above used.
            .DrawString(SF6, FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            .DrawString("：キャッチ弁の損失係数", FONTAP, Brushes.Black, 258, Y5)
            Y5 = Y5 + 20
            .DrawString("Ｄ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            .DrawString("：管径（ｍ）", FONTAP, Brushes.Black, 258, Y5)
            .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            .DrawString("：半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
            Y5 = Y5 + 40
            .DrawString("Ｖ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            .DrawString("：流速（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5)
            .DrawString("ｇ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            .DrawString("：重力加速度　9.8（ｍ/sec2）", FONTAP, Brushes.Black, 258, Y5 + 20)
            Y5 = Y5 + 40
            ' The per-valve head, count and total head share one 20-unit row spacing, and the
            ' cursor then moves 72 to leave a gap below the block.
            .DrawString(SF7, FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            .DrawString("：キャッチ弁１個当りの損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5)
            .DrawString(SF8, FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            .DrawString("：キャッチ弁の個数（個）", FONTAP, Brushes.Black, 258, Y5 + 20)
            .DrawString(Sf9, FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            .DrawString("：キャッチ弁の損失水頭（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
            Y5 = Y5 + 72
            End If
        End With
    End Sub
End Class
