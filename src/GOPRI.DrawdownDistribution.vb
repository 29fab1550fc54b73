' Prints the drawdown-distribution section of a report as one page: a heading, the drawdown
' formula selected by shared flags, a legend whose values come from the PR text array, and two
' side-by-side tables of distance and drawdown for points 1 to 40. The PrintDocument9 PrintPage
' handler does all of it. It advances PNO and calls PrintArea, DateTime, PageNomber and
' PageFootor, then lays out the body from top to bottom using the cursor Y5 and the table cursors
' J, J3, J5 and J6. GUN, D(0), TEKIYOU, SISUI, TEIKA, EIKYO, IDO, DWCL and PR must be set
' beforehand; the handler reads them without changing them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs once for each page that PrintDocument9 prints. The body is placed at absolute page
	''' coordinates: x from 80 (the row labels) to about 732, and y from 100 for the heading down to
	''' the tables. Every layout variable it writes (X5, Y5, J…, P…, LINE…) lives at form level and
	''' is fully reassigned on the path that uses it. Option Strict Off lets integers such as row
	''' numbers be passed as DrawString text without explicit conversion.
	''' </summary>
	Private Sub PrintDocument9_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument9.PrintPage
		' PNO is incremented before the four helper calls, so any of them that reads it sees the
		' value for this page. Each invocation of the handler advances it by exactly one.
		PNO = PNO + 1
		' The helpers draw on the same Graphics before the body does. Their output and the body's
		' fixed coordinates are positioned independently, so moving one does not shift the other.
		PrintArea(e.Graphics)
		DateTime(e.Graphics)
		PageNomber(e.Graphics)
		PageFootor(e.Graphics)

        With e.Graphics
            ' Str renders a non-negative BPNON with a leading space. That space is part of the
            ' text printed at (20, 1100) near the bottom edge.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)


            ' GUN = 1 prints the heading for drawdown of the wells as a group, plus the sentence
            ' that the group drawdown superposes each well's drawdown. Any other GUN value prints
            ' the heading that treats the whole excavation as one well.
            If GUN = 1 Then
                .DrawString("  4.　群井戸としての水位低下分布", FONTAP, Brushes.Black, 116, 100)
                .DrawString("        群井による水位低下量は個々の井戸による水位低下量を重ね合わせる次式により求める。", FONTAP, Brushes.Black, 116, 132)
            Else
                .DrawString("  4.　単一井戸とみなした場合の水位低下分布", FONTAP, Brushes.Black, 116, 100)
                .DrawString("       掘削部全体を１本の井戸とみなした場合の水位低下量は、次式により求める。", FONTAP, Brushes.Black, 116, 132)
            End If

            ' Y5 is the running vertical cursor for the body. Its start of 164 is one 32-px row
            ' below the second heading line at 132, which is itself 32 px below the first at 100.
            Y5 = 164
            ' This block only prepares the three legend strings: DAT111 (the flow symbol), DAT112
            ' (its description) and DAT113 (the symbol with its value and unit). Whichever formula
            ' branch runs later draws them, so they must be assigned before any branch below.
            If GUN = 1 Then
                'Ｑｗ:配置したディープウエルによる総揚水量（m3/min）
                'Ｑｏ・ｆ:掘削部全体を所定の水位低下量にする場合の必要揚水量
                If DWCL = 1 Then
                    ' DWCL = 1 labels the flow Qw, the total pumped by the deep wells as placed.
                    ' Any other value labels it Qo·f, the flow needed to bring the whole
                    ' excavation to the target drawdown. D(0) then picks which PR entry supplies
                    ' the printed number.
                    DAT111 = "Ｑｗ"
                    DAT112 = "：配置したディープウエルによる総揚水量（m3/min）"
                    If D(0) = 1 Then
                        DAT113 = "  Ｑｗ = " & PR(132) & " m3/min"
                    Else
                        DAT113 = "  Ｑｗ = " & PR(264) & " m3/min"
                    End If
                Else
                    DAT111 = "Ｑｏ・ｆ"
                    DAT112 = "：掘削部全体を所定の水位低下量にする場合の必要揚水量（m3/min）"
                    If D(0) = 1 Then
                        ' With D(0) = 1 the Qo·f value comes from PR(125) in this GUN = 1 branch.
                        ' When D(0) is not 1, PR(255) is used, as in the other branch.
                        DAT113 = "  Ｑo・f = " + PR(125) & " m3/min"
                    Else
                        DAT113 = "  Ｑo・f = " & PR(255) & " m3/min"
                    End If
                End If
            Else
                'Ｑｗ:配置したディープウエルによる総揚水量（m3/min）
                'Ｑｏ・ｆ:掘削部全体を所定の水位低下量にする場合の必要揚水量
                If DWCL = 1 Then
                    ' Identical to the GUN = 1 assignments except for one case: with D(0) = 1 and
                    ' DWCL not 1, the Qo·f value is read from PR(88) instead of PR(125). Qw always
                    ' reads PR(132) or PR(264) depending on D(0).
                    DAT111 = "Ｑｗ"
                    DAT112 = "：配置したディープウエルによる総揚水量（m3/min）"
                    If D(0) = 1 Then
                        DAT113 = "  Ｑｗ = " & PR(132) & " m3/min"
                    Else
                        DAT113 = "  Ｑｗ = " & PR(264) & " m3/min"
                    End If
                Else
                    DAT111 = "Ｑｏ・ｆ"
                    DAT112 = "：掘削部全体を所定の水位低下量にする場合の必要揚水量（m3/min）"
                    If D(0) = 1 Then
                        DAT113 = "  Ｑo・f = " + PR(88) & " m3/min"
                    Else
                        DAT113 = "  Ｑo・f = " & PR(255) & " m3/min"
                    End If
                End If
            End If

            ' D(0) = 1 prints logarithmic formulas chosen by GUN and TEKIYOU. Any other D(0) value
            ' goes to the final Else, which prints the W(u) well-function formula and reads its
            ' tables from a different PR range.
            If D(0) = 1 Then
                ' GUN = 2 draws the one-equivalent-well formulas, which have a single ln(R/x)
                ' term. Any other GUN value takes the Else, which draws the group form averaging
                ' ln(x1·x2···xn) over nd wells and adds a product column to the tables.
                If GUN = 2 Then
                    Y5 = Y5 + 104
                    ' Only TEKIYOU values 1 to 4 have a Case. For any other value no formula or
                    ' legend is drawn, and the tables below start from whatever J, J3, J5 and J6
                    ' already hold.
                    Select Case TEKIYOU
                        Case 1
                            X5 = 188
                            Y5 = 164
                            X6 = 318
                            ' SISUI = 1 prints the formula twice under sub-headings: inside the
                            ' cut-off wall with the apparent radius R', and outside it with R.
                            ' Each copy takes 80 px (32 for the sub-heading, 48 for the fraction).
                            ' From Y5 = 164 the second fraction therefore sits at 276 and the
                            ' legend starts at 276 + 48 = 324. Without SISUI the single fraction
                            ' stays at 164 and the legend starts at 212.
                            If SISUI = 1 Then
                                .DrawString("       止水壁内の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 76), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                 ・ ｌｎ（Ｒ'／ｘ） ", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, (X5 + 76), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)
                                Y5 = Y5 + 48
                                .DrawString("       止水壁外の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 76), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                 ・ ｌｎ（Ｒ／ｘ） ", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, (X5 + 76), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)

                            Else
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 76), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                 ・ ｌｎ（Ｒ／ｘ） ", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, (X5 + 76), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)
                            End If

                            ' Legend rows are 20 px apart. Each symbol is drawn at x = 255 with
                            ' stringFormat02 and its description at x = 258, so every legend entry
                            ' uses the same column boundary.
                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                            .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                            .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)

                            ' TEIKA = 1 inserts the starred Sx' note: where the second term of the
                            ' formula is negative, the drawdown is taken down to the well bottom.
                            ' Advancing Y5 by 20 pushes every later legend row down one line.
                            If TEIKA = 1 Then
                                .DrawString("＊Ｓx'", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                                .DrawString("：上記式の第2項が負値の場合の水位低下量は井底までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                                Y5 = Y5 + 20
                            End If

                            ' The flow entry takes two rows: the description at +68 and the DAT113
                            ' value line at +88. Y5 is advanced 20 px afterwards so the following
                            ' rows can keep their nominal offsets.
                            .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                            .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 68)
                            .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 88)
                            Y5 = Y5 + 20

                            .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                            ' EIKYO = 1 appends the note that k is the weighted average over each
                            ' layer. The row is one line tall either way, so the following offsets
                            ' do not change.
                            If EIKYO = 1 Then
                                .DrawString("：透水係数（ｍ/min）： 各段毎の加重平均値", FONTAP, Brushes.Black, 258, Y5 + 88)
                            Else
                                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 88)
                            End If

                            .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                            .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)

                            ' SISUI = 1 explains both radii in four rows (note, R', note, R)
                            ' instead of the single R row. J11, the offset of the next legend
                            ' entry, is therefore 208 rather than 148: three extra 20-px rows.
                            If SISUI = 1 Then
                                .DrawString("＊見かけの影響半径：止水壁内の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 128)
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                                .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)

                                .DrawString("＊影響半径：止水壁外の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 168)
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 188)
                                J11 = 208
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                                J11 = 148
                            End If

                            ' Case 1 prints the range R ≥ x > 0, whereas Cases 2 to 4 print R ≥ x
                            ' ≥ r.
                            .DrawString("ｘ", FONTAP, Brushes.Black, 255, Y5 + J11, stringFormat02)
                            .DrawString("：掘削部中心から任意位置までの距離（ｍ） (Ｒ≧ｘ＞0)", FONTAP, Brushes.Black, 258, Y5 + J11)

                            .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + J11 + 20, stringFormat02)
                            .DrawString("：揚水安全率", FONTAP, Brushes.Black, 258, Y5 + J11 + 20)
                            ' J is the table header row, 32 px below the last legend row at Y5 +
                            ' J11 + 20. Example without TEIKA or SISUI: Y5 is 184 after the flow
                            ' rows, so J = 184 + 148 + 52 = 384. J3 is the first horizontal rule,
                            ' J5 the first data row 16 px lower, and J6 = 400 the PR index of the
                            ' first distance value read by the tables.
                            J = Y5 + J11 + 52

                            J3 = J + 0
                            J5 = J + 16
                            J6 = 400

                        ' Case 2 repeats Case 1 with the Kozeny correction G added to the
                        ' denominator (2π·k·B·G). The wider denominator moves its centre to X5 +
                        ' 90 and extends the bar to X5 + 136. After the legend it prints the G
                        ' formula twice, first in symbols and then with numbers.
                        Case 2
                            X5 = 188
                            Y5 = 164
                            X6 = 318
                            If SISUI = 1 Then
                                .DrawString("       止水壁内の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 90), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                　　 ・ ｌｎ（Ｒ'／ｘ）", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ・Ｇ", FONTAP, Brushes.Black, (X5 + 90), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 136, Y5 + 16)
                                Y5 = Y5 + 48

                                .DrawString("       止水壁外の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 90), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                　　 ・ ｌｎ（Ｒ／ｘ）", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ・Ｇ", FONTAP, Brushes.Black, (X5 + 90), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 136, Y5 + 16)
                            Else
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 90), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                　　 ・ ｌｎ（Ｒ／ｘ）", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ・Ｇ", FONTAP, Brushes.Black, (X5 + 90), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 136, Y5 + 16)
                            End If

                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                            .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                            .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)

                            ' Same TEIKA rule as Case 1: the note limits drawdown to the well
                            ' bottom and shifts later rows down by 20.
                            If TEIKA = 1 Then
                                .DrawString("＊Ｓx'", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                                .DrawString("：上記式の第2項が負値の場合の水位低下量は井底までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                                Y5 = Y5 + 20
                            End If

                            .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                            .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 68)
                            .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 88)

                            Y5 = Y5 + 20
                            .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                            If EIKYO = 1 Then
                                .DrawString("：透水係数（ｍ/min）： 各段毎の加重平均値", FONTAP, Brushes.Black, 258, Y5 + 88)
                            Else
                                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 88)
                            End If

                            .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                            .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)


                            If SISUI = 1 Then
                                .DrawString("＊見かけの影響半径：止水壁内の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 128)
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                                .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)

                                .DrawString("＊影響半径：止水壁外の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 168)
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 188)
                                J11 = 208
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                                J11 = 148
                            End If

                            .DrawString("ｘ", FONTAP, Brushes.Black, 255, Y5 + J11, stringFormat02)
                            ' From Case 2 on, the range is printed as R ≥ x ≥ r rather than x > 0.
                            .DrawString("：掘削部中心から任意位置までの距離（ｍ） (Ｒ≧ｘ≧ｒ)", FONTAP, Brushes.Black, 258, Y5 + J11)

                            .DrawString("Ｇ", FONTAP, Brushes.Black, 255, Y5 + J11 + 20, stringFormat02)
                            .DrawString("：コツエニーによる修正係数", FONTAP, Brushes.Black, 258, Y5 + J11 + 20)

                            ' The G formula is laid out from measured widths of its fragments in
                            ' FONTAP, so numerators, bars and the radical stay aligned with the
                            ' operator text whatever the font metrics. LINE7, the width of "Ｇ ＝ ",
                            ' is where the first fraction begins.
                            LINE6 = .MeasureString("Ｇ ", FONTAP).Width
                            LINE7 = .MeasureString("Ｇ ＝ ", FONTAP).Width
                            LINE8 = .MeasureString(" Ｗ ", FONTAP).Width
                            LINE9 = .MeasureString(" ２Ｗ ", FONTAP).Width
                            LINE10 = .MeasureString(" Ｗ × { 1 + 7 × ", FONTAP).Width
                            LINE12 = .MeasureString(" × COS ( ", FONTAP).Width
                            LINE13 = .MeasureString(" πＷ ", FONTAP).Width

                            LINE11 = LINE10 + 12 + LINE9 + LINE12 + LINE13

                            ' Y5 + J11 is the x row and +20 the G row, so +40 puts the symbolic G
                            ' formula one row below the last legend entry.
                            Y5 = Y5 + J11 + 40

                            '    /* Ｇ ＝  */
                            .DrawString("Ｗ", FONTAP, Brushes.Black, (X5 + LINE7) + LINE8 / 2, Y5, stringFormat01)
                            ' The r/2W fraction lies under a square root. It begins 12 px after
                            ' the end of " × { 1 + 7 × " (LINE10), which leaves room for the
                            ' radical strokes drawn below.
                            .DrawString("ｒ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE10 + 12) + LINE9 / 2, Y5, stringFormat01)
                            ' A fixed 50 px past LINE10 is left for the square-root term. After
                            ' that, " × COS ( " (width LINE12) precedes the πW/2B fraction, whose
                            ' centre is LINE13 / 2 further on.
                            .DrawString("πＷ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE10 + 50 + LINE12) + LINE13 / 2, Y5, stringFormat01)

                            .DrawString("Ｇ ＝ ", FONTAP, Brushes.Black, X5, Y5 + 10)
                            .DrawString(" × { 1 + 7 × ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE8), Y5 + 10)
                            .DrawString(" × COS ( ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE10 + 50), Y5 + 10)
                            .DrawString(")   } ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + LINE9 + 16 + LINE12 + LINE13, Y5 + 10)

                            ' Bars span their measured fragment width. The W/B bar is extended 2
                            ' px on each side, and the other two are inset to fit between the
                            ' radical and the parentheses.
                            .DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8 + 2, Y5 + 18)
                            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 14, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12, Y5 + 18)
                            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + LINE9 + 14 + LINE12, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12 + LINE12 + LINE13, Y5 + 18)
                            .DrawString("Ｂ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE8 / 2), Y5 + 20, stringFormat01)
                            .DrawString("２Ｗ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE10 + 12 + LINE9 / 2), Y5 + 20, stringFormat01)
                            .DrawString("２Ｂ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE10 + 50 + LINE12 + LINE13 / 2), Y5 + 20, stringFormat01)

                            ' The radical is drawn as three strokes: a short tick from (LINE10, Y5
                            ' + 36) to 4 px right and 4 px lower, a rise to Y5 − 2, and an overbar
                            ' that runs past the r/2W fraction by 16 px.
                            .DrawLine(Pens.Black, X5 + LINE7 + LINE10, Y5 + 36, X5 + LINE7 + LINE10 + 4, Y5 + 40)
                            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 4, Y5 + 40, X5 + LINE7 + LINE10 + 8, Y5 - 2)
                            .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 8, Y5 - 2, X5 + LINE7 + LINE10 + LINE9 + 16, Y5 - 2)

                            ' The second line repeats G with numbers, 44 px below the symbolic
                            ' one. Following the symbolic layout, PR(317) fills the W positions,
                            ' PR(118) the r position and PR(41) the B positions. Every width is
                            ' measured again because the numbers change the length of each
                            ' fragment.
                            Y5 = Y5 + 44
                            LINE8 = .MeasureString(" " & PR(317) & " ", FONTAP).Width
                            LINE9 = .MeasureString(" 3.14 × " & PR(317) & " ", FONTAP).Width
                            ' Here each width is measured from the start of "Ｇ ＝ ", so positions
                            ' on this line are X5 + LINEn rather than X5 + LINE7 + LINEn as above.
                            ' The +8 and +12 keep room for the radical tick before the r fraction.
                            LINE10 = .MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×      ", FONTAP).Width + 8
                            LINE11 = LINE10 + 12
                            LINE12 = .MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "  ", FONTAP).Width
                            LINE13 = .MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( ", FONTAP).Width
                            LINE14 = .MeasureString("Ｇ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( 3.14×" & PR(317) & " ", FONTAP).Width
                            LINE15 = .MeasureString(" 2× " & PR(317) & " ", FONTAP).Width

                            ' LINE15, the width of " 2× " with PR(317), centres both the PR(118)
                            ' numerator and the " 2× " denominator of the square-root fraction.
                            ' LINE9 centres the cosine fraction that starts at LINE13.
                            .DrawString(PR(317), FONTAP, Brushes.Black, (X5 + LINE7) + LINE8 / 2, Y5, stringFormat01)
                            .DrawString(PR(118), FONTAP, Brushes.Black, (X5 + LINE11) + LINE15 / 2, Y5, stringFormat01)
                            .DrawString("3.14×" & PR(317), FONTAP, Brushes.Black, (X5 + LINE13) + LINE9 / 2, Y5, stringFormat01)

                            ' "＝ " is drawn at X5 + LINE6, the width of "Ｇ ", so this line's
                            ' equals sign falls under the one in the symbolic line and no G is
                            ' repeated.
                            .DrawString("＝ ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 10)
                            .DrawString(" × { 1 + 7 ×  ", FONTAP, Brushes.Black, (X5 + LINE7 + LINE8), Y5 + 10)
                            .DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE12, Y5 + 10)
                            .DrawString(" )  }", FONTAP, Brushes.Black, X5 + LINE14 + 10, Y5 + 10)

                            ' Bars on the numeric line span from each fraction's start offset to
                            ' the next measured boundary (LINE8, LINE12 or LINE14), so they grow
                            ' with the substituted numbers.
                            .DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8, Y5 + 18)
                            .DrawLine(Pens.Black, X5 + LINE11 - 2, Y5 + 18, X5 + LINE12 + 2, Y5 + 18)
                            .DrawLine(Pens.Black, X5 + LINE13, Y5 + 18, X5 + LINE14 + 8, Y5 + 18)

                            .DrawString(PR(41), FONTAP, Brushes.Black, (X5 + LINE7 + LINE8 / 2), Y5 + 20, stringFormat01)
                            .DrawString(" 2× " & PR(317), FONTAP, Brushes.Black, (X5 + LINE11 + LINE15 / 2), Y5 + 20, stringFormat01)
                            .DrawString(" 2× " & PR(41) & " ", FONTAP, Brushes.Black, (X5 + LINE13 + LINE9 / 2), Y5 + 20, stringFormat01)

                            ' The radical on the numeric line uses the same three strokes as
                            ' above. It is anchored at LINE10 and its overbar covers LINE15 + 16.
                            .DrawLine(Pens.Black, X5 + LINE10, Y5 + 36, X5 + LINE10 + 4, Y5 + 40)
                            .DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 40, X5 + LINE10 + 8, Y5 - 2)
                            .DrawLine(Pens.Black, X5 + LINE10 + 8, Y5 - 2, X5 + LINE10 + LINE15 + 16, Y5 - 2)

                            ' The third line, 44 px below the numeric one, shows the resulting
                            ' value of G taken from PR(296).
                            .DrawString("＝ " & PR(296), FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)

                            ' Y5 + 64 is one 20-px row past the result line at Y5 + 44. The
                            ' remaining symbols r, W and f are explained from there.
                            Y5 = Y5 + 64
                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

                            .DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                            .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)

                            .DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：井戸の帯水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)

                            .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            .DrawString("：揚水安全率", FONTAP, Brushes.Black, 258, Y5 + 40)

                            ' The table header sits 32 px below the last legend row (f at Y5 +
                            ' 40), so Y5 + 72 becomes J directly.
                            Y5 = Y5 + 72

                            J = Y5 + 0

                            J3 = J + 0
                            J5 = J + 16
                            J6 = 400

                        ' Case 3 draws Sx = H − √(H² − DAT111·ln(R/x)/(π·k)). The fraction is
                        ' centred at X5 + 154 = 342 over a bar from 320 to 364. The exponent of H²
                        ' is drawn in the smaller FONTMP at X5 + 98 = 286, 4 px above the line
                        ' text.
                        Case 3
                            X5 = 188
                            Y5 = 164
                            ' X6 = 230 places the radical tick at 260–264 and the rise at 264–268.
                            ' The overbar runs a fixed length to X6 + 226 (inside copy) or X6 +
                            ' 224.
                            X6 = 230
                            If SISUI = 1 Then
                                .DrawString("       止水壁内の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 154), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・ ｌｎ（Ｒ'／ｘ）", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + 154), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                                .DrawLine(Pens.Black, X6 + 30, Y5 + 28, X6 + 34, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 34, Y5 + 32, X6 + 38, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 38, Y5 - 2, X6 + 226, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                                Y5 = Y5 + 48

                                .DrawString("       止水壁外の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 154), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・ ｌｎ（Ｒ／ｘ）", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + 154), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                                .DrawLine(Pens.Black, X6 + 30, Y5 + 28, X6 + 34, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 34, Y5 + 32, X6 + 38, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 38, Y5 - 2, X6 + 224, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)

                            Else
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 154), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・ ｌｎ（Ｒ／ｘ）", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + 154), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                                .DrawLine(Pens.Black, X6 + 30, Y5 + 28, X6 + 34, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 34, Y5 + 32, X6 + 38, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 38, Y5 - 2, X6 + 224, Y5 - 2)


                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                            End If

                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                            .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                            .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)

                            ' For Case 3 the starred note limits drawdown to the bottom of the
                            ' aquifer instead of the well bottom.
                            If TEIKA = 1 Then
                                .DrawString("＊Ｓx'", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                                .DrawString("：上記式の第2項が負値の場合の水位低下量は帯水層下端までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                                Y5 = Y5 + 20
                            End If

                            .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                            .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 68)
                            .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 88)

                            Y5 = Y5 + 20
                            .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                            If EIKYO = 1 Then
                                .DrawString("：透水係数（ｍ/min）： 各段毎の加重平均値", FONTAP, Brushes.Black, 258, Y5 + 88)
                            Else
                                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 88)
                            End If

                            ' The legend gains H, the water level height at the radius of
                            ' influence R, in the row where Cases 1 and 2 print B. The row count,
                            ' and so J11, is the same as in those cases.
                            .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                            .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)

                            If SISUI = 1 Then
                                .DrawString("＊見かけの影響半径：止水壁内の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 128)
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                                .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)

                                .DrawString("＊影響半径：止水壁外の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 168)
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 188)
                                J11 = 208
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                                J11 = 148
                            End If

                            .DrawString("ｘ", FONTAP, Brushes.Black, 255, Y5 + J11, stringFormat02)
                            .DrawString("：掘削部中心から任意位置までの距離（ｍ） (Ｒ≧ｘ≧ｒ)", FONTAP, Brushes.Black, 258, Y5 + J11)

                            .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + J11 + 20, stringFormat02)
                            .DrawString("：揚水安全率", FONTAP, Brushes.Black, 258, Y5 + J11 + 20)
                            ' Same table start rule as Case 1: J is 32 px below the f row.
                            J = Y5 + J11 + 52

                            J3 = J + 0
                            J5 = J + 16
                            J6 = 400

                        ' Case 4 extends Case 3 with the divisor {[(t + 0.5·r)/h]^1/2 · [(2·h −
                        ' t)/h]}^1/4 after the logarithm. LINE10 measures up to "Ｈ－   Ｈ   － ",
                        ' LINE11 through the ln term, and LINE4 and LINE6 locate the 1/2 and 1/4
                        ' exponents inside the divisor text.
                        Case 4
                            X5 = 188
                            Y5 = 164
                            X6 = 260
                            ' X6 = 260 anchors the radical. Its overbar ends at X6 + LINE11 +
                            ' LINE6 − 16, so its length follows the measured text rather than the
                            ' fixed 224 px of Case 3.
                            LINE10 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   － ", FONTAP).Width
                            LINE11 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   －　Ｑｗ・ｌｎ（Ｒ'／ｘ）", FONTAP).Width
                            LINE4 = .MeasureString("（ｔ＋0.5・ｒ）／ｈ", FONTAP).Width
                            LINE6 = .MeasureString("（ｔ＋0.5・ｒ）／ｈ　1/2 ・（2・ｈ－ｔ）／ｈ ", FONTAP).Width
                            LINE8 = .MeasureString("Ｑｗ・log（Ｒ／ｘ） ", FONTAP).Width

                            If SISUI = 1 Then
                                .DrawString("       止水壁内の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                ' The numerator is written out here, together with ln(R'/x) or
                                ' ln(R/x), instead of taken from DAT111. DWCL again picks Qw or
                                ' Qo·f so that it matches the legend.
                                If DWCL = 1 Then
                                    .DrawString("Ｑｗ・ｌｎ（Ｒ'／ｘ）", FONTAP, Brushes.Black, (X5 + LINE10 + 6), Y5)
                                Else
                                    .DrawString("Ｑo・f・ln（Ｒ'／ｘ）", FONTAP, Brushes.Black, (X5 + LINE10 + 6), Y5)
                                End If
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　", FONTAP, Brushes.Black, X5, Y5 + 8)
                                ' π·k is drawn at the numerator start X5 + LINE10 plus half the
                                ' measured numerator width LINE8, less 2 px. The bar beneath spans
                                ' LINE8 from X5 + LINE10 + 4.
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + LINE10 + LINE8 / 2 - 2), Y5 + 16, stringFormat01)
                                .DrawString("／｛［（ｔ＋0.5・ｒ）/ｈ］ 　  ・（2・ｈ－ｔ）/ｈ］　　 ｝", FONTAP, Brushes.Black, X5 + LINE11 + 4, Y5 + 8)
                                ' The exponents are drawn in FONTMP 6 px above the line text, at
                                ' offsets measured from the start of the divisor (LINE11 + LINE4 +
                                ' 10 and LINE11 + LINE6 − 6).
                                .DrawString("      1/2", FONTMP, Brushes.Black, (X5 + LINE11 + LINE4 + 10), Y5 + 2)
                                .DrawString("　　　1/4", FONTMP, Brushes.Black, (X5 + LINE11 + LINE6 - 6), Y5 + 2)

                                .DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 16, X5 + LINE10 + LINE8 + 4, Y5 + 16)

                                .DrawLine(Pens.Black, X6 + 0, Y5 + 28, X6 + 4, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + LINE11 + LINE6 - 16, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                                Y5 = Y5 + 48

                                .DrawString("       止水壁外の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                If DWCL = 1 Then
                                    .DrawString("Ｑｗ・ｌｎ（Ｒ／ｘ）", FONTAP, Brushes.Black, (X5 + LINE10 + 6), Y5)
                                Else
                                    .DrawString("Ｑo・f・ln（Ｒ／ｘ）", FONTAP, Brushes.Black, (X5 + LINE10 + 6), Y5)
                                End If

                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + LINE10 + LINE8 / 2 - 2), Y5 + 16, stringFormat01)
                                .DrawString("／｛［（ｔ＋0.5・ｒ）/ｈ］ 　  ・（2・ｈ－ｔ）/ｈ］　　 ｝", FONTAP, Brushes.Black, X5 + LINE11 + 4, Y5 + 8)
                                .DrawString("      1/2", FONTMP, Brushes.Black, (X5 + LINE11 + LINE4 + 10), Y5 + 2)
                                .DrawString("　　　1/4", FONTMP, Brushes.Black, (X5 + LINE11 + LINE6 - 6), Y5 + 2)
                                .DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 16, X5 + LINE10 + LINE8 + 4, Y5 + 16)

                                .DrawLine(Pens.Black, X6 + 0, Y5 + 28, X6 + 4, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + LINE11 + LINE6 - 16, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                            Else
                                If DWCL = 1 Then
                                    .DrawString("Ｑｗ・ｌｎ（Ｒ／ｘ）", FONTAP, Brushes.Black, (X5 + LINE10 + 6), Y5)
                                Else
                                    .DrawString("Ｑo・f・ln（Ｒ／ｘ）", FONTAP, Brushes.Black, (X5 + LINE10 + 6), Y5)
                                End If

                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + LINE10 + LINE8 / 2 - 2), Y5 + 16, stringFormat01)
                                .DrawString("／｛［（ｔ＋0.5・ｒ）/ｈ］ 　  ・（2・ｈ－ｔ）/ｈ］　　 ｝", FONTAP, Brushes.Black, X5 + LINE11 + 4, Y5 + 8)
                                .DrawString("      1/2", FONTMP, Brushes.Black, (X5 + LINE11 + LINE4 + 10), Y5 + 2)
                                .DrawString("　　　1/4", FONTMP, Brushes.Black, (X5 + LINE11 + LINE6 - 6), Y5 + 2)
                                .DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 16, X5 + LINE10 + LINE8 + 4, Y5 + 16)

                                .DrawLine(Pens.Black, X6 + 0, Y5 + 28, X6 + 4, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + LINE11 + LINE6 - 16, Y5 - 2)


                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                            End If

                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                            .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                            .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)

                            ' For Case 4 the starred note limits drawdown to the well bottom, like
                            ' Cases 1 and 2.
                            If TEIKA = 1 Then
                                .DrawString("＊Ｓx'", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                                .DrawString("：上記式の第2項が負値の場合の水位低下量は井底までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                                Y5 = Y5 + 20
                            End If

                            .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                            .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 68)
                            .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 88)

                            Y5 = Y5 + 20
                            .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                            If EIKYO = 1 Then
                                .DrawString("：透水係数（ｍ/min）： 各段毎の加重平均値", FONTAP, Brushes.Black, 258, Y5 + 88)
                            Else
                                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 88)
                            End If

                            .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                            .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)

                            If SISUI = 1 Then
                                .DrawString("＊見かけの影響半径：止水壁内の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 128)
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                                .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)

                                .DrawString("＊影響半径：止水壁外の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 168)
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 188)
                                J11 = 208
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                                J11 = 148
                            End If

                            ' Case 4's legend has five rows after the radii: h (water level height
                            ' at the virtual well radius), t (well length below the internal water
                            ' level), x, r and f. J is therefore Y5 + J11 + 112, i.e. 32 px below
                            ' the f row at +80.
                            .DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + J11, stringFormat02)
                            .DrawString("：仮想井戸半径位置の水位高さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J11)

                            .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + J11 + 20, stringFormat02)
                            .DrawString("：内水位以深の井戸の長さ（ｍ））", FONTAP, Brushes.Black, 258, Y5 + J11 + 20)

                            .DrawString("ｘ", FONTAP, Brushes.Black, 255, Y5 + J11 + 40, stringFormat02)
                            .DrawString("：掘削部中心から任意位置までの距離（ｍ） (Ｒ≧ｘ≧ｒ)", FONTAP, Brushes.Black, 258, Y5 + J11 + 40)

                            .DrawString("ｒ", FONTAP, Brushes.Black, 255, Y5 + J11 + 60, stringFormat02)
                            .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + J11 + 60)

                            .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + J11 + 80, stringFormat02)
                            .DrawString("：揚水安全率", FONTAP, Brushes.Black, 258, Y5 + J11 + 80)
                            J = Y5 + J11 + 112

                            J3 = J + 0
                            J5 = J + 16
                            J6 = 400
                    End Select
                Else
                    ' This is the group-well branch under D(0) = 1. Each formula subtracts
                    ' (1/nd)·ln(x1·x2···xn) from ln(R) or ln(R'). TEKIYOU 1 and 2 share the 2π·k·B
                    ' form, and 3 and 4 share the H − √… form with a fixed radical.
                    X5 = 188
                    Y5 = 164
                    X6 = 318
                    Select Case TEKIYOU
                        Case 1, 2
                            If SISUI = 1 Then
                                .DrawString("       止水壁内の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 76), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                 ・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, (X5 + 76), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)
                                ' LINE3 is the width of the whole formula line. It is measured so
                                ' the " × Γ " factor for IDO 2 or 3 can be placed right after it,
                                ' with 4 px of extra gap on the inside copy and none on the
                                ' others.
                                LINE3 = .MeasureString("Ｓｘ＝                 ・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width

                                If IDO = 2 Or IDO = 3 Then
                                    .DrawString(" × Γ ", FONTAP, Brushes.Black, (X5 + LINE3 + 4), (Y5 + 8))
                                End If
                                ' Unlike the single-well cases, Y5 is advanced past the fraction
                                ' here, so the legend starts at Y5 itself rather than Y5 + 48.
                                Y5 = Y5 + 48

                                .DrawString("       止水壁外の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 76), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, (X5 + 76), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)
                                LINE3 = .MeasureString("Ｓｘ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                                If IDO = 2 Or IDO = 3 Then
                                    .DrawString(" × Γ ", FONTAP, Brushes.Black, (X5 + LINE3 + 0), (Y5 + 8))
                                End If
                                Y5 = Y5 + 48
                            Else
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 76), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, (X5 + 76), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)
                                LINE3 = .MeasureString("Ｓｘ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                                If IDO = 2 Or IDO = 3 Then
                                    .DrawString(" × Γ ", FONTAP, Brushes.Black, (X5 + LINE3 + 0), (Y5 + 8))
                                End If


                                Y5 = Y5 + 48
                            End If

                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 0)

                            .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                            .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)

                            ' The starred note's wording depends on TEKIYOU: 1 limits drawdown to
                            ' the aquifer bottom, 2 to the well bottom. The row shift happens for
                            ' either.
                            If TEIKA = 1 Then
                                .DrawString("＊Ｓx'", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                                If TEKIYOU = 1 Then
                                    .DrawString("：上記式の第2項が負値の場合の水位低下量は帯水層下端までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                                ElseIf TEKIYOU = 2 Then
                                    .DrawString("：上記式の第2項が負値の場合の水位低下量は井底までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                                End If

                                Y5 = Y5 + 20
                            End If

                            ' Flow rows use the same two-line layout as the single-well cases, and
                            ' Y5 is advanced 20 afterwards to absorb the value line.
                            .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 20)
                            .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 40)

                            Y5 = Y5 + 20
                            ' xi is the distance from the evaluation point to each well, so this
                            ' legend has no single x entry. Group legends have no EIKYO note on k.
                            .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            .DrawString("：水位低下を求める位置から各ウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)

                            .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 60)

                            .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                            .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)

                            ' SISUI = 1 again adds three rows for the two radius explanations: J11
                            ' is 180 instead of 120. Y5 is then advanced by J11 so that nd and H
                            ' can use small fixed offsets.
                            If SISUI = 1 Then
                                .DrawString("＊見かけの影響半径：止水壁内の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 100)
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                                .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 120)

                                .DrawString("＊影響半径：止水壁外の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 140)
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 160)
                                J11 = 180
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)
                                J11 = 120
                            End If

                            Y5 = Y5 + J11
                            .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                            .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 0)

                            .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)

                            ' IDO 2 or 3 adds the Γ row, the correction factor for partially
                            ' penetrating wells relative to fully penetrating wells in a group.
                            ' The advance is 72 (Γ row at +40, plus 32) instead of 52 (H row at
                            ' +20, plus 32), so J always lands 32 px below the last row.
                            If IDO = 2 Or IDO = 3 Then
                                .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                                .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 40)
                                Y5 = Y5 + 72
                            Else
                                Y5 = Y5 + 52
                            End If

                            J = Y5 + 0

                            J3 = J + 0
                            J5 = J + 16
                            J6 = 400

                        ' Cases 3 and 4 share the H − √… layout and drop the B row, so J11 is 160
                        ' or 100, 20 less than in Cases 1 and 2. The radical's overbar has a fixed
                        ' length, from X6 + 8 = 268 to X6 + 376 = 636.
                        Case 3, 4
                            X5 = 188
                            Y5 = 164
                            X6 = 260
                            If SISUI = 1 Then
                                .DrawString("       止水壁内の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 154), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + 154), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                                .DrawLine(Pens.Black, X6, Y5 + 28, X6 + 4, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 376, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                                ' The Γ factor is placed 10 px past the measured formula width,
                                ' clear of the radical's overbar end.
                                LINE3 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width

                                If IDO = 2 Or IDO = 3 Then
                                    .DrawString(" × Γ ", FONTAP, Brushes.Black, (X5 + LINE3 + 10), (Y5 + 8))
                                End If
                                Y5 = Y5 + 48

                                .DrawString("       止水壁外の水位低下分布", FONTAP, Brushes.Black, 116, Y5)
                                Y5 = Y5 + 32
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 154), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + 154), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                                .DrawLine(Pens.Black, X6, Y5 + 28, X6 + 4, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 376, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                                LINE3 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                                If IDO = 2 Or IDO = 3 Then
                                    .DrawString(" × Γ ", FONTAP, Brushes.Black, (X5 + LINE3 + 10), (Y5 + 8))
                                End If
                                Y5 = Y5 + 48
                            Else
                                .DrawString(DAT111, FONTAP, Brushes.Black, (X5 + 154), Y5, stringFormat01)
                                .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                                .DrawString("π・ｋ", FONTAP, Brushes.Black, (X5 + 154), (Y5 + 16), stringFormat01)
                                .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                                .DrawLine(Pens.Black, X6, Y5 + 28, X6 + 4, Y5 + 32)
                                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 376, Y5 - 2)

                                .DrawString("2", FONTMP, Brushes.Black, (X5 + 98), Y5 + 4)
                                LINE3 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                                If IDO = 2 Or IDO = 3 Then
                                    .DrawString(" × Γ ", FONTAP, Brushes.Black, (X5 + LINE3 + 10), (Y5 + 8))
                                End If

                                Y5 = Y5 + 48
                            End If

                            .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 0)

                            .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                            .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)

                            ' The starred note for TEKIYOU 3 limits drawdown to the aquifer bottom
                            ' and for 4 to the well bottom; any other value prints only the star
                            ' label.
                            If TEIKA = 1 Then
                                .DrawString("＊Ｓx'", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                                If TEKIYOU = 3 Then
                                    .DrawString("：上記式の第2項が負値の場合の水位低下量は帯水層下端までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)

                                ElseIf TEKIYOU = 4 Then
                                    .DrawString("：上記式の第2項が負値の場合の水位低下量は井底までとする（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                                End If

                                Y5 = Y5 + 20
                            End If

                            .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 20)
                            .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 40)

                            Y5 = Y5 + 20
                            .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                            .DrawString("：水位低下を求める位置から各ウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)

                            .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 60, stringFormat02)
                            .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 60)

                            If SISUI = 1 Then
                                .DrawString("＊見かけの影響半径：止水壁内の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 80)
                                .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                                .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                                .DrawString("＊影響半径：止水壁外の水位低下に関わる影響半径", FONTAP, Brushes.Black, 255, Y5 + 120)
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 140, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 140)
                                J11 = 160
                            Else
                                .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                                .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)
                                J11 = 100
                            End If

                            Y5 = Y5 + J11
                            .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                            .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 0)

                            .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                            .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)

                            If IDO = 2 Or IDO = 3 Then
                                .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                                .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 40)
                                Y5 = Y5 + 72

                            Else
                                Y5 = Y5 + 52
                            End If

                            J = Y5 + 0

                            J3 = J + 0
                            J5 = J + 16
                            J6 = 400
                    End Select
                End If

            Else
                ' When D(0) is not 1, the formula is Sx = 0.0796·Q·W(u)/T with u = x²·s/(4T·t).
                ' The first fraction is centred at X5 + 122 = 310 over a bar from 232 to 388. GUN
                ' = 1 writes Qw into the numerator text and lists no f; any other GUN value writes
                ' Qo·f and adds an f row.
                X5 = 188
                Y5 = 164
                X6 = 318
                If GUN = 1 Then
                    .DrawString("0.0796・Ｑｗ・Ｗ(u)", FONTAP, Brushes.Black, (X5 + 122), Y5, stringFormat01)
                    .DrawString("Ｓｘ ＝", FONTAP, Brushes.Black, X5, Y5 + 8)
                    .DrawString("Ｔ", FONTAP, Brushes.Black, (X5 + 122), (Y5 + 16), stringFormat01)
                    .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 200, Y5 + 16)
                    ' The u formula is placed at the fixed Y5 = 204, 40 px below the first. Its
                    ' bar spans 232–300 with the fraction centred at X5 + 78 = 266, and the
                    ' exponent 2 of x² is drawn in FONTMP at X5 + 70, 2 px high.
                    Y5 = 204
                    .DrawString("ｘ  ・ｓ", FONTAP, Brushes.Black, (X5 + 78), Y5, stringFormat01)
                    .DrawString("2", FONTMP, Brushes.Black, (X5 + 70), (Y5 - 2))
                    .DrawString("ｕ　 ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                    .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, (X5 + 78), (Y5 + 16), stringFormat01)
                    .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)

                    .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                    .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                    .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)

                    ' As in the other branches, the flow rows take two lines, and Y5 is advanced
                    ' 20 so that T, x, W(u), s and t follow at fixed 20-px steps.
                    .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                    .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 68)
                    .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 88)

                    Y5 = Y5 + 20
                    .DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                    .DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 258, Y5 + 88)

                    .DrawString("ｘ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                    .DrawString("：掘削部中心から任意位置までの距離（ｍ） (Ｒ≧ｘ≧ｒ)", FONTAP, Brushes.Black, 258, Y5 + 108)

                    .DrawString("Ｗ(u)", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                    .DrawString("：ｕの井戸関数", FONTAP, Brushes.Black, 258, Y5 + 128)

                    .DrawString("ｓ", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                    .DrawString("：貯留係数", FONTAP, Brushes.Black, 258, Y5 + 148)

                    .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 168, stringFormat02)
                    .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 258, Y5 + 168)

                    ' J is 32 px below the last row (t at +168), so with Y5 = 224 the table header
                    ' is at 424. J6 = 480 makes these tables read their values from PR indices
                    ' starting at 480 instead of 400.
                    J = Y5 + 200
                    J3 = J + 0
                    J5 = J + 16
                    J6 = 480
                Else
                    .DrawString("0.0796・Ｑo・f・Ｗ(u)", FONTAP, Brushes.Black, (X5 + 122), Y5, stringFormat01)
                    .DrawString("Ｓｘ ＝", FONTAP, Brushes.Black, X5, Y5 + 8)
                    .DrawString("Ｔ", FONTAP, Brushes.Black, (X5 + 122), (Y5 + 16), stringFormat01)
                    .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 200, Y5 + 16)
                    Y5 = 204
                    .DrawString("ｘ  ・ｓ", FONTAP, Brushes.Black, (X5 + 78), Y5, stringFormat01)
                    .DrawString("2", FONTMP, Brushes.Black, (X5 + 70), (Y5 - 2))
                    .DrawString("ｕ　 ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                    .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, (X5 + 78), (Y5 + 16), stringFormat01)
                    .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)

                    .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                    .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                    .DrawString("：任意位置ｘの水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)

                    .DrawString(DAT111, FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                    .DrawString(DAT112, FONTAP, Brushes.Black, 258, Y5 + 68)
                    .DrawString(DAT113, FONTAP, Brushes.Black, 258, Y5 + 88)

                    Y5 = Y5 + 20
                    .DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                    .DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 258, Y5 + 88)

                    .DrawString("ｘ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                    .DrawString("：掘削部中心から任意位置までの距離（ｍ） (Ｒ≧ｘ≧ｒ)", FONTAP, Brushes.Black, 258, Y5 + 108)

                    .DrawString("Ｗ(u)", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                    .DrawString("：ｕの井戸関数", FONTAP, Brushes.Black, 258, Y5 + 128)

                    .DrawString("ｓ", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                    .DrawString("：貯留係数", FONTAP, Brushes.Black, 258, Y5 + 148)

                    .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 168, stringFormat02)
                    .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 258, Y5 + 168)

                    ' The f row makes this variant one line longer, so J is Y5 + 220 = 444 instead
                    ' of 424.
                    .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                    .DrawString("：揚水安全率", FONTAP, Brushes.Black, 258, Y5 + 188)

                    J = Y5 + 220
                    J3 = J + 0
                    J5 = J + 16
                    J6 = 480
                End If
            End If

            ' Tables are drawn with the same D(0) and GUN split as the formulas. The GUN = 2 and
            ' non-D(0) layouts have four columns (label margin, number, distance, drawdown); the
            ' group layout has five, adding the product of distances.
            If D(0) = 1 Then
                If GUN = 2 Then
                    ' J9 keeps the first data row's Y so the right-hand table can restart at the
                    ' same height. J6 is deliberately carried on, so the right-hand table
                    ' continues reading PR where the left one stopped.
                    J7 = J
                    J8 = J3
                    J9 = J5
                    J10 = J6

                    ' Column boundaries are P1 = 156, P2 = 204, P3 = 294 and P4 = 434. Headers are
                    ' centred at P5 = 180, P6 = 249 and P7 = 364. Values are anchored at P8 = 188,
                    ' P9 = 286 and P10 = 414, a little inside each column's right edge.
                    P1 = 156
                    P2 = P1 + 48
                    P3 = P2 + 90
                    P4 = P3 + 140
                    P5 = (P1 + P2) / 2
                    P6 = (P2 + P3) / 2
                    P7 = (P3 + P4) / 2
                    P8 = P2 - 16
                    P9 = P3 - 8
                    P10 = P4 - 20
                    ' With SISUI = 1 the left table has a header, a wall row and 19 numbered rows:
                    ' 21 rows needing 22 rules (I = 0 to 21). Otherwise 20 rows need 21 rules. J4
                    ' is left on the last rule, which is why the vertical lines drawn after the
                    ' loop run from J3 to J4.
                    If SISUI = 1 Then
                        For I = 0 To 21
                            J4 = J3 + I * 16
                            .DrawLine(Pens.Black, P1, J4, P4, J4)
                        Next I

                        .DrawLine(Pens.Black, P1, J3, P1, J4)
                        .DrawLine(Pens.Black, P2, J3, P2, J4)
                        .DrawLine(Pens.Black, P3, J3, P3, J4)
                        .DrawLine(Pens.Black, P4, J3, P4, J4)
                    Else
                        For I = 0 To 20
                            J4 = J3 + I * 16
                            .DrawLine(Pens.Black, P1, J4, P4, J4)
                        Next I

                        .DrawLine(Pens.Black, P1, J3, P1, J4)
                        .DrawLine(Pens.Black, P2, J3, P2, J4)
                        .DrawLine(Pens.Black, P3, J3, P3, J4)
                        .DrawLine(Pens.Black, P4, J3, P4, J4)
                    End If

                    ' The header text is drawn at J, which equals J3, so it sits in the first
                    ' 16-px band between the top rule and the next.
                    .DrawString("番号", FONTAP, Brushes.Black, P5, J + 0, stringFormat01)
                    .DrawString("距離Ｘ(m)", FONTAP, Brushes.Black, P6, J + 0, stringFormat01)
                    .DrawString("水位低下量Ｓｘ(m)", FONTAP, Brushes.Black, P7, J + 0, stringFormat01)

                    ' The wall row is numbered 1 and shows distance PR(400) and drawdown
                    ' PTEXT(287). When TEIKA = 1, PTEXT(287) is PR(287) prefixed with "* " so it
                    ' points to the starred Sx' note. The margin label 止水壁 (cut-off wall) is drawn
                    ' at P1 − 76 = 80.
                    If SISUI = 1 Then
                        I = 1
                        If TEIKA = 1 Then
                            PTEXT(287) = "* " & PR(287)
                        Else
                            PTEXT(287) = PR(287)
                        End If

                        .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                        .DrawString(PR(400), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                        .DrawString(PTEXT(287), FONTAP, Brushes.Black, P10, J5, stringFormat02)

                        .DrawString("止水壁", FONTAP, Brushes.Black, P1 - 76, J5)

                        ' The loop reads distance PR(J6) and drawdown PR(J6 + 40). Starting from
                        ' J6 = 400, rows 1 to 19 use PR(400–418) and PR(440–458), and J6 finishes
                        ' at 419. The first loop row is labelled 井戸外壁 (outer wall of the well).
                        J5 = J5 + 16
                        For I = 1 To 19
                            ' PTEXT(J6 + 40) is refreshed from PR on every row, so a star added on
                            ' an earlier page or path never lingers in the drawn value.
                            PTEXT(J6 + 40) = PR(J6 + 40)
                            .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                            .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                            .DrawString(PTEXT(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                            If I = 1 Then
                                .DrawString("井戸外壁", FONTAP, Brushes.Black, P1 - 76, J5)
                            End If
                            J6 = J6 + 1
                            J5 = J5 + 16
                        Next I
                    Else
                        For I = 1 To 19
                            PTEXT(J6 + 40) = PR(J6 + 40)
                            ' Without a wall row, TEIKA = 1 stars the first loop row, the one
                            ' labelled 井戸外壁, instead of PTEXT(287).
                            If I = 1 AndAlso TEIKA = 1 Then
                                PTEXT(J6 + 40) = "* " & PR(J6 + 40)
                            End If

                            .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                            .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                            .DrawString(PTEXT(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                            If I = 1 Then
                                .DrawString("井戸外壁", FONTAP, Brushes.Black, P1 - 76, J5)
                            End If
                            J6 = J6 + 1
                            J5 = J5 + 16
                        Next I
                    End If

                    ' J5 is reset to J9 so the right table's data rows line up with the left
                    ' table's. J6 carries on from 419, so rows 20–40 read PR(419–439) for distance
                    ' and PR(459–479) for drawdown.
                    J7 = J
                    J8 = J3
                    J5 = J9
                    J10 = J6

                    ' The right table repeats the left column widths shifted 296 px to the right:
                    ' boundaries 452, 500, 590 and 730.
                    P1 = 452
                    P2 = P1 + 48
                    P3 = P2 + 90
                    P4 = P3 + 140
                    P5 = (P1 + P2) / 2
                    P6 = (P2 + P3) / 2
                    P7 = (P3 + P4) / 2
                    P8 = P2 - 16
                    P9 = P3 - 8
                    P10 = P4 - 20
                    ' A header plus 21 rows (points 20 to 40) makes 22 rows, bounded by 23 rules
                    ' (I = 0 to 22), whatever SISUI is.
                    For I = 0 To 22
                        J4 = J3 + I * 16
                        .DrawLine(Pens.Black, P1, J4, P4, J4)
                    Next I
                    .DrawLine(Pens.Black, P1, J3, P1, J4)
                    .DrawLine(Pens.Black, P2, J3, P2, J4)
                    .DrawLine(Pens.Black, P3, J3, P3, J4)
                    .DrawLine(Pens.Black, P4, J3, P4, J4)

                    .DrawString("番号", FONTAP, Brushes.Black, P5, J + 0, stringFormat01)
                    .DrawString("距離Ｘ(m)", FONTAP, Brushes.Black, P6, J + 0, stringFormat01)
                    .DrawString("水位低下量Ｓｘ(m)", FONTAP, Brushes.Black, P7, J + 0, stringFormat01)

                    For I = 20 To 40
                        .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                        .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                        .DrawString(PR(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                        ' Only the last row, point 40, gets a margin label: 影響半径 (radius of
                        ' influence).
                        If I = 40 Then
                            .DrawString("影響半径", FONTAP, Brushes.Black, P1 - 76, J5)
                        End If

                        J6 = J6 + 1
                        J5 = J5 + 16
                    Next I

                Else
                    ' Group layout: the same row logic as the four-column table, plus a fifth
                    ' column for the product of the distances to the wells.
                    J7 = J
                    J8 = J3
                    J9 = J5
                    J10 = J6

                    ' Boundaries are 156, 196, 268, 336 and P11 = 436. Headers are centred at 176,
                    ' 232, 302 and P12 = 386. Values are anchored 4 px inside the right edge of
                    ' each column: 192, 264, 332, and P11 itself for the product.
                    P1 = 156
                    P2 = P1 + 40
                    P3 = P2 + 72
                    P4 = P3 + 68
                    P11 = P4 + 100
                    P5 = (P1 + P2) / 2
                    P6 = (P2 + P3) / 2
                    P7 = (P3 + P4) / 2
                    P12 = (P4 + P11) / 2
                    P8 = P2 - 4
                    P9 = P3 - 4
                    P10 = P4 - 4
                    If SISUI = 1 Then
                        For I = 0 To 21
                            J4 = J3 + I * 16
                            .DrawLine(Pens.Black, P1, J4, P11, J4)
                        Next I

                        .DrawLine(Pens.Black, P1, J3, P1, J4)
                        .DrawLine(Pens.Black, P2, J3, P2, J4)
                        .DrawLine(Pens.Black, P3, J3, P3, J4)
                        .DrawLine(Pens.Black, P4, J3, P4, J4)
                        .DrawLine(Pens.Black, P11, J3, P11, J4)
                    Else
                        For I = 0 To 20
                            J4 = J3 + I * 16
                            .DrawLine(Pens.Black, P1, J4, P11, J4)
                        Next I

                        .DrawLine(Pens.Black, P1, J3, P1, J4)
                        .DrawLine(Pens.Black, P2, J3, P2, J4)
                        .DrawLine(Pens.Black, P3, J3, P3, J4)
                        .DrawLine(Pens.Black, P4, J3, P4, J4)
                        .DrawLine(Pens.Black, P11, J3, P11, J4)

                    End If

                    .DrawString("番号", FONTAP, Brushes.Black, P5, J + 0, stringFormat01)
                    .DrawString("Ｘ(m)", FONTAP, Brushes.Black, P6, J + 0, stringFormat01)
                    .DrawString("Ｓｘ(m)", FONTAP, Brushes.Black, P7, J + 0, stringFormat01)
                    .DrawString("Xi・X2・・Xn", FONTAP, Brushes.Black, P12, J + 0, stringFormat01)

                    If SISUI = 1 Then
                        I = 1
                        If TEIKA = 1 Then
                            PTEXT(287) = "* " & PR(287)
                        Else
                            PTEXT(287) = PR(287)
                        End If

                        .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                        .DrawString(PR(400), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                        .DrawString(PTEXT(287), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                        ' The product column reads PR(640) on the wall row and PR(J6 + 240) in the
                        ' loops. From J6 = 400 that is PR(640–658) for rows 1–19 and PR(659–679)
                        ' for rows 20–40.
                        .DrawString(PR(640), FONTAP, Brushes.Black, P11, J5, stringFormat02)

                        .DrawString("止水壁", FONTAP, Brushes.Black, P1 - 76, J5)

                        J5 = J5 + 16
                        For I = 1 To 19
                            PTEXT(J6 + 40) = PR(J6 + 40)
                            .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                            .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                            .DrawString(PTEXT(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                            .DrawString(PR(J6 + 240), FONTAP, Brushes.Black, P11, J5, stringFormat02)
                            If I = 1 Then
                                .DrawString("井戸外壁", FONTAP, Brushes.Black, P1 - 76, J5)
                            End If
                            J6 = J6 + 1
                            J5 = J5 + 16
                        Next I
                    Else
                        For I = 1 To 19
                            PTEXT(J6 + 40) = PR(J6 + 40)
                            If I = 1 AndAlso TEIKA = 1 Then
                                PTEXT(J6 + 40) = "* " & PR(J6 + 40)
                            End If

                            .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                            .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                            .DrawString(PTEXT(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                            .DrawString(PR(J6 + 240), FONTAP, Brushes.Black, P11, J5, stringFormat02)
                            If I = 1 Then
                                .DrawString("井戸外壁", FONTAP, Brushes.Black, P1 - 76, J5)
                            End If
                            J6 = J6 + 1
                            J5 = J5 + 16
                        Next I
                    End If

                    ' J5 is restored from J9 and J6 continues from 419, as in the four-column
                    ' layout, so the right table reads the second half of each PR range.
                    J7 = J
                    J8 = J3
                    J5 = J9
                    J10 = J6

                    ' The right table repeats the five-column widths shifted 296 px: boundaries
                    ' 452, 492, 564, 632 and 732.
                    P1 = 452
                    P2 = P1 + 40
                    P3 = P2 + 72
                    P4 = P3 + 68
                    P11 = P4 + 100
                    P5 = (P1 + P2) / 2
                    P6 = (P2 + P3) / 2
                    P7 = (P3 + P4) / 2
                    P12 = (P4 + P11) / 2
                    P8 = P2 - 4
                    P9 = P3 - 4
                    P10 = P4 - 4

                    For I = 0 To 22
                        J4 = J3 + I * 16
                        .DrawLine(Pens.Black, P1, J4, P11, J4)
                    Next I
                    .DrawLine(Pens.Black, P1, J3, P1, J4)
                    .DrawLine(Pens.Black, P2, J3, P2, J4)
                    .DrawLine(Pens.Black, P3, J3, P3, J4)
                    .DrawLine(Pens.Black, P4, J3, P4, J4)
                    .DrawLine(Pens.Black, P11, J3, P11, J4)

                    .DrawString("番号", FONTAP, Brushes.Black, P5, J + 0, stringFormat01)
                    .DrawString("Ｘ(m)", FONTAP, Brushes.Black, P6, J + 0, stringFormat01)
                    .DrawString("Ｓｘ(m)", FONTAP, Brushes.Black, P7, J + 0, stringFormat01)
                    .DrawString("Xi・X2・・Xn", FONTAP, Brushes.Black, P12, J + 0, stringFormat01)
                    For I = 20 To 40
                        .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                        .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                        .DrawString(PR(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                        .DrawString(PR(J6 + 240), FONTAP, Brushes.Black, P11, J5, stringFormat02)
                        If I = 40 Then
                            .DrawString("影響半径", FONTAP, Brushes.Black, P1 - 76, J5)
                        End If
                        J6 = J6 + 1
                        J5 = J5 + 16
                    Next I

                End If
            Else
                ' Tables for the W(u) formula use the four-column geometry, but J6 starts at 480.
                ' Rows 1–19 therefore read PR(480–498) and PR(520–538), and rows 20–40 read
                ' PR(499–519) and PR(539–559).
                J7 = J
                J8 = J3
                J9 = J5
                J10 = J6

                P1 = 156
                P2 = P1 + 48
                P3 = P2 + 90
                P4 = P3 + 140
                P5 = (P1 + P2) / 2
                P6 = (P2 + P3) / 2
                P7 = (P3 + P4) / 2
                P8 = P2 - 16
                P9 = P3 - 8
                P10 = P4 - 20
                If SISUI = 1 Then
                    For I = 0 To 21
                        J4 = J3 + I * 16
                        .DrawLine(Pens.Black, P1, J4, P4, J4)
                    Next I

                    .DrawLine(Pens.Black, P1, J3, P1, J4)
                    .DrawLine(Pens.Black, P2, J3, P2, J4)
                    .DrawLine(Pens.Black, P3, J3, P3, J4)
                    .DrawLine(Pens.Black, P4, J3, P4, J4)

                Else
                    For I = 0 To 20
                        J4 = J3 + I * 16
                        .DrawLine(Pens.Black, P1, J4, P4, J4)
                    Next I

                    .DrawLine(Pens.Black, P1, J3, P1, J4)
                    .DrawLine(Pens.Black, P2, J3, P2, J4)
                    .DrawLine(Pens.Black, P3, J3, P3, J4)
                    .DrawLine(Pens.Black, P4, J3, P4, J4)
                End If

                .DrawString("番号", FONTAP, Brushes.Black, P5, J + 0, stringFormat01)
                .DrawString("距離Ｘ(m)", FONTAP, Brushes.Black, P6, J + 0, stringFormat01)
                .DrawString("水位低下量Ｓｘ(m)", FONTAP, Brushes.Black, P7, J + 0, stringFormat01)

                ' The wall row here shows PR(400) and PR(288) directly. No star is added, because
                ' this branch prints no Sx' note.
                If SISUI = 1 Then
                    I = 1

                    .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                    .DrawString(PR(400), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                    .DrawString(PR(288), FONTAP, Brushes.Black, P10, J5, stringFormat02)

                    .DrawString("止水壁", FONTAP, Brushes.Black, P1 - 76, J5)

                    J5 = J5 + 16
                    ' The loop reads PR(J6) and PR(J6 + 40) directly without going through PTEXT,
                    ' so no row is starred on this path.
                    For I = 1 To 19
                        .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                        .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                        .DrawString(PR(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                        If I = 1 Then
                            .DrawString("井戸外壁", FONTAP, Brushes.Black, P1 - 76, J5)
                        End If
                        J6 = J6 + 1
                        J5 = J5 + 16
                    Next I
                Else
                    For I = 1 To 19

                        .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                        .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                        .DrawString(PR(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                        If I = 1 Then
                            .DrawString("井戸外壁", FONTAP, Brushes.Black, P1 - 76, J5)
                        End If
                        J6 = J6 + 1
                        J5 = J5 + 16
                    Next I
                End If

                ' J5 is restored from J9 so the right table starts on the left table's first data
                ' row. J6 keeps counting from 499.
                J7 = J
                J8 = J3
                J5 = J9
                J10 = J6

                ' The right table uses the same widths as the left one, offset to 452, 500, 590
                ' and 730.
                P1 = 452
                P2 = P1 + 48
                P3 = P2 + 90
                P4 = P3 + 140
                P5 = (P1 + P2) / 2
                P6 = (P2 + P3) / 2
                P7 = (P3 + P4) / 2
                P8 = P2 - 16
                P9 = P3 - 8
                P10 = P4 - 20
                For I = 0 To 22
                    J4 = J3 + I * 16
                    .DrawLine(Pens.Black, P1, J4, P4, J4)
                Next I
                .DrawLine(Pens.Black, P1, J3, P1, J4)
                .DrawLine(Pens.Black, P2, J3, P2, J4)
                .DrawLine(Pens.Black, P3, J3, P3, J4)
                .DrawLine(Pens.Black, P4, J3, P4, J4)

                .DrawString("番号", FONTAP, Brushes.Black, P5, J + 0, stringFormat01)
                .DrawString("距離Ｘ(m)", FONTAP, Brushes.Black, P6, J + 0, stringFormat01)
                .DrawString("水位低下量Ｓｘ(m)", FONTAP, Brushes.Black, P7, J + 0, stringFormat01)

                ' Points 20 to 40 fill 21 rows under the header, matching the 23 rules drawn
                ' above. The last row is labelled 影響半径 (radius of influence).
                For I = 20 To 40
                    .DrawString(I, FONTAP, Brushes.Black, P8, J5, stringFormat02)
                    .DrawString(PR(J6), FONTAP, Brushes.Black, P9, J5, stringFormat02)
                    .DrawString(PR(J6 + 40), FONTAP, Brushes.Black, P10, J5, stringFormat02)
                    If I = 40 Then
                        .DrawString("影響半径", FONTAP, Brushes.Black, P1 - 76, J5)
                    End If
                    J6 = J6 + 1
                    J5 = J5 + 16
                Next I

            End If
        End With

    End Sub

End Class
