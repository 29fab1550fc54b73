' Prints one report page describing how the radius of influence is obtained, chosen by the D array
' flags. If D(2) is 2 it prints the entered radius C(13). Otherwise, if D(0) is 1, it can print
' the Sichardt formula with its substituted values and result C(11), and, when SISUI is 1, the
' apparent radius behind a cut-off wall plus a figure drawn by VIEW1. In every remaining case it
' prints the Theis-based radius U(11) and the W(u) value U(13). The formulas are built from
' strings, MeasureString widths and hand-drawn lines, and the handler leaves Y5 just below the
' last block.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

#Region "２．帯水層の設定データ"
    ''' <summary>
    ''' Runs once per PrintPage event of PrintDocument7 and draws directly on e.Graphics at fixed
    ''' page coordinates. Vertical placement mostly flows through the shared X5, Y5, X6 and Y6
    ''' variables.
    ''' </summary>
    Private Sub PrintDocument7_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument7.PrintPage
        '改ぺーじ
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)
        With e.Graphics
            '改ぺーじ
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20.0F, 1100.0F)

            ' ２．２　井戸の設定諸元
            ' ２．２．２  井戸の設定
            .DrawString("   (2)　影響半径", FONTAP, Brushes.Black, 116.0F, 100.0F)

            ' D(2)=2 is tested first, so an entered radius wins over D(0). In that case no cut-off
            ' wall section is printed, even if SISUI is 1.
            If D(2) = 2 Then '影響半径の算定方法（１：シーハルトの式、２：ｙ入力値を用いる ） D(2)
                .DrawString("       影響半径は、入力値を用いる。", FONTAP, Brushes.Black, 116.0F, 132.0F)
                '      D = 2 なら 影響半径Rを表示する。
                PTEXT(5) = Format(C(13), "Ｒ＝  ###,###,##0.000 m")
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, 188.0F, 164.0F)
                Y5 = 196
            ElseIf D(0) = 1 Then
                If D(2) = 1 Then
                    .DrawString("       影響半径は、シーハルトの式により求める。", FONTAP, Brushes.Black, 116.0F, 132.0F)
                    X5 = 188
                    Y5 = 164
                    X6 = 312
                    ' The coefficient is divided by 60 and shown with ten decimals. For example,
                    ' C(8)=0.0006 gives "0.0000100000".
                    DAT1 = Format(C(8) / 60, "###,##0.0000000000")
                    PTEXT(4) = "Ｒ＝   3000×Ｓ×　　ｋ ＝   3000 ×" & PR(42) & "×　  " & DAT1
                    PTEXT(5) = Format(C(11), "＝  ###,###,##0.000 m")
                    ' The width of the whole substituted line is kept so that the second root sign
                    ' can be placed over the number at its end.
                    LINE1 = .MeasureString(PTEXT(4), FONTAP).Width
                    .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                    ' Each root sign is three segments: a short tick down-right, a tall stroke up
                    ' to Y5, then the overbar. This one covers the symbolic ｋ at x=312.
                    .DrawLine(Pens.Black, X6, Y5 + 11, X6 + 4, Y5 + 14)
                    .DrawLine(Pens.Black, X6 + 4, Y5 + 14, X6 + 8, Y5)
                    .DrawLine(Pens.Black, X6 + 8, Y5, X6 + 28, Y5)
                    X5 = 272
                    Y5 = 164
                    ' The second radical starts 82 units past the measured width from x=188, with
                    ' a 96-unit overbar over DAT1. Its position moves if the string widths change.
                    X6 = 82 + LINE1
                    .DrawLine(Pens.Black, X6, Y5 + 11, X6 + 4, Y5 + 14)
                    .DrawLine(Pens.Black, X6 + 4, Y5 + 14, X6 + 8, Y5)
                    .DrawLine(Pens.Black, X6 + 8, Y5, X6 + 104, Y5)
                    .DrawString(PTEXT(5), FONTAP, Brushes.Black, 203.0F, Y5 + 32)

                    .DrawString("ここに、", FONTAP, Brushes.Black, 184.0F, Y5 + 64)
                    .DrawString("Ｒ", FONTAP, Brushes.Black, 243.0F, Y5 + 64, stringFormat02)
                    .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 246.0F, Y5 + 64)
                    .DrawString("Ｓ", FONTAP, Brushes.Black, 243.0F, Y5 + 84, stringFormat02)
                    .DrawString("：計画水位低下量（ｍ）", FONTAP, Brushes.Black, 246.0F, Y5 + 84)
                    .DrawString("ｋ", FONTAP, Brushes.Black, 243.0F, Y5 + 104, stringFormat02)
                    .DrawString("：透水係数（ｍ/sec）", FONTAP, Brushes.Black, 246.0F, Y5 + 104)
                    ' Tracing from Y5=164: the result prints at 196, the legend at 228, 248 and
                    ' 268, and Y5 ends at 300.
                    Y5 = Y5 + 136
                End If
                ' The wall section is reached only on the D(0)=1 path, and it starts at whatever
                ' Y5 holds at this point.
                If SISUI = 1 Then  '止水壁の有無 D(3) = 1   (SISUI = 1)
                    .DrawString("       止水壁を有する場合の見かけの影響半径は、次式により求める。", FONTAP, Brushes.Black, 116.0F, Y5)
                    X5 = 188
                    LINE6 = .MeasureString("Ｒ' ", FONTAP).Width
                    LINE7 = .MeasureString("Ｒ' ＝ ", FONTAP).Width
                    LINE8 = .MeasureString(" Ｒ（ ", FONTAP).Width
                    LINE9 = .MeasureString(" ｒo ＋ ｄ ", FONTAP).Width
                    LINE10 = .MeasureString(" ｋ－ｋw ", FONTAP).Width
                    ' LINE11 is the width up to the opening parenthesis, where the main fraction
                    ' starts. LINE12 is the width up to the closing parenthesis, where the
                    ' exponent fraction is placed.
                    LINE11 = .MeasureString(" Ｒ' ＝ Ｒ×（ ", FONTAP).Width
                    LINE12 = .MeasureString(" Ｒ' ＝ Ｒ×（ ｒo ＋ ｄ ） ", FONTAP).Width
                    Y5 = Y5 + 32
                    ' The exponent (ｋ−ｋw)/ｋw is drawn 20 units above the main fraction. Its text
                    ' is centred on the midpoint of its own measured width, just right of the
                    ' parenthesis.
                    .DrawString("ｋ－ｋw", FONTAP, Brushes.Black, X5 + LINE12 + LINE10 / 2 + 4, Y5, stringFormat01)
                    .DrawString("ｋw", FONTAP, Brushes.Black, X5 + LINE12 + LINE10 / 2 + 4, Y5 + 20, stringFormat01)
                    .DrawLine(Pens.Black, X5 + LINE12 + 2, Y5 + 18, X5 + LINE12 + LINE10 + 2, Y5 + 18)
                    Y5 = Y5 + 20
                    ' The main fraction (ｒo＋ｄ)/ｒo is drawn with its bar at Y5+18. The "Ｒ' ＝ Ｒ × ("
                    ' prefix is lowered by 10 so it lines up with the bar.
                    .DrawString("ｒo ＋ ｄ", FONTAP, Brushes.Black, X5 + LINE11 + LINE9 / 2 + 2, Y5, stringFormat01)
                    .DrawString("Ｒ' ＝ Ｒ × ( ", FONTAP, Brushes.Black, X5, Y5 + 10)
                    .DrawString(" ｒo ", FONTAP, Brushes.Black, X5 + LINE11 + LINE9 / 2 + 2, Y5 + 20, stringFormat01)
                    .DrawString(") ", FONTAP, Brushes.Black, X5 + LINE12 + 0, Y5 + 10)
                    .DrawLine(Pens.Black, X5 + LINE11 - 2, Y5 + 18, X5 + LINE12 + 2, Y5 + 18)

                    Y5 = Y5 + 44
                    ' The substituted line repeats the symbolic layout, using widths measured on
                    ' the actual PR strings. PR(323) takes the place of R, PR(133) of ro, PR(322)
                    ' of d, and PR(314) and PR(321) form the exponent.
                    LINE13 = .MeasureString(" " & PR(314) & " - " & PR(321), FONTAP).Width
                    LINE14 = .MeasureString("Ｒ' ＝ " & PR(323) & " × ( ", FONTAP).Width
                    LINE15 = .MeasureString("Ｒ' ＝ " & PR(323) & " × ( " & PR(133) & " ＋ " & PR(322) & " )", FONTAP).Width
                    LINE16 = .MeasureString("( " & PR(133) & " ＋ " & PR(322) & " )", FONTAP).Width
                    .DrawString(" " & PR(314) & " - " & PR(321), FONTAP, Brushes.Black, X5 + LINE15 + LINE13 / 2 + 6, Y5, stringFormat01)
                    .DrawString(" " & PR(321), FONTAP, Brushes.Black, X5 + LINE15 + LINE13 / 2 + 6, Y5 + 20, stringFormat01)
                    .DrawLine(Pens.Black, X5 + LINE15 + 6, Y5 + 18, X5 + LINE15 + LINE13 + 8, Y5 + 18)
                    Y5 = Y5 + 20

                    .DrawString(PR(133) & " ＋ " & PR(322), FONTAP, Brushes.Black, X5 + LINE14 + LINE16 / 2 + 2, Y5, stringFormat01)
                    .DrawString("Ｒ' ＝ " & PR(323) & " × ( ", FONTAP, Brushes.Black, X5, Y5 + 10)
                    .DrawString(PR(133), FONTAP, Brushes.Black, X5 + LINE14 + LINE16 / 2 + 2, Y5 + 20, stringFormat01)
                    .DrawString(" )", FONTAP, Brushes.Black, X5 + LINE15 + 2, Y5 + 10)

                    ' PR(324) is printed as the result 44 units below the fraction line.
                    .DrawString("    ＝ " & PR(324) & " ｍ ", FONTAP, Brushes.Black, X5, Y5 + 44)

                    .DrawLine(Pens.Black, X5 + LINE14 + 2, Y5 + 18, X5 + LINE15 + 2, Y5 + 18)
                    Y5 = Y5 + 12

                    ' Tracing from Y5=300: the title is at 300, the symbolic formula at 332/352,
                    ' the substituted one at 396/416, the result at 460, the legend at 492–572,
                    ' and Y5 ends at 604.
                    .DrawString("ここに、", FONTAP, Brushes.Black, 184.0F, Y5 + 64)
                    .DrawString("Ｒ'", FONTAP, Brushes.Black, 243.0F, Y5 + 64, stringFormat02)
                    .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 246.0F, Y5 + 64)
                    .DrawString("ｒo", FONTAP, Brushes.Black, 243.0F, Y5 + 84, stringFormat02)
                    .DrawString("：掘削領域（止水壁設置範囲）の等価半径で仮想井戸半径とする（ｍ）", FONTAP, Brushes.Black, 246.0F, Y5 + 84)
                    .DrawString("ｄ", FONTAP, Brushes.Black, 243.0F, Y5 + 104, stringFormat02)
                    .DrawString("：止水壁の厚さ（ｍc）", FONTAP, Brushes.Black, 246.0F, Y5 + 104)
                    .DrawString("ｋ", FONTAP, Brushes.Black, 243.0F, Y5 + 124, stringFormat02)
                    .DrawString("：地盤の透水係数（ｍ/min）", FONTAP, Brushes.Black, 246.0F, Y5 + 124)
                    .DrawString("ｋw", FONTAP, Brushes.Black, 243.0F, Y5 + 144, stringFormat02)
                    .DrawString("：止水壁の透水係数（ｍ/min）", FONTAP, Brushes.Black, 246.0F, Y5 + 144)
                    Y5 = Y5 + 176

                    ' PLANX is set to 300 and then to 200, so VIEW1 is called with PLANX 200,
                    ' PLANY at Y5+10 and GRAPPATH taken from GRAPPATH11.
                    PLANX = 300
                    PLANY = Y5 + 10
                    GRAPPATH = GRAPPATH11

                    PLANX = 200
                    ' The figure caption is centred at x=420, 300 units below Y5.
                    Y6 = Y5 + 300
                    Call VIEW1(e.Graphics)
                    .DrawString("図－2.1.2", FONTAP, Brushes.Black, 420.0F, Y6, stringFormat01)

                End If

            Else
                '  影響半径はタイスの公式を用いる。(D(0)=2)
                .DrawString("       影響半径は、タイスの式により求める。", FONTAP, Brushes.Black, 116.0F, 132.0F)
                X5 = 188
                Y5 = 164
                X6 = 230
                'The   14.
                PTEXT(4) = " 4 × " & PR(399) & " × " & PR(59) & " × " & PR(62)
                PTEXT(5) = Format(U(11), "＝  ###,###,##0.000 m")
                LINE1 = .MeasureString(PTEXT(4), FONTAP).Width
                ' The symbolic fraction 4Ｔ・ｔ・ｕ over ｓ is drawn under a root sign at x=230, with
                ' the fraction bar at Y5+16.
                .DrawString("4Ｔ・ｔ・ｕ", FONTAP, Brushes.Black, X5 + 88, Y5, stringFormat01)
                .DrawString("Ｒ　＝", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("ｓ", FONTAP, Brushes.Black, X5 + 88, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 60, Y5 + 16, X5 + 120, Y5 + 16)
                .DrawLine(Pens.Black, X6, Y5 + 28, X6 + 4, Y5 + 32)
                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 80, Y5 - 2)

                ' The substituted expression uses a fixed Y5=212. Its bar and overbar stretch with
                ' LINE1, so longer values widen the root sign.
                Y5 = 212
                .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5 + 60, Y5)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 8)
                .DrawString(PR(58), FONTAP, Brushes.Black, X5 + 60 + LINE1 / 2, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 56, Y5 + 16, X5 + 56 + LINE1, Y5 + 16)
                .DrawLine(Pens.Black, X6, Y5 + 28, X6 + 4, Y5 + 32)
                .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 16 + LINE1, Y5 - 2)
                .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + 24, Y5 + 48)

                X5 = 174
                Y5 = 292
                X6 = 318
                'The   15.
                .DrawString("Ｔ・Ｓ", FONTAP, Brushes.Black, X5 + 90, Y5, stringFormat01)
                .DrawString("Ｗ(ｕ)＝", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("0.079Ｑ", FONTAP, Brushes.Black, X5 + 90, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 56, Y5 + 16, X5 + 124, Y5 + 16)

                X5 = 188

                'The   16.
                PTEXT(6) = PR(399) & " × 0.001"
                LINE1 = .MeasureString(PTEXT(6), FONTAP).Width

                PTEXT(7) = "0.079 × " & PR(250)
                PTEXT(8) = Format(U(13), "＝   ###,###,##0.00000")
                .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + 50 + LINE1 / 2, Y5 + 48, stringFormat01)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
                .DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + 50 + LINE1 / 2, Y5 + 64, stringFormat01)
                .DrawString(PTEXT(8), FONTAP, Brushes.Black, X5 + 20, Y5 + 96)
                .DrawLine(Pens.Black, X5 + 42, Y5 + 64, X5 + 56 + LINE1, Y5 + 64)

                ' The legend starts at y=420 with rows 20 apart. After the last row, at 560, Y5 is
                ' left at 592.
                Y5 = 356
                .DrawString("ここに、", FONTAP, Brushes.Black, 180.0F, Y5 + 64)
                .DrawString("Ｔ", FONTAP, Brushes.Black, 243.0F, Y5 + 64, stringFormat02)
                .DrawString("：透水量係数（㎡/min）", FONTAP, Brushes.Black, 246.0F, Y5 + 64)
                .DrawString("Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 246.0F, Y5 + 84)
                .DrawString("Ｗ(u)", FONTAP, Brushes.Black, 243.0F, Y5 + 104, stringFormat02)
                .DrawString("：ｕの井戸関数", FONTAP, Brushes.Black, 246.0F, Y5 + 104)
                .DrawString("ｕ", FONTAP, Brushes.Black, 243.0F, Y5 + 124, stringFormat02)
                .DrawString("：Ｗ(u)に対する変数", FONTAP, Brushes.Black, 246.0F, Y5 + 124)
                .DrawString("ｓ", FONTAP, Brushes.Black, 243.0F, Y5 + 144, stringFormat02)
                .DrawString("：貯留係数", FONTAP, Brushes.Black, 246.0F, Y5 + 144)
                .DrawString("ｔ", FONTAP, Brushes.Black, 243.0F, Y5 + 164, stringFormat02)
                .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 246.0F, Y5 + 164)
                .DrawString("Ｓ", FONTAP, Brushes.Black, 243.0F, Y5 + 184, stringFormat02)
                .DrawString("：水位低下（一般にＳ＝0.001とする）", FONTAP, Brushes.Black, 246.0F, Y5 + 184)

                .DrawString("Ｑｏ", FONTAP, Brushes.Black, 243.0F, Y5 + 204, stringFormat02)
                .DrawString("：掘削部全体の必要揚水量（m3/min）", FONTAP, Brushes.Black, 246.0F, Y5 + 204)

                Y5 = 592

            End If

        End With
    End Sub
#End Region

End Class
