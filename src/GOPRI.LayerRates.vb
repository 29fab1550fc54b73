' Prints one report page that explains, in Japanese, how each layer's required pumping rate is
' obtained, and then tabulates the per-layer results. The PrintPage handler advances the shared
' page counter PNO and calls the shared page-furniture helpers. It then uses the class-level flags
' D(0), GUN, TEKIYOU, SISUI, EIKYO and IDO to choose which formula and symbol legend to draw. A
' single running vertical position, Y5, is carried down the page, and each block adds its own
' height so the next block starts below it. The closing table reads its per-layer values from WRS
' or WRT (chosen by D(0)), HK and DT, and sums the rates into a total row.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Math

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form


    Private Sub PrintDocument24_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument24.PrintPage
        ' PNO is class-level state shared across pages, and it is incremented before the header
        ' and footer helpers run, so any helper that reads it sees this page's count.
        PNO = PNO + 1

        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)
        With e.Graphics
            ' Str puts a leading space in front of a non-negative number. This value is drawn near
            ' the bottom of the page at y = 1100, apart from the Y5 flow.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Y5 is the running top coordinate for everything that follows, and it starts at 100.
            ' The heading says group wells when GUN is exactly 1.0 and single well for any other
            ' value.
            Y5 = 100
            If GUN = 1.0 Then
                .DrawString("  (4)　各層の揚水量（群井戸として）", FONTAP, Brushes.Black, 116, Y5)
            Else
                .DrawString("  (4)　各層の揚水量（単一井戸として）", FONTAP, Brushes.Black, 116, Y5)
            End If
            ' D(0) = 1.0 selects PR(42) as the drawdown quoted in the intro sentence, and any
            ' other value selects PR(52). Both are concatenated as-is, so their text formatting
            ' comes from wherever PR was filled.
            If D(0) = 1.0 Then
                DAT1 = "     （3）による掘削部全体の必要揚水量は全体水位を" & PR(42) & "ｍ低下させるのに要するものであり"
            Else
                DAT1 = "     （3）による掘削部全体の必要揚水量は全体水位を" & PR(52) & "ｍ低下させるのに要するものであり"
            End If
            DAT2 = "     各層毎の必要揚水量を下記に求める。この合計は掘削部全体の必要揚水量に概略一致"
            DAT3 = "     する。"
            ' The three intro lines sit at Y5+32, +52 and +72. Adding 104 at the next step leaves
            ' one blank line before the formula: Y5 goes from 100 to 204.
            .DrawString(DAT1, FONTAP, Brushes.Black, 116, Y5 + 32)
            .DrawString(DAT2, FONTAP, Brushes.Black, 116, Y5 + 52)
            .DrawString(DAT3, FONTAP, Brushes.Black, 116, Y5 + 72)
            ' X5 = 188 is the left edge of the formula in the D(0) = 1 group-well branch and in
            ' the final else branch. The single-well branch uses TABSET(5) = 188 for the same
            ' edge.
            X5 = 188
            Y5 = Y5 + 104


            ' D(0) = 1.0 draws the steady-state forms, either the group-well log-distance formula
            ' or one of four single-well TEKIYOU variants. Any other D(0) value falls to the else
            ' branch, which draws the formula built on the well function Wi(u) with storage
            ' coefficient and pumping time.
            If D(0) = 1.0 Then
                If GUN = 1.0 Then
                    ' Subtracting 80 here and then drawing at Y5+80, +88 and +96 gives a net zero
                    ' shift. With Y5 = 204 the numerator lands at 204, "Ｑoi＝" at 212 and the
                    ' denominator at 220. The same lowered Y5 is the base for the legend offsets
                    ' J.
                    Y5 = Y5 - 80
                    ' The x passed here is the midpoint of the fraction: the later single-well
                    ' code adds width/2 to reach that same midpoint before calling with
                    ' stringFormat01. The gaps after Ｈi and ｈi are left blank for the superscript
                    ' "2"s drawn in FONTMP further down.
                    .DrawString("π・ｋi・（Ｈi   －ｈi   ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 80, stringFormat01)
                    .DrawString("Ｑoi＝ ", FONTAP, Brushes.Black, X5 - 4, Y5 + 88)

                    If SISUI = 1 Then
                        .DrawString("ｌｎ（Ｒi'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 96, stringFormat01)
                        ' LINE3 is the width of the whole equation, including the "Ｑoi＝ " prefix.
                        ' It is measured from the primed or unprimed denominator to match what was
                        ' just drawn.
                        LINE3 = .MeasureString("Ｑoi＝ ｌｎ（Ｒi'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    Else
                        .DrawString("ｌｎ（Ｒi）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 96, stringFormat01)
                        LINE3 = .MeasureString("Ｑoi＝ ｌｎ（Ｒi）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    End If
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 168, Y5 + 76)
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 210, Y5 + 76)
                    ' The fraction bar runs at y = Y5+96, the top of the denominator line,
                    ' spanning X5+46 to X5+282. This span is fixed and is not derived from LINE3.
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 96, X5 + 282, Y5 + 96)

                    ' For IDO 2 or 3 a "／ Γ" divisor is appended after the equation. LINE3 is
                    ' remeasured from the unprimed denominator, so Γ's x position does not depend
                    ' on SISUI.
                    If (IDO = 2.0 Or IDO = 3.0) = True Then
                        LINE3 = .MeasureString("Ｑoi＝ ｌｎ（Ｒi）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                        .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 88)
                    End If

                    ' J is the legend offset below the formula base. It steps by 20 per legend
                    ' line, and the first line is at Y5+128.
                    J = 128
                    .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + J)
                    .DrawString("Qoi", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                    .DrawString("：各層の必要揚水量（m /min）", FONTAP, Brushes.Black, 258, Y5 + J)
                    .DrawString("3", FONTMP, Brushes.Black, 410, Y5 + J)
                    .DrawString("ｋi", FONTAP, Brushes.Black, 255, Y5 + J + 20, stringFormat02)
                    ' When EIKYO is exactly 1.0, the permeability line adds a note that the value
                    ' is taken per layer.
                    If EIKYO = 1.0 Then
                        .DrawString("：透水係数（ｍ/min）： 各層の透水係数", FONTAP, Brushes.Black, 258, Y5 + J + 20)
                    Else
                        .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + J + 20)
                    End If

                    J = J + 40
                    ' SISUI = 1 switches every radius symbol to its primed (apparent) form. EIKYO
                    ' = 0.0 labels it as the single radius for the overall drawdown, and any other
                    ' EIKYO value labels it as per-layer with the subscript i.
                    If SISUI = 1 Then
                        If EIKYO = 0.0 Then
                            .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                            .DrawString("：見かけの影響半径（ｍ）：全体水位の低下に対する影響半径 ", FONTAP, Brushes.Black, 258, Y5 + J)
                        Else
                            .DrawString("Ｒi'", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                            .DrawString("：見かけの影響半径（ｍ）：各層毎の値", FONTAP, Brushes.Black, 258, Y5 + J)
                        End If
                    Else
                        If EIKYO = 0.0 Then
                            .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                            .DrawString("：影響半径（ｍ）：全体水位の低下に対する影響半径 ", FONTAP, Brushes.Black, 258, Y5 + J)
                        Else
                            .DrawString("Ｒi", FONTAP, Brushes.Black, 255, Y5 + J, stringFormat02)
                            .DrawString("：影響半径（ｍ）：各層毎の値", FONTAP, Brushes.Black, 258, Y5 + J)
                        End If
                    End If
                    .DrawString("Ｈi", FONTAP, Brushes.Black, 255, Y5 + J + 20, stringFormat02)
                    .DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J + 20)
                    .DrawString("ｈi", FONTAP, Brushes.Black, 255, Y5 + J + 40, stringFormat02)
                    .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J + 40)
                    .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + J + 60, stringFormat02)
                    .DrawString("：排水計画で計画水位位置からｉ番目のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J + 60)
                    .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + J + 80, stringFormat02)
                    .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + J + 80)

                    ' The Γ legend line costs one more row, 20 units. Worked example with Y5 = 124
                    ' and J = 168: the next block starts at 424 with Γ, or 404 without.
                    If IDO = 2.0 Or IDO = 3.0 Then
                        .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + J + 100, stringFormat02)
                        .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + J + 100)
                        Y5 = Y5 + J + 132
                    Else
                        Y5 = Y5 + J + 112
                    End If

                Else
                    ' LINE3 here is only the width of the "Ｑoi  ＝ " prefix. Each fraction starts
                    ' at TABSET(5)+LINE3 and is centred at TABSET(5)+LINE3+LINE4/2.
                    LINE3 = .MeasureString("Ｑoi  ＝ ", FONTAP).Width


                    ' TABSET(5) = 188 matches X5 as the formula's left edge. TABSET(2) = 208
                    ' indents the auxiliary G equation in case 2.
                    TABSET(1) = 258
                    TABSET(2) = 208
                    TABSET(3) = 140
                    TABSET(4) = 140
                    TABSET(5) = 188


                    ' Only TEKIYOU values 1 to 4 draw anything. Any other value draws no formula
                    ' or legend and leaves Y5 unchanged, so the result sentence follows straight
                    ' after the intro.
                    Select Case TEKIYOU
                        Case 1.0
                            Y5 = Y5 + 0
                            LINE4 = .MeasureString("２π・ｋi・Ｂ（Ｈi－ｈi）", FONTAP).Width
                            .DrawString("２π・ｋi・Ｂ（Ｈi－ｈi）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                            .DrawString("Ｑoi＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                            ' The fraction bar sits at Y5+18, between the numerator at Y5 and the
                            ' denominator at Y5+20. It extends 2 units past each end of the
                            ' measured numerator.
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
                            If SISUI = 1 Then
                                .DrawString("ｌｎ（Ｒ'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            Else
                                .DrawString("ｌｎ（Ｒ／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            End If
                            ' Case 1 advances 54 past the formula, and then 144 past its seven
                            ' legend lines at offsets 0 to 120. In total the page moves down 198
                            ' from the formula top.
                            Y5 = Y5 + 54
                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
                            .DrawString("Ｑoi", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                            .DrawString("：各層の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)
                            .DrawString("ｋi", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：透水係数（ｍ/min）：各層の透水係数", FONTAP, Brushes.Black, 258, Y5 + 20)
                            .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                            If SISUI = 1 Then
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                                .DrawString("：各層の見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                                .DrawString("：各層の影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                            End If
                            .DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                            .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)
                            .DrawString("Ｈi", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                            .DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)
                            .DrawString("ｈi", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                            .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)
                            Y5 = Y5 + 144
                        Case 2.0
                            Y5 = Y5 + 0
                            LINE4 = .MeasureString("２π・ｋi・Ｂ（Ｈi－ｈi）", FONTAP).Width
                            .DrawString("２π・ｋi・Ｂ（Ｈi－ｈi）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                            .DrawString("Ｑoi＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                            ' The "・Ｇ" multiplier is drawn just right of the fraction bar's end,
                            ' at LINE3+LINE4+4, on the same baseline as "Ｑoi＝".
                            .DrawString("・Ｇ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 + 4, Y5 + 10)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
                            If SISUI = 1 Then
                                .DrawString("ｌｎ（Ｒi'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            Else
                                .DrawString("ｌｎ（Ｒi／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            End If
                            Y5 = Y5 + 52
                            ' These widths lay out the G equation left to right. LINE7 is the "Ｇ ＝
                            ' " prefix. LINE8 is the Ｗ/Ｂ fraction. LINE10 is the text up to the
                            ' radical. LINE9 is the radicand. LINE12 is " × COS ( ". LINE13 is the
                            ' πＷ/2Ｂ fraction.
                            LINE6 = .MeasureString("Ｇ ", FONTAP).Width
                            LINE7 = .MeasureString("Ｇ ＝ ", FONTAP).Width
                            LINE8 = .MeasureString(" Ｗ ", FONTAP).Width
                            LINE9 = .MeasureString(" ２Ｗ ", FONTAP).Width
                            LINE10 = .MeasureString(" Ｗ × { 1 + 7 × ", FONTAP).Width
                            ' LINE11 marks where the radicand ends. It is LINE10, plus a 12-unit
                            ' gap left for the hand-drawn radical sign, plus the radicand width
                            ' LINE9.
                            LINE11 = LINE10 + 12 + LINE9
                            LINE12 = .MeasureString(" × COS ( ", FONTAP).Width
                            LINE13 = .MeasureString(" πＷ ", FONTAP).Width
                            .DrawString("Ｗ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8 / 2, Y5, stringFormat01)
                            .DrawString("ｒ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE10 + 12 + LINE9 / 2, Y5, stringFormat01)
                            .DrawString("πＷ", FONTAP, Brushes.Black, (TABSET(2) + LINE7) + (LINE11 + 4 + LINE12) + LINE13 / 2, Y5, stringFormat01)

                            .DrawString("Ｇ ＝ ", FONTAP, Brushes.Black, TABSET(2), Y5 + 10)
                            .DrawString(" × { 1 + 7 × ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8, Y5 + 10)
                            ' The cosine text starts 4 units after the radicand ends. Its argument
                            ' fraction begins LINE12 further on, and ") }" closes the expression
                            ' right after LINE13.
                            .DrawString(" × COS ( ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4, Y5 + 10)
                            .DrawString(") } ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13, Y5 + 10)
                            .DrawLine(Pens.Black, TABSET(2) + LINE7 - 2, Y5 + 18, TABSET(2) + LINE7 + LINE8 + 2, Y5 + 18)
                            .DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10 + 12, Y5 + 18, TABSET(2) + LINE7 + LINE11 + 2, Y5 + 18)
                            .DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12, Y5 + 18, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13, Y5 + 18)
                            .DrawString("Ｂ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                            .DrawString("２Ｗ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE10 + 12 + LINE9 / 2, Y5 + 20, stringFormat01)
                            .DrawString("２Ｂ", FONTAP, Brushes.Black, TABSET(2) + LINE7 + LINE11 + 4 + LINE12 + LINE13 / 2, Y5 + 20, stringFormat01)
                            ' These three lines draw the square-root sign over ｒ/２Ｗ. A short tick
                            ' runs down to Y5+40, a stroke rises to Y5−2, and an overbar runs
                            ' across to the radicand's end plus 2.
                            .DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10, Y5 + 36, TABSET(2) + LINE7 + LINE10 + 4, Y5 + 40)
                            .DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10 + 4, Y5 + 40, TABSET(2) + LINE7 + LINE10 + 8, Y5 - 2)
                            .DrawLine(Pens.Black, TABSET(2) + LINE7 + LINE10 + 8, Y5 - 2, TABSET(2) + LINE7 + LINE11 + 2, Y5 - 2)

                            ' Case 2 moves down 52 past the main formula, then 44 past the G
                            ' equation, then 184 past its nine legend lines.
                            Y5 = Y5 + 44

                            Y5 = Y5 + 0
                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
                            .DrawString("Ｑoi", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                            .DrawString("：各層の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)
                            .DrawString("ｋi", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：透水係数（ｍ/min）：各層の透水係数", FONTAP, Brushes.Black, 258, Y5 + 20)
                            .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                            If SISUI = 1 Then
                                .DrawString("Ｒi'", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                                .DrawString("：各層の見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                            Else
                                .DrawString("Ｒi", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                                .DrawString("：各層の影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                            End If
                            .DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                            .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)
                            .DrawString("Ｈi", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                            .DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)
                            .DrawString("ｈi", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                            .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)
                            .DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 140, stringFormat02)
                            .DrawString("：井戸の透水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 140)
                            .DrawString("Ｇ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                            .DrawString("：コツエニーによる修正係数", FONTAP, Brushes.Black, 258, Y5 + 160)
                            Y5 = Y5 + 184
                        Case 3.0
                            Y5 = Y5 + 0
                            LINE4 = .MeasureString(" π・ｋi（Ｈi2－ｈi2）", FONTAP).Width
                            ' LINE6 and LINE7 measure the numerator only up to each exponent gap,
                            ' so each FONTMP "2" lands just after Ｈi and ｈi, raised 2 units.
                            LINE6 = .MeasureString(" π・ｋi（Ｈi  ", FONTAP).Width
                            LINE7 = .MeasureString(" π・ｋi（Ｈi  －ｈi  ", FONTAP).Width
                            .DrawString(" π・ｋi・（Ｈi  －ｈi  ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                            .DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE6, Y5 - 2)
                            .DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE7, Y5 - 2)

                            .DrawString("Ｑoi ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 4, Y5 + 18)
                            If SISUI = 1 Then
                                .DrawString("ｌｎ（Ｒi'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            Else
                                .DrawString("ｌｎ（Ｒi／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            End If
                            ' Case 3 advances 54 past the formula and 124 past its six legend
                            ' lines. Unlike cases 1 and 2, its legend has no Ｂ line.
                            Y5 = Y5 + 54
                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
                            .DrawString("Ｑoi", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                            .DrawString("：掘削部全体の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)

                            .DrawString("ｋi", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：透水係数（ｍ/min）：各層の透水係数", FONTAP, Brushes.Black, 258, Y5 + 20)
                            If SISUI = 1 Then
                                .DrawString("Ｒi'", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                                .DrawString("：各層の見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                            Else
                                .DrawString("Ｒi", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                                .DrawString("：各層の影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                            End If
                            .DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                            .DrawString("Ｈi", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                            .DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)
                            .DrawString("ｈi", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                            .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)
                            Y5 = Y5 + 124
                        Case 4.0
                            Y5 = Y5 + 0
                            LINE4 = .MeasureString("π・ｋi（Ｈi2 －ｈi2 ）", FONTAP).Width
                            LINE6 = .MeasureString("π・ｋi（Ｈi  ", FONTAP).Width
                            LINE7 = .MeasureString("π・ｋi（Ｈi  －ｈi  ", FONTAP).Width
                            ' Case 4 multiplies the base fraction by two radicals. Each x offset
                            ' is measured from TABSET(5)+LINE3. LINE10 = LINE4+16 starts the first
                            ' radicand, the fraction (ｔ+0.5ｒ)/ｈ. LINE10+LINE11 = LINE4+LINE14+32
                            ' starts the second radicand, (2ｈ−ｔ)/ｈ, and LINE13 places its
                            ' fourth-root sign and the small "4" index.
                            LINE14 = .MeasureString(" ｔ + 0.5ｒ ", FONTAP).Width
                            LINE15 = .MeasureString(" 2ｈ－ ｔ ", FONTAP).Width
                            LINE10 = LINE4 + 16
                            LINE11 = LINE14 + 16
                            LINE12 = LINE4 + LINE14 + 8
                            LINE13 = LINE10 + LINE14 + 8
                            .DrawString("π・ｋ（Ｈi  －ｈi  ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5, stringFormat01)
                            .DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE6, Y5 - 2)
                            .DrawString("2", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE7, Y5 - 2)
                            .DrawString(" ｔ + 0.5ｒ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE10 + LINE14 / 2, Y5, stringFormat01)
                            ' Here the x is written as LINE4+(LINE14+32)+LINE15/2, which equals
                            ' LINE10+LINE11+LINE15/2. This is the same midpoint used for the ｈ
                            ' denominator below it.
                            .DrawString(" 2ｈ－ ｔ ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 + (LINE14 + 32) + LINE15 / 2, Y5, stringFormat01)
                            .DrawString("4", FONTMP, Brushes.Black, TABSET(5) + LINE3 + LINE13, Y5 - 2, stringFormat01)
                            .DrawString("Ｑoi ＝ ", FONTAP, Brushes.Black, TABSET(5), Y5 + 10)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 - 2, Y5 + 18, TABSET(5) + LINE3 + LINE4 + 2, Y5 + 18)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE10, Y5 + 18, TABSET(5) + LINE3 + LINE10 + LINE14, Y5 + 18)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE10 + LINE11, Y5 + 18, TABSET(5) + LINE3 + LINE10 + LINE11 + LINE15, Y5 + 18)

                            If SISUI = 1 Then
                                .DrawString("ｌｎ（Ｒi'／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            Else
                                .DrawString("ｌｎ（Ｒi／ｒ）", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE4 / 2, Y5 + 20, stringFormat01)
                            End If
                            .DrawString("ｈ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE10 + LINE14 / 2, Y5 + 20, stringFormat01)
                            .DrawString("ｈ", FONTAP, Brushes.Black, TABSET(5) + LINE3 + LINE10 + LINE11 + LINE15 / 2, Y5 + 20, stringFormat01)

                            ' The first three lines draw the square-root sign whose overbar ends
                            ' at LINE10+LINE14+2. The next three draw the second radical sign
                            ' starting at LINE13, with its overbar reaching past the (2ｈ−ｔ)/ｈ
                            ' fraction.
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE4 + 8, Y5 + 36, TABSET(5) + LINE3 + LINE4 + 12, Y5 + 40)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE4 + 12, Y5 + 40, TABSET(5) + LINE3 + LINE4 + 16, Y5 - 2)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE4 + 16, Y5 - 2, TABSET(5) + LINE3 + LINE10 + LINE14 + 2, Y5 - 2)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE13, Y5 + 36, TABSET(5) + LINE3 + LINE13 + 4, Y5 + 40)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE13 + 4, Y5 + 40, TABSET(5) + LINE3 + LINE13 + 8, Y5 - 2)
                            .DrawLine(Pens.Black, TABSET(5) + LINE3 + LINE13 + 8, Y5 - 2, TABSET(5) + LINE3 + LINE10 + LINE11 + LINE15 + 2, Y5 - 2)


                            Y5 = Y5 + 54

                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
                            .DrawString("Ｑoi", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
                            .DrawString("：掘削部全体の必要排水量（m3/min）", FONTAP, Brushes.Black, 258, Y5)
                            .DrawString("ｋi", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：透水係数（ｍ/min）：各層の透水係数", FONTAP, Brushes.Black, 258, Y5 + 20)
                            If SISUI = 1 Then
                                .DrawString("Ｒi'", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                                .DrawString("：各層の見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                            Else
                                .DrawString("Ｒi", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                                .DrawString("：各層の影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                            End If
                            .DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                            .DrawString("Ｈi", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                            .DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)
                            .DrawString("ｈi", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                            .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)
                            .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                            .DrawString("：内水位以深の井戸の長さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)
                            Y5 = Y5 + 144
                    End Select
                End If
            Else
                ' Subtracting 84 and then drawing at +84, +92 and +100 keeps the Q formula at the
                ' incoming Y5. The next step then jumps 132 to place the ｕi definition below it.
                Y5 = Y5 - 84
                .DrawString(" Ｔ・（Ｈi－ｈi）", FONTAP, Brushes.Black, X5 + 88, Y5 + 84, stringFormat01)
                .DrawString("Ｑoi＝", FONTAP, Brushes.Black, X5, Y5 + 92)
                .DrawString(" 0.0796Ｗi(u)", FONTAP, Brushes.Black, X5 + 88, Y5 + 100, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 100, X5 + 146, Y5 + 100)
                Y5 = Y5 + 132
                ' The ｕi fraction puts xi²·ｓ over 4Ｔ·ｔ. The FONTMP "2" is squeezed into the gap
                ' after "xi", 2 units higher.
                .DrawString("xi  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + 70, Y5 - 2)
                .DrawString("ｕi ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)
                J = 48
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + J)
                .DrawString("Ｑi", FONTAP, Brushes.Black, 243, Y5 + J, stringFormat02)
                .DrawString("：各層の必要揚水量（m /min）", FONTAP, Brushes.Black, 246, Y5 + J)
                .DrawString("3", FONTMP, Brushes.Black, 398, Y5 + J)
                .DrawString("Ｔ", FONTAP, Brushes.Black, 243, Y5 + J + 20, stringFormat02)
                .DrawString("：透水量係数（㎡/min） ＝　透水係数（ｋ）×帯水層厚さ（Ｈ）", FONTAP, Brushes.Black, 246, Y5 + J + 20)
                .DrawString("Ｗi(u)", FONTAP, Brushes.Black, 243, Y5 + J + 40, stringFormat02)
                .DrawString("：ｕiの井戸関数", FONTAP, Brushes.Black, 246, Y5 + J + 40)
                .DrawString("Ｈi", FONTAP, Brushes.Black, 243, Y5 + J + 60, stringFormat02)
                .DrawString("：影響半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 246, Y5 + J + 60)
                .DrawString("ｈi", FONTAP, Brushes.Black, 243, Y5 + J + 80, stringFormat02)
                .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 246, Y5 + J + 80)
                .DrawString("ｓ", FONTAP, Brushes.Black, 243, Y5 + J + 100, stringFormat02)
                ' The storage coefficient and pumping time are printed with their values appended
                ' straight from PR(58) and PR(59). This branch's legend uses x = 243/246, slightly
                ' left of the 255/258 columns used elsewhere.
                .DrawString("：貯留係数           ＝" & PR(58), FONTAP, Brushes.Black, 246, Y5 + J + 100)
                .DrawString("ｔ", FONTAP, Brushes.Black, 243, Y5 + J + 120, stringFormat02)
                .DrawString("：揚水継続時間（min） ＝" & PR(59), FONTAP, Brushes.Black, 246, Y5 + J + 120)
                .DrawString("ｘｉ", FONTAP, Brushes.Black, 243, Y5 + J + 140, stringFormat02)
                .DrawString("：排水計画で計画水位位置からｉ番目のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 246, Y5 + J + 140)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 243, Y5 + J + 160, stringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 246, Y5 + J + 160)
                ' With J = 48, the nine legend lines occupy offsets 48 to 208. Adding J+192 leaves
                ' a gap before the result sentence.
                Y5 = Y5 + J + 192
            End If
            .DrawString("  上記の式よりディ－プウェル各層毎の計算結果は下表のようになる。", FONTAP, Brushes.Black, 172, Y5)
            Y5 = Y5 + 32
            ' The table spans x = 128 to 712. Its header band is 40 units tall, from Y5 to Y5+40,
            ' and holds two header lines at Y5+3 and Y5+23.
            .DrawLine(Pens.Black, 128, Y5, 712, Y5)
            J3 = Y5 + 40
            If D(0) = 1.0 Then
                ' J2 is the number of layer rows drawn. When C(0) is 1.0, or U(39) is 1.0 in the
                ' other branch, the table shows only the header and the total. Otherwise J2 counts
                ' layers 1 to HK(2) whose rate entry, at index I+10, is greater than zero.
                If C(0) = 1.0 Then
                    J2 = 0
                Else
                    J2 = 0
                    For I = 1 To HK(2)
                        If WRS(I + 10) > 0.0 Then
                            J2 = J2 + 1
                        End If
                    Next
                End If
            Else
                If U(39) = 1.0 Then
                    J2 = 0
                Else
                    J2 = 0
                    For I = 1 To HK(2)
                        If WRT(I + 10) > 0.0 Then
                            J2 = J2 + 1
                        End If
                    Next
                End If
            End If

            ' This draws J2+2 horizontal lines, 20 apart, from J3 = Y5+40, and J4 ends as the
            ' bottom border. With J2 = 3 the lines are at Y5+40, 60, 80, 100 and 120: three layer
            ' bands plus a total band. With J2 = 0 only the total band from Y5+40 to Y5+60
            ' remains.
            For I = 0 To J2 + 1
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 128, J4, 712, J4)
            Next

            .DrawLine(Pens.Black, 128, Y5, 128, J4)
            .DrawLine(Pens.Black, 208, Y5, 208, J4)
            .DrawLine(Pens.Black, 304, Y5, 304, J4 - 20)
            .DrawLine(Pens.Black, 400, Y5, 400, J4 - 20)
            .DrawLine(Pens.Black, 520, Y5, 520, J4 - 20)
            .DrawLine(Pens.Black, 616, Y5, 616, J4)
            .DrawLine(Pens.Black, 712, Y5, 712, J4)

            ' Centred header text sits at each column's midpoint. For example, 168 is midway
            ' between the borders at 128 and 208.
            .DrawString("層番号", FONTAP, Brushes.Black, 168, Y5 + 13, stringFormat01)
            .DrawString("水位高", FONTAP, Brushes.Black, 256, Y5 + 3, stringFormat01)
            .DrawString("計画水位高", FONTAP, Brushes.Black, 352, Y5 + 3, stringFormat01)
            .DrawString("透水係数", FONTAP, Brushes.Black, 460, Y5 + 3, stringFormat01)
            .DrawString("影響半径", FONTAP, Brushes.Black, 568, Y5 + 3, stringFormat01)
            .DrawString("計算揚水量", FONTAP, Brushes.Black, 664, Y5 + 3, stringFormat01)
            .DrawString("Ｈi(ｍ)", FONTAP, Brushes.Black, 256, Y5 + 23, stringFormat01)
            .DrawString("ｈi(ｍ)", FONTAP, Brushes.Black, 352, Y5 + 23, stringFormat01)
            .DrawString("Ki(m/min)", FONTAP, Brushes.Black, 460, Y5 + 23, stringFormat01)
            If SISUI = 1 Then
                .DrawString("Ri'(m/min)", FONTAP, Brushes.Black, 568, Y5 + 23, stringFormat01)
            Else
                .DrawString("Ri(m/min)", FONTAP, Brushes.Black, 568, Y5 + 23, stringFormat01)
            End If
            .DrawString("Qoi(m /min)", FONTAP, Brushes.Black, 664, Y5 + 23, stringFormat01)
            .DrawString("3", FONTMP, Brushes.Black, 667, Y5 + 23, stringFormat01)
            ' J4−17 places the total label 3 units below the last band's top line. This matches
            ' how J5 sits 3 units below each row line.
            .DrawString("合　計", FONTAP, Brushes.Black, 568, J4 - 17, stringFormat01)


            ' J5 = Y5+43 is the text top of the first data row, 3 units below the line at Y5+40.
            ' Each later row steps down 20.
            J5 = Y5 + 43
            QT1 = 0.0
            QT2 = 0.0
            ST1 = 0.0
            ST2 = 0.0
            ' The total QT1 sums the rate entries at indices 11 to HK(2)+10 for every layer,
            ' whether or not the layer has a printed row. It reads from WRS when D(0) = 1.0 and
            ' from WRT otherwise.
            If D(0) = 1.0 Then
                J6 = 1241
                For I = 1 To HK(2)
                    QT1 = QT1 + WRS(I + 10)
                Next
            Else
                J6 = 1261
                For I = 1 To HK(2)
                    QT1 = QT1 + WRT(I + 10)
                Next
            End If
            ' The format "###,##0.000" gives thousands separators and three decimals. For example,
            ' 1234.5 prints as "1,234.500".
            BSE1 = Format(QT1, "###,##0.000")

            I1 = HK(5)
            I2 = HK(8)
            ' MU carries the upper height column from row to row. It starts at HK(0), and each
            ' row's lower value becomes the next row's upper value.
            MU = HK(0)
            For I = 1 To J2
                If D(0) = 1.0 Then
                    BSE9 = Format(WRS(I), "###,##0.000")
                    ' In the D(0) = 1 case the permeability column reads DT's row I−1, so layer 1
                    ' uses DT(0, 1). In the other case every row shows the same HK(1), with ten
                    ' decimals.
                    BSE4 = Format(DT(I - 1, 1), "##0.0000000000")
                Else
                    BSE9 = Format(WRT(I), "###,##0.000")
                    BSE4 = Format(HK(1), "##0.0000000000")
                End If
                ' Layer HK(5) is checked before layer HK(8), so if both indices match, the HK(5)
                ' rule wins. For that layer the lower height is HK(0) − HK(4), taken from the
                ' starting height rather than the running MU. Every other layer subtracts DT(I−1,
                ' 0) from MU.
                If I = I1 Then
                    ML = HK(0) - HK(4)
                ElseIf I = I2 Then
                    ML = MU - HK(9)
                Else
                    ' Worked example: HK(0) = 20 and DT(0, 0) = 5, with neither special index at
                    ' 1. Row 1 then shows 20.000 and 15.000, and row 2 starts from 15.000.
                    ML = MU - DT(I - 1, 0)
                End If
                BSE2 = Format(MU, "###,##0.000")
                BSE3 = Format(ML, "###,##0.000")
                MU = ML
                If D(0) = 1.0 Then
                    BSE5 = Format(WRS(I), "###,##0.000")
                    BSE6 = Format(WRS(I + 10), "###,##0.000")
                Else
                    BSE5 = Format(WRT(I), "###,##0.000")
                    BSE6 = Format(WRT(I + 10), "###,##0.000")
                End If
                .DrawString("第" & I & "層", FONTAP, Brushes.Black, 168, J5, stringFormat01)
                ' Numbers are drawn with stringFormat02 at x values 4 units left of each column's
                ' right border (304, 400, 520, 616, 712). This is the same way the legend symbols
                ' are aligned against 255.
                .DrawString(BSE2, FONTAP, Brushes.Black, 300, J5, stringFormat02)
                .DrawString(BSE3, FONTAP, Brushes.Black, 396, J5, stringFormat02)
                .DrawString(BSE4, FONTAP, Brushes.Black, 516, J5, stringFormat02)
                .DrawString(BSE5, FONTAP, Brushes.Black, 612, J5, stringFormat02)
                .DrawString(BSE6, FONTAP, Brushes.Black, 708, J5, stringFormat02)
                J6 = J6 + 7
                J5 = J5 + 20
            Next
            ' After the loop J5 has advanced J2 rows, so it already points into the total band.
            ' The formatted QT1 is drawn there under the rate column.
            .DrawString(BSE1, FONTAP, Brushes.Black, 708, J5, stringFormat02)
        End With
    End Sub

End Class
