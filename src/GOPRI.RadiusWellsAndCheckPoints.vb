' Prints several report pages for the form, each through the PrintPage handler of its own
' PrintDocument. Every handler increments the shared page counter PNO and calls PrintArea,
' DateTime, PageNomber and PageFootor, then writes headings, a coordinate table filled from D and
' PR, and a plan figure. Before calling PLAN, and then WELL, POINT or WELLRADIUS, each handler
' sets the shared fields PLANX, PLANY, PLANX1, PLANY1, PLANSIZEX and PLANSIZEY. D(1) chooses which
' radius explanation is printed, and D(5), D(13) and D(16) give the table row counts.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints section 2, the virtual well radius and the shape range. D(1) selects the text: 1 uses
    ''' the input value, 2 derives the radius from the area, 3 derives it from the perimeter, and
    ''' any other value shows both formulas with the larger one taken. J records where that text
    ''' ends, and the radius line, the table and its headings are placed relative to J.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' PNO is incremented before the header routines run, so any of them that reads PNO sees
        ' this page's count.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' Str$ leaves a leading space for a non-negative value, so the number does not start
            ' exactly at x = 20.
            .DrawString(Str$(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  2.　仮想井戸半径・形状範囲", FONTAP, Brushes.Black, 116, 100)

            ' The digits replace the #/0 pattern and the rest of the text is kept as written, so
            ' D(10) = 1234.5 gives "…ｒ＝1,234.500 m".
            PTEXT(1) = Format$(D(10), "      仮想井戸半径：ｒ＝###,###,##0.000 m")

            ' J is the y position for the radius line: 164 after the one-line input note, 248
            ' after a formula and its two-line legend, and 300 after both formulas and a
            ' three-line legend.
            If D(1) = 1 Then
                .DrawString("      仮想井戸半径は、入力値を用いる。", FONTAP, Brushes.Black, 116, 132)
                J = 164
            ElseIf D(1) = 2 Then
                .DrawString("      仮想井戸半径は、図-1.2.1の範囲の面積から次式で計算する。", FONTAP, Brushes.Black, 116, 132)
                .DrawString("ｒ ＝  　 Ａ／π", FONTAP, Brushes.Black, 188, 164)
                .DrawString("ここに、", FONTAP, Brushes.Black, 188, 196)
                .DrawString("ｒ", FONTAP, Brushes.Black, 243, 196, stringFormat02)
                .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, 196)
                .DrawString("Ａ", FONTAP, Brushes.Black, 243, 216, stringFormat02)
                .DrawString("：地下掘削部の面積（㎡）", FONTAP, Brushes.Black, 246, 216)
                ' These three segments draw the radical sign over "Ａ／π": a short tick, a stroke up
                ' to the top at y = 164, and a bar out to x = 298.
                .DrawLine(Pens.Black, 224, 175, 228, 178)
                .DrawLine(Pens.Black, 228, 178, 232, 164)
                .DrawLine(Pens.Black, 232, 164, 298, 164)
                J = 248
            ElseIf D(1) = 3 Then
                .DrawString("       仮想井戸半径は、図-1.2.1の範囲の周長から次式で計算する。", FONTAP, Brushes.Black, 116, 132)
                .DrawString("ｒ ＝  Ｕ／２π", FONTAP, Brushes.Black, 188, 164)
                .DrawString("ここに、", FONTAP, Brushes.Black, 188, 196)
                .DrawString("ｒ", FONTAP, Brushes.Black, 243, 196, stringFormat02)
                .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, 196)
                .DrawString("Ｕ", FONTAP, Brushes.Black, 243, 216, stringFormat02)
                .DrawString("：地下掘削部の周長（ｍ）", FONTAP, Brushes.Black, 246, 216)
                J = 248

            Else
                .DrawString("       仮想井戸半径は、図-1.2.1の範囲の面積又は周長の大きい方から次式で計算する。", FONTAP, Brushes.Black, 116, 132)
                .DrawString("ｒ ＝  　 Ａ／π", FONTAP, Brushes.Black, 188, 164)
                .DrawString("ｒ ＝  Ｕ／２π", FONTAP, Brushes.Black, 188, 196)
                .DrawString("ここに、", FONTAP, Brushes.Black, 188, 228)
                .DrawString("ｒ", FONTAP, Brushes.Black, 243, 228, stringFormat02)
                .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, 228)
                .DrawString("Ａ", FONTAP, Brushes.Black, 243, 248, stringFormat02)
                .DrawString("：地下掘削部の面積（㎡）", FONTAP, Brushes.Black, 246, 248)
                .DrawString("Ｕ", FONTAP, Brushes.Black, 243, 268, stringFormat02)
                .DrawString("：地下掘削部の周長（ｍ）", FONTAP, Brushes.Black, 246, 268)

                .DrawLine(Pens.Black, 224, 175, 228, 178)
                .DrawLine(Pens.Black, 228, 178, 232, 164)
                .DrawLine(Pens.Black, 232, 164, 298, 164)

                J = 300
            End If

            .DrawString(PTEXT(1), FONTAP, Brushes.Black, 132, J)

            ' The loop draws D(5) + 2 horizontal rules 20 px apart: the top border, the header
            ' separator, and one rule under each row. With D(5) = 4, rules are drawn at J3 through
            ' J3 + 100. When the loop ends, J4 holds the last rule's y, which is the bottom for
            ' the vertical lines below.
            J2 = D(5) + 1
            J3 = J + 65
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 244, J4, 484, J4)
            Next I

            ' Four verticals at x = 244, 292, 388 and 484 form three columns: number, X and Y.
            .DrawLine(Pens.Black, 244, J3, 244, J4)
            .DrawLine(Pens.Black, 292, J3, 292, J4)
            .DrawLine(Pens.Black, 388, J3, 388, J4)
            .DrawLine(Pens.Black, 484, J3, 484, J4)

            .DrawString("形状範囲の座標(m)", FONTAP, Brushes.Black, 364, J + 48, stringFormat01)
            .DrawString("番号", FONTAP, Brushes.Black, 268, J + 68, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 340, J + 68, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 436, J + 68, stringFormat01)

            J5 = J + 88
            J6 = 14
            For I = 1 To D(5)
                ' The row number is passed directly as the text and is converted implicitly to its
                ' string form.
                .DrawString(I, FONTAP, Brushes.Black, 276, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 384, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 480, J5, stringFormat02)
                J6 = J6 + 2
                J5 = J5 + 20
            Next I

            ' The caption is drawn at PLANY + 28, so PLANY is the figure's lower reference. It
            ' rises 12 px for each row below 12; with D(5) = 4, PLANY = 1020 − 96 = 924.
            PLANX = 200
            PLANY = 1020 - (12 - D(5)) * 12

            ' Only PLANY1 depends on the row count here: 500 when there are fewer than six points,
            ' 400 otherwise. The other values are the same in both cases.
            If D(5) < 6 Then
                PLANX1 = 500
                PLANY1 = 500
                PLANSIZEX = 300
                PLANSIZEY = 300
            Else
                PLANX1 = 500
                PLANY1 = 400
                PLANSIZEX = 300
                PLANSIZEY = 300
            End If

            PLAN(e.Graphics)

            If D(1) = 1 Then
                .DrawString("図－1.2.1　形状範囲", FONTAP, Brushes.Black, 300, PLANY + 28)

            Else
                .DrawString("図－1.2.1　形状範囲", FONTAP, Brushes.Black, 300, PLANY + 28)
            End If

        End With
    End Sub


    ''' <summary>
    ''' Prints section 3, the deep well positions. The well count D(13) is shown first and the
    ''' coordinate table follows at a fixed y = 181, because there is no variable-height text above
    ''' it. Well coordinates are read as X/Y pairs from PR starting at index 720.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            .DrawString(Str$(BPNON), FONTAP, Brushes.Black, 20, 1100)

            .DrawString("  3.　ディープウエル設置位置", FONTAP, Brushes.Black, 116, 100)
            PTEXT(2) = Format$(D(13), "      　　ディープウエル設置本数：Ｎ＝### 本")
            .DrawString(PTEXT(2), FONTAP, Brushes.Black, 116, 132)


            ' This uses the same grid as section 2: D(13) + 2 rules, a header at y = 184 and data
            ' rows from y = 204.
            J2 = D(13) + 1
            J3 = 181
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 244, J4, 484, J4)
            Next I
            .DrawLine(Pens.Black, 244, J3, 244, J4)
            .DrawLine(Pens.Black, 292, J3, 292, J4)
            .DrawLine(Pens.Black, 388, J3, 388, J4)
            .DrawLine(Pens.Black, 484, J3, 484, J4)

            .DrawString("ディープウエル設置位置の座標(m)", FONTAP, Brushes.Black, 260, 164)
            .DrawString("番号", FONTAP, Brushes.Black, 268, 184, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 340, 184, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 436, 184, stringFormat01)

            J5 = 204
            J6 = 720
            For I = 1 To D(13)
                .DrawString(I, FONTAP, Brushes.Black, 276, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 384, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 480, J5, stringFormat02)
                J6 = J6 + 2
                J5 = J5 + 20

            Next I

            ' When there are more than 18 wells, the table takes up the page and no figure is
            ' drawn on it.
            If Not D(13) > 18 Then

                PLANX = 160
                ' With D(13) = 10 the settings are PLANY = 956, PLANY1 = 568 and PLANSIZEY = 418.
                PLANY = 1020 - (18 - D(13)) * 8
                PLANX1 = 550
                PLANY1 = 600 - (18 - D(13)) * 4
                PLANSIZEX = 450
                PLANSIZEY = 450 - (18 - D(13)) * 4
                PLAN(e.Graphics)
                WELL(e.Graphics)
                .DrawString("図－1.3.1　ディープウエル設置位置", FONTAP, Brushes.Black, 252, PLANY + 28)

            End If
        End With
    End Sub

    ''' <summary>
    ''' Draws a figure-only page with the deep well caption and no heading or table. Its layout
    ''' shrinks relative to a full count of 40 taken from D(5). For example, D(5) = 20 gives PLANY =
    ''' 860, PLANY1 = 520 and PLANSIZEY = 370.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            .DrawString(Str$(BPNON), FONTAP, Brushes.Black, 20, 1100)
            PLANX = 160
            PLANY = 1020 - (40 - D(5)) * 8
            PLANX1 = 550
            PLANY1 = 600 - (40 - D(5)) * 4
            PLANSIZEX = 450
            PLANSIZEY = 450 - (40 - D(5)) * 4
            PLAN(e.Graphics)
            WELL(e.Graphics)
            .DrawString("図－1.3.1　ディープウエル設置位置", FONTAP, Brushes.Black, 252, PLANY + 28)

        End With
    End Sub

    ''' <summary>
    ''' Prints section 5, the water-level drawdown check positions. The count D(16) is shown,
    ''' followed by a table of X/Y pairs read from PR starting at index 94. The figure uses a fixed
    ''' layout and POINT instead of WELL. The caption y of 1048 equals PLANY + 28, matching the
    ''' other pages.
    ''' </summary>
    Private Sub PrintDocument5_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument5.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)


        With e.Graphics

            .DrawString(Str$(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  5.　水位低下確認位置", FONTAP, Brushes.Black, 116, 100)

            PTEXT(3) = Format$(D(16), "      　　水位低下確認位置数：Ｎ＝### 箇所")
            .DrawString(PTEXT(3), FONTAP, Brushes.Black, 116, 132)

            J2 = D(16) + 1
            J3 = 181
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 244, J4, 484, J4)
            Next I
            .DrawLine(Pens.Black, 244, J3, 244, J4)
            .DrawLine(Pens.Black, 292, J3, 292, J4)
            .DrawLine(Pens.Black, 388, J3, 388, J4)
            .DrawLine(Pens.Black, 484, J3, 484, J4)

            .DrawString("水位低下確認位置の座標(m)", FONTAP, Brushes.Black, 260, 164)
            .DrawString("番号", FONTAP, Brushes.Black, 268, 184, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 340, 184, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 436, 184, stringFormat01)

            J5 = 204
            J6 = 94
            For I = 1 To D(16)
                .DrawString(I, FONTAP, Brushes.Black, 276, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 384, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 480, J5, stringFormat02)
                J6 = J6 + 2
                J5 = J5 + 20

            Next I

            PLANX = 160
            PLANY = 1020
            PLANX1 = 550
            PLANY1 = 650
            PLANSIZEX = 450
            PLANSIZEY = 450
            PLAN(e.Graphics)
            POINT(e.Graphics)

            .DrawString("図－1.5.1　水位低下確認位置", FONTAP, Brushes.Black, 252, 1048)

        End With
    End Sub


    ''' <summary>
    ''' Prints the start of §2. D(0) = 1 titles it as the steady-state calculation and any other
    ''' value as the unsteady-state calculation. The page then covers the required pumping rate for
    ''' the whole excavation and the virtual well radius, using the same D(1) choices as section 2.
    ''' The formula lines are built into PTEXT(40)–PTEXT(44) before drawing begins.
    ''' </summary>
    Private Sub PrintDocument6_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument6.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)


        PTEXT(1) = Format$(D(10), "       仮想井戸半径：ｒ＝###,###,##0.000 m")

        ' The area formula line shows D(6) followed by the fixed text "／ 3.142", and the next line
        ' shows D(8) as the result. For example, D(6) = 314.2 prints "…＝     314.200 ／ 3.142".
        PTEXT(40) = Format$(D(6), "ｒ ＝   Ａ／π    ＝     ###,###,##0.000") & " ／ 3.142"
        PTEXT(41) = Format$(D(8), "＝  ###,###,##0.000 m")

        ' This is the perimeter counterpart: D(7) is divided in the text by (2×3.142), and D(9) is
        ' shown as the result. PTEXT(44) states D(10) as the radius adopted.
        PTEXT(42) = Format$(D(7), "ｒ ＝ Ｕ／2π ＝###,###,##0.000") & " ／(2×3.142)"
        PTEXT(43) = Format$(D(9), "＝  ###,###,##0.000 m")

        PTEXT(44) = Format$(D(10), "採用仮想井戸半径：ｒ ＝ ###,###,##0.000 m")

        With e.Graphics

            .DrawString(Str$(BPNON), FONTAP, Brushes.Black, 20, 1100)

            If D(0) = 1 Then
                .DrawString("§2.　定常状態の計算", FONTAP, Brushes.Black, 116, 100)
            Else
                .DrawString("§2.　非定常状態の計算", FONTAP, Brushes.Black, 116, 100)
            End If
            .DrawString("  1.　地下掘削部全体の必要揚水量", FONTAP, Brushes.Black, 116, 132)
            .DrawString("   (1)　仮想井戸半径", FONTAP, Brushes.Black, 116, 164)
            If D(1) = 1 Then

                .DrawString("       仮想井戸半径は、入力値を用いる。", FONTAP, Brushes.Black, 116, 196)
                .DrawString(PTEXT(1), FONTAP, Brushes.Black, 116, 228)

            ElseIf D(1) = 2 Then

                .DrawString("       仮想井戸半径は、図-2.1.1の範囲の面積から次式で計算する。", FONTAP, Brushes.Black, 116, 196)
                X5 = 188
                Y5 = 228
                .DrawString(PTEXT(40), FONTAP, Brushes.Black, X5, Y5)
                ' The radical is drawn relative to X5/Y5, so moving the formula only means
                ' changing X5 and Y5. The first radical covers "Ａ／π"; the second starts at X5 =
                ' 268 and its bar runs from x = 328 to 460 over the numeric value.
                .DrawLine(Pens.Black, X5 + 32, Y5 + 11, X5 + 36, Y5 + 14)
                .DrawLine(Pens.Black, X5 + 36, Y5 + 14, X5 + 40, Y5)
                .DrawLine(Pens.Black, X5 + 40, Y5, X5 + 96, Y5)

                X5 = 268
                Y5 = 228
                .DrawLine(Pens.Black, X5 + 52, Y5 + 11, X5 + 56, Y5 + 14)
                .DrawLine(Pens.Black, X5 + 56, Y5 + 14, X5 + 60, Y5)
                .DrawLine(Pens.Black, X5 + 60, Y5, X5 + 192, Y5)

                .DrawString(PTEXT(41), FONTAP, Brushes.Black, 203, 260)

                .DrawString("ここに、", FONTAP, Brushes.Black, 188, 292)
                .DrawString("ｒ", FONTAP, Brushes.Black, 243, 292, stringFormat02)
                .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, 292)
                .DrawString("Ａ", FONTAP, Brushes.Black, 243, 312, stringFormat02)
                .DrawString("：地下掘削部の面積（㎡）", FONTAP, Brushes.Black, 246, 312)


            ElseIf D(1) = 3 Then

                .DrawString("       仮想井戸半径は、図-2.1.1の範囲の周長から次式で計算する。", FONTAP, Brushes.Black, 132, 196)
                .DrawString(PTEXT(42), FONTAP, Brushes.Black, 172, 228)
                .DrawString(PTEXT(43), FONTAP, Brushes.Black, 172, 260)

                .DrawString("ここに、", FONTAP, Brushes.Black, 188, 292)
                .DrawString("ｒ", FONTAP, Brushes.Black, 243, 292, stringFormat02)
                .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, 292)
                .DrawString("Ｕ", FONTAP, Brushes.Black, 243, 312, stringFormat02)
                .DrawString("：地下掘削部の周長（ｍ）", FONTAP, Brushes.Black, 246, 312)

            Else

                .DrawString("       仮想井戸半径は、図-2.1.1の範囲の面積又は周長の大きい方から次式で計算する。", FONTAP, Brushes.Black, 132, 196)
                X5 = 188
                Y5 = 228
                .DrawString(PTEXT(40), FONTAP, Brushes.Black, X5, Y5)
                .DrawLine(Pens.Black, X5 + 32, Y5 + 11, X5 + 36, Y5 + 14)
                .DrawLine(Pens.Black, X5 + 36, Y5 + 14, X5 + 40, Y5)
                .DrawLine(Pens.Black, X5 + 40, Y5, X5 + 96, Y5)

                X5 = 268
                Y5 = 228
                .DrawLine(Pens.Black, X5 + 52, Y5 + 11, X5 + 56, Y5 + 14)
                .DrawLine(Pens.Black, X5 + 56, Y5 + 14, X5 + 60, Y5)
                .DrawLine(Pens.Black, X5 + 60, Y5, X5 + 192, Y5)
                .DrawString(PTEXT(41), FONTAP, Brushes.Black, 203, 260)

                .DrawString(PTEXT(42), FONTAP, Brushes.Black, 192, 296)
                .DrawString(PTEXT(43), FONTAP, Brushes.Black, 203, 328)
                .DrawString(PTEXT(44), FONTAP, Brushes.Black, 192, 360)

                .DrawString("ここに、", FONTAP, Brushes.Black, 188, 392)
                .DrawString("ｒ", FONTAP, Brushes.Black, 243, 392, stringFormat02)
                .DrawString("：仮想井戸半径（ｍ）", FONTAP, Brushes.Black, 246, 392)
                .DrawString("Ａ", FONTAP, Brushes.Black, 243, 412, stringFormat02)
                .DrawString("：地下掘削部の面積（㎡）", FONTAP, Brushes.Black, 246, 412)
                .DrawString("Ｕ", FONTAP, Brushes.Black, 243, 432, stringFormat02)
                .DrawString("：地下掘削部の周長（ｍ）", FONTAP, Brushes.Black, 246, 432)

            End If
            ' This call comes before the layout lines, which read SSCALE together with D(21) and
            ' D(22).
            GraphicsCALC()

            ' The offsets |D(10) − D(21)|·SSCALE and |D(10) − D(22)|·SSCALE move the origin right
            ' and up and reduce PLANX1, PLANY1 and the sizes by the same amount. For example,
            ' D(10) = 5, D(21) = 3 and SSCALE = 10 give an offset of 20, so PLANX = 180, PLANX1 =
            ' 530 and PLANSIZEX = 430.
            PLANX = 160 + (Math.Abs(D(10) - D(21)) * SSCALE)
            PLANY = 1020 - (Math.Abs(D(10) - D(22)) * SSCALE)
            PLANX1 = 550 - (Math.Abs(D(10) - D(21)) * SSCALE)
            PLANY1 = 550 - (Math.Abs(D(10) - D(22)) * SSCALE)
            PLANSIZEX = 450 - (Math.Abs(D(10) - D(21)) * SSCALE)
            PLANSIZEY = 450 - (Math.Abs(D(10) - D(22)) * SSCALE)
            PLAN(e.Graphics)
            WELLRADIUS(e.Graphics)
            ' The caption's x follows the shifted figure. With PLANX = 180 and PLANX1 = 530, it is
            ' 180 + 261 = 441.
            .DrawString("図－2.1.1　仮想井戸", FONTAP, Brushes.Black, PLANX + (PLANX1 - 8) / 2, PLANY + 28, stringFormat01)
        End With
    End Sub

End Class
