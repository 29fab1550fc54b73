' Prints one calculation-sheet page for pipe-bend head losses: a 90° bend section when SE(6) is
' nonzero and a 45° bend section when SE(7) is nonzero. After the shared page helpers run, text is
' laid out top to bottom with the shared cursor Y5, and each block moves Y5 down by the height it
' used. All figures come from the shared PR string array and are joined into the text as-is. N7
' carries the sequence number, so when both sections print, the 45° one is numbered (3) and uses
' f2, hf2 and Hf2 instead of (2) and f1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a single page: e.HasMorePages is never set, so it keeps its default of False and the
    ''' job ends after this page.
    ''' </summary>
    Private Sub PrintDocument28_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument28.PrintPage
        ' PNO goes up before the header and footer helpers run, so they see this page's number.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)

        With e.Graphics
            ' BPNON is drawn near the bottom of the page at x=20, y=1100, in the same units as the
            ' rest of the layout.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Positions are written as inch-like values times 100, e.g. 1.88 * 100 = 188 units
            ' from the left edge.
            Y5 = 1 * 100
            X5 = 3.5 * 100
            ' N7 starts at 1 for the first bend section printed and is raised only after the 90°
            ' section, so the 45° section becomes index 2 only when the 90° section was drawn.
            N7 = 1
            ' 90° bend section, drawn only when SE(6) is nonzero; its figures come from PR(185),
            ' PR(156), PR(146) and PR(161).
            If SE(6) <> 0 Then
                ' The section number is N7 + 1, so the first bend section reads "(2)". With N7 = 1
                ' the other patterns give "f1 ＝ ", "hf1＝", "ｆ1・ ", " × ｎ1 ", "Hf1 ＝ ", "hf1" and
                ' "Hf1".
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
                PTEXT(3) = "  　" & SF1 & "　曲管（90°）"
                ' The heading is drawn at a fixed y of 100 because this is always the first block
                ' below the page header.
                .DrawString(PTEXT(3), FONTAP, Brushes.Black, 1 * 116, 1 * 100)     '90°曲管

                ' SNO is advanced only in the 90° section, not in the 45° one.
                SNO = SNO + 1#
                X5 = 1.88 * 100
                Y5 = 1.32 * 100
                X6 = 3.12 * 100
                ' When SE(11) is 0, a handbook line stating R/D = 1.5 comes before the coefficient
                ' line and uses an extra 32 units of height. Otherwise only "f1 ＝ " plus PR(185)
                ' is printed.
                If SE(11) = 0 Then
                    PTEXT(4) = "ウェルポイント工法便覧より Ｒ／Ｄ ＝ 1.5 として"
                    PTEXT(5) = SF2 & PR(185)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5, Y5 + 0.32 * 100)
                    Y5 = Y5 + 0.64 * 100
                Else
                    PTEXT(4) = SF2 & PR(185)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    Y5 = Y5 + 0.32 * 100
                End If

                X6 = 3.18 * 100
                PTEXT(3) = SF8
                PTEXT(4) = SF5
                PTEXT(5) = " V2 "
                PTEXT(6) = "1"
                PTEXT(7) = "＝ " & PR(185) & " × "
                PTEXT(8) = ""
                PTEXT(9) = " " & PR(142) & " "
                PTEXT(10) = ""
                PTEXT(11) = " 2 × 9.8 "
                PTEXT(12) = "＝ " & PR(156) & " ｍ"

                ' These widths set the horizontal placement of the two stacked fractions. LINE1 is
                ' the width of the left-hand label "hf1＝ｆ1・ ", so the V²/2g fraction starts right
                ' after it.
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

                ' The numerator " V" sits at the midpoint of the width measured for " V2 ". The
                ' superscript "2" is drawn in the smaller FONTMP at that width's right edge, 2
                ' units higher.
                .DrawString(" V", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE1 + 0 + LINE2 - 2, Y5 - 2, stringFormat03)
                ' The label is drawn 8 units below the fraction's top line, which puts it level
                ' with the fraction bar drawn 16 units down.
                .DrawString(SF5, FONTAP, Brushes.Black, X5, Y5 + 0.08 * 100)
                .DrawString(" 2g", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5 + 0.16 * 100, stringFormat01)
                ' The bar runs 6 units past the measured numerator width, so the superscript stays
                ' above it.
                .DrawLine(Pens.Black, X5 + LINE1 + 0, Y5 + 0.16F * 100, X5 + LINE1 + 6 + LINE2, Y5 + 0.16F * 100)
                ' Second line: the same formula with numbers, "＝ f × PR(142)² / (2 × 9.8)", drawn
                ' 48 units lower.
                Y5 = Y5 + 0.48 * 100
                ' The numeric fraction begins at LINE4 + LINE9 + LINE3, the widths of "＝ f × ",
                ' "12" and "1", measured from X5. This offset is an approximation and does not
                ' include LINE10.
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 - 6, Y5 - 2, stringFormat03)
                ' Offsetting by LINE10, the width of "hf1", places the "＝" lines right after the
                ' symbol on the line above, so the equal signs line up.
                .DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.08 * 100)
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5 + 0.16 * 100, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE4 + LINE9 + LINE3, Y5 + 0.16F * 100, X5 + LINE4 + LINE9 + LINE3 + 6 + LINE8, Y5 + 0.16F * 100)
                ' PR(156) is printed as the per-bend result here and reused as the first factor of
                ' the total on the next lines.
                .DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.48 * 100)
                ' The total-loss block is three rows, each 32 units apart: "Hf1 ＝ hf1 × ｎ1", then
                ' the substituted values, then the result.
                Y5 = Y5 + 0.8 * 100
                X6 = 3.18 * 100
                PTEXT(3) = SF10
                PTEXT(4) = Sf9
                ' PR(146) is the factor multiplied by the per-bend loss, and PR(161) is shown as
                ' the product.
                PTEXT(5) = " ＝ " & PR(156) & " × " & PR(146)
                PTEXT(6) = " ＝ " & PR(161) & " ｍ"
                LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
                .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.32 * 100)
                .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.64 * 100)
                ' The legend ("where,") starts 96 units down, after the three total-loss rows.
                Y5 = Y5 + (0.96 * 100)
                .DrawString("ここに、", FONTAP, Brushes.Black, 1.84 * 100, Y5)
                ' Symbols are drawn with stringFormat02 anchored at x=255, and their descriptions
                ' start at x=258, so every legend row shares the same column.
                .DrawString("ｆ1", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                .DrawString("：曲管（90°）の損失係数", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                Y5 = Y5 + 0.2 * 100
                .DrawString("Ｄ", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                .DrawString("：管径（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                .DrawString("Ｒ", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                .DrawString("：半径（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                Y5 = Y5 + 0.4 * 100
                .DrawString("Ｖ", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                .DrawString("：流速（ｍ/sec）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                .DrawString("ｇ", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                .DrawString("：重力加速度　9.8（ｍ/sec2）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                Y5 = Y5 + 0.4 * 100
                .DrawString("ｈf1", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                .DrawString("：曲管（90°）１個当りの損失水頭（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                .DrawString("ｎ1", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                .DrawString("：曲管（90°）の個数（個）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                .DrawString("Ｈf1", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.4 * 100, stringFormat02)
                .DrawString("：曲管（90°）の損失水頭（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.4 * 100)
                ' 72 units covers the three final legend rows (0, 20 and 40 units) plus a gap
                ' before the next section.
                Y5 = Y5 + 0.72 * 100
                ' Raising N7 here makes the 45° section number itself (3) and use index 2.
                N7 = N7 + 1
            End If

            ' 45° bend section, using PR(186), PR(157), PR(147) and PR(162), each one index above
            ' its 90° counterpart. Its heading is drawn at the current Y5, so it follows the 90°
            ' section when that section printed, or sits at y=100 when it did not.
            If SE(7) <> 0 Then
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
                PTEXT(3) = "  　" & SF1 & "　曲管（45°）"
                .DrawString(PTEXT(3), FONTAP, Brushes.Black, 1 * 116, Y5)     '45°曲管
                ' Unlike the 90° section, the row below the heading is reached by advancing Y5
                ' from wherever the heading was drawn.
                Y5 = Y5 + (0.32 * 100)
                X5 = 1.88 * 100
                ' SE(12) plays the same role for the 45° bend that SE(11) plays for the 90° bend.
                If SE(12) = 0 Then
                    PTEXT(4) = "ウェルポイント工法便覧より Ｒ／Ｄ ＝ 1.5 として"
                    PTEXT(5) = SF2 & PR(186)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5, Y5 + 0.32 * 100)
                    Y5 = Y5 + 0.64 * 100
                Else
                    PTEXT(4) = SF2 & PR(186)
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    Y5 = Y5 + 0.32 * 100
                End If

                X6 = 3.18 * 100
                PTEXT(3) = SF8
                PTEXT(4) = SF5
                PTEXT(5) = " V2 "
                PTEXT(6) = "1"
                ' The layout steps below repeat the 90° ones exactly. Only the PR indices and the
                ' N7-based labels differ.
                PTEXT(7) = "＝ " & PR(186) & " × "
                PTEXT(8) = ""
                PTEXT(9) = " " & PR(142) & " "
                PTEXT(10) = ""
                PTEXT(11) = " 2 × 9.8 "
                PTEXT(12) = "＝ " & PR(157) & " ｍ"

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
                .DrawString(SF5, FONTAP, Brushes.Black, X5, Y5 + 0.08 * 100)
                .DrawString(" 2g", FONTAP, Brushes.Black, X5 + LINE1 + 0 + LINE2 / 2, Y5 + 0.16 * 100, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE1 + 0, Y5 + 0.16F * 100, X5 + LINE1 + 6 + LINE2, Y5 + 0.16F * 100)
                Y5 = Y5 + 0.48 * 100
                .DrawString(PTEXT(9), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 - 6, Y5 - 2, stringFormat03)
                .DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.08 * 100)
                .DrawString(PTEXT(11), FONTAP, Brushes.Black, X5 + LINE4 + LINE9 + LINE3 + LINE8 / 2, Y5 + 0.16 * 100, stringFormat01)
                .DrawLine(Pens.Black, X5 + LINE4 + LINE9 + LINE3, Y5 + 0.16F * 100, X5 + LINE4 + LINE9 + LINE3 + 6 + LINE8, Y5 + 0.16F * 100)
                .DrawString(PTEXT(12), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.48 * 100)
                Y5 = Y5 + 0.8 * 100
                X6 = 3.18 * 100
                PTEXT(3) = SF10
                PTEXT(4) = Sf9
                ' The total for the 45° bend is PR(157) times PR(147), with PR(162) as the printed
                ' result.
                PTEXT(5) = " ＝ " & PR(157) & " × " & PR(147)
                PTEXT(6) = " ＝ " & PR(162) & " ｍ"
                LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
                .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.32 * 100)
                .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 0.64 * 100)
                Y5 = Y5 + (0.96 * 100)
                .DrawString("ここに、", FONTAP, Brushes.Black, 1.84 * 100, Y5)
                ' The legend symbol is chosen from SE(6) to match the label number N7 produced.
                ' When the 90° section printed, the coefficient is f2; otherwise it is f1.
                If SE(6) > 0 Then
                    .DrawString("ｆ2", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                    .DrawString("：曲管（45°）の損失係数", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                    Y5 = Y5 + 0.2 * 100
                ElseIf SE(7) > 0 Then
                    .DrawString("ｆ1", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                    .DrawString("：曲管（45°）の損失係数", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                    Y5 = Y5 + 0.2 * 100
                End If
                .DrawString("Ｄ", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                .DrawString("：管径（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                .DrawString("Ｒ", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                .DrawString("：半径（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                Y5 = Y5 + 0.4 * 100
                .DrawString("Ｖ", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                .DrawString("：流速（ｍ/sec）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                .DrawString("ｇ", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                .DrawString("：重力加速度　9.8（ｍ/sec2）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                Y5 = Y5 + 0.4 * 100
                ' The same SE(6) test picks hf2, n2 and Hf2 or hf1, n1 and Hf1, keeping the legend
                ' consistent with the formula lines above. Each branch then moves Y5 down by 72
                ' units.
                If SE(6) > 0 Then
                    .DrawString("ｈf2", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                    .DrawString("：曲管（45°）１個当りの損失水頭（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                    .DrawString("ｎ2", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                    .DrawString("：曲管（45°）の個数（個）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                    .DrawString("Ｈf2", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.4 * 100, stringFormat02)
                    .DrawString("：曲管（45°）の損失水頭（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.4 * 100)
                    Y5 = Y5 + 0.72 * 100
                ElseIf SE(7) > 0 Then
                    .DrawString("ｈf1", FONTAP, Brushes.Black, 2.55 * 100, Y5, stringFormat02)
                    .DrawString("：曲管（45°）１個当りの損失水頭（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5)
                    .DrawString("ｎ1", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.2 * 100, stringFormat02)
                    .DrawString("：曲管（45°）の個数（個）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.2 * 100)
                    .DrawString("Ｈf1", FONTAP, Brushes.Black, 2.55 * 100, Y5 + 0.4 * 100, stringFormat02)
                    .DrawString("：曲管（45°）の損失水頭（ｍ）", FONTAP, Brushes.Black, 2.58 * 100, Y5 + 0.4 * 100)
                    Y5 = Y5 + 0.72 * 100
                End If
            End If
        End With

    End Sub
End Class
