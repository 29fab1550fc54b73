' Prints three report pages on the per-well check of a deep-well dewatering design: a table of
' well coordinates and cumulative distances, the capacity formula with planned values and a
' per-well capacity table, and an overflow page that carries that per-well table on. Each
' PrintPage handler bumps the shared page counter PNO, draws the common frame, date, page number
' and footer, then lays out its tables with the shared cursor fields X5, Y5 and J2–J7. Row counts
' come from D(13), the layout branch from D(0), and the printed values from fixed offsets into the
' shared array PR.
Option Strict Off
Option Explicit On
Partial Public Class GOPRI
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws the page listing each well's X/Y coordinates and its cumulative distance, one 20-unit
    ''' row per well from 1 to D(13).
    ''' </summary>
    Private Sub PrintDocument14_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument14.PrintPage
        ' PNO is incremented before the header helpers run, so PageNomber sees this page's number.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            ' Str gives non-negative numbers a leading space, which this bottom-left text keeps.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            .DrawString("水位低下量を求めるウエルから各ウエルまでの距離の累計", FONTAP, Brushes.Black, 182, 100)


            Y5 = 132 : X5 = 182
            ' Top rule spans the full 464-wide table; the shorter rule 20 units lower underlines
            ' only the two-column coordinate header.
            .DrawLine(Pens.Black, X5, Y5, X5 + 464, Y5)
            .DrawLine(Pens.Black, X5 + 80, Y5 + 20, X5 + 272, Y5 + 20)

            J2 = D(13) : J3 = Y5 + 40
            ' Draws D(13)+1 rules starting 40 units below the top, framing D(13) rows; for D(13)=3
            ' they fall at 172, 192, 212 and 232, and J4 keeps the last value, 232, as the bottom
            ' of the vertical rules.
            For I = 0 To D(13)
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, X5, J4, X5 + 464, J4)
            Next I
            .DrawLine(Pens.Black, X5, Y5, X5, J4)
            .DrawLine(Pens.Black, X5 + 80, Y5, X5 + 80, J4)
            ' This divider starts 20 units down because the X and Y columns share the single
            ' coordinate header above it.
            .DrawLine(Pens.Black, X5 + 176, Y5 + 20, X5 + 176, J4)
            .DrawLine(Pens.Black, X5 + 272, Y5, X5 + 272, J4)
            .DrawLine(Pens.Black, X5 + 464, Y5, X5 + 464, J4)

            .DrawString("ウエル番号", FONTAP, Brushes.Black, 222, Y5 + 13, stringFormat01)
            .DrawString("各ディープウエルの座標", FONTAP, Brushes.Black, 358, Y5 + 3, stringFormat01)
            .DrawString("各ウエルまでの累加距離", FONTAP, Brushes.Black, 560, Y5 + 3, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 310, Y5 + 23, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 406, Y5 + 23, stringFormat01)
            .DrawString("X1・X2・・・Xn", FONTAP, Brushes.Black, 560, Y5 + 23, stringFormat01)

            ' Coordinates come in X,Y pairs from PR(720) up, stepping by 2, and cumulative
            ' distances from PR(560) up, stepping by 1; well 3 prints PR(724), PR(725) and
            ' PR(562).
            J5 = Y5 + 40 : J6 = 720 : J7 = 560
            For I = 1 To D(13)
                .DrawString(I, FONTAP, Brushes.Black, 230, J5, stringFormat02)
                ' Data are drawn with stringFormat02 at x values just left of each column's right
                ' rule, such as 354 against the rule at 358.
                .DrawString(PR(J6), FONTAP, Brushes.Black, 354, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 450, J5, stringFormat02)
                .DrawString(PR(J7), FONTAP, Brushes.Black, 642, J5, stringFormat02)
                J6 = J6 + 2 : J5 = J5 + 20 : J7 = J7 + 1
            Next I

        End With
    End Sub

    ''' <summary>
    ''' Draws the capacity page: explanation, a formula chosen by D(0), a one-row table of planned
    ''' values and the per-well capacity table, then calls WELLVIEW.
    ''' </summary>
    Private Sub PrintDocument15_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument15.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            .DrawString("   (2)　ディープウエル１本の可能揚水量", FONTAP, Brushes.Black, 116, 100)
            .DrawString("       井戸内水位と仮定したフィルター長をチェックし、このフィルター長で各ウエルから所要の揚水量", FONTAP, Brushes.Black, 116, 132)
            .DrawString("    が揚水出来るかチェックしなければならない。この可能揚水量（ｑo）が必要揚水量（ｑｂ）以上であ", FONTAP, Brushes.Black, 116, 152)
            .DrawString("    れば設置した、ディープウエルで所定の水位低下が得られる事となる。", FONTAP, Brushes.Black, 116, 172)

            ' D(0)=1 selects the formula under a square root of k/15 with its legend and takes
            ' per-well data from PR(802); any other value selects the fraction form with W(u) and
            ' u, taking data from PR(1002).
            If D(0) = 1 Then
                X5 = 332 : Y5 = 204 : X6 = 318
                .DrawString("ｋ", FONTAP, Brushes.Black, X5, Y5)
                .DrawString("１５", FONTAP, Brushes.Black, X5 + 8, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X6, Y5 + 11, X6 + 4, Y5 + 14)
                .DrawLine(Pens.Black, X6 + 4, Y5 + 14, X6 + 8, Y5)
                .DrawLine(Pens.Black, X6 + 8, Y5, X6 + 32, Y5)
                .DrawLine(Pens.Black, X6, Y5 + 16, X6 + 40, Y5 + 16)

                X5 = 188
                .DrawString("ｑｏ＝ ２π・Ｌｗ・ｒｗ            ・ξ×６０　≧　ｑｂ　", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                .DrawString("ｑｏ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                .DrawString("：ディープウエル１本当りの可能揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 48)
                .DrawString("Ｌｗ", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                .DrawString("：有効フィルター長（ウエル内への実際の流入長）（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                .DrawString("：透水係数（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5 + 88)
                .DrawString("ｒｗ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)
                .DrawString("ξ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                .DrawString("：井戸効率", FONTAP, Brushes.Black, 258, Y5 + 128)
                .DrawString("ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエル１本当りの揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 148)

                ' Both branches end with Y5 at 204+180=384, so the tables below start at the same
                ' height whichever formula is shown.
                Y5 = Y5 + 180
                J7 = 802
            Else
                X5 = 188 : Y5 = 204
                ' The numerator, denominator and bar are drawn separately; the spaces in the
                ' line-80 string keep the 46 to 138 gap free for them.
                .DrawString(" Ｔ・Ｓｘ", FONTAP, Brushes.Black, X5 + 92, Y5, stringFormat01)
                .DrawString("ｑo  ＝         　　       ・ξ　≧　ｑｂ　", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString(" 0.0796Ｗ(u)", FONTAP, Brushes.Black, X5 + 92, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 138, Y5 + 16)
                .DrawString("ｒw  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5 + 48, stringFormat01)
                ' The smaller FONTMP font sets this 2 as the exponent on rw.
                .DrawString("2", FONTMP, Brushes.Black, X5 + 74, Y5 + 46)
                .DrawString("ｕ　 ＝ ", FONTAP, Brushes.Black, X5, Y5 + 56)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 64, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 112, Y5 + 64)
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 96)
                .DrawString("ｑｏ", FONTAP, Brushes.Black, 255, Y5 + 96, stringFormat02)
                .DrawString("：ディープウエル１本当りの可能揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 96)
                .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 116, stringFormat02)
                .DrawString("：ウエル内水位降下（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 116)
                .DrawString("ｒｗ", FONTAP, Brushes.Black, 255, Y5 + 136, stringFormat02)
                .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 136)
                .DrawString("ξ", FONTAP, Brushes.Black, 255, Y5 + 156, stringFormat02)
                .DrawString("：井戸効率", FONTAP, Brushes.Black, 258, Y5 + 156)

                Y5 = Y5 + 180
                J7 = 1002
            End If

            ' Planned-value table: a 52-unit header band and one 32-unit value row between x=182
            ' and 678.
            .DrawLine(Pens.Black, 182, Y5, 678, Y5)
            .DrawLine(Pens.Black, 182, Y5 + 52, 678, Y5 + 52)
            .DrawLine(Pens.Black, 182, Y5 + 84, 678, Y5 + 84)

            .DrawLine(Pens.Black, 182, Y5, 182, Y5 + 84)
            .DrawLine(Pens.Black, 262, Y5, 262, Y5 + 84)
            .DrawLine(Pens.Black, 358, Y5, 358, Y5 + 84)
            .DrawLine(Pens.Black, 454, Y5, 454, Y5 + 84)
            .DrawLine(Pens.Black, 582, Y5, 582, Y5 + 84)
            .DrawLine(Pens.Black, 678, Y5, 678, Y5 + 84)

            .DrawString("計画値", FONTAP, Brushes.Black, 222, Y5 + 60, stringFormat01)
            .DrawString("計画低下量", FONTAP, Brushes.Black, 406, Y5 + 8, stringFormat01)
            .DrawString("フィルター長", FONTAP, Brushes.Black, 518, Y5 + 8, stringFormat01)
            .DrawString("必要揚水量", FONTAP, Brushes.Black, 630, Y5 + 8, stringFormat01)
            .DrawString("Ｓ(m)", FONTAP, Brushes.Black, 406, Y5 + 28, stringFormat01)
            .DrawString("ＦＬ(m)", FONTAP, Brushes.Black, 518, Y5 + 28, stringFormat01)
            .DrawString("ｑb(m3/min)", FONTAP, Brushes.Black, 630, Y5 + 28, stringFormat01)

            If D(0) = 1 Then
                .DrawString(PR(136), FONTAP, Brushes.Black, 450, Y5 + 60, stringFormat02)
                .DrawString(PR(137), FONTAP, Brushes.Black, 574, Y5 + 60, stringFormat02)
                .DrawString(PR(138), FONTAP, Brushes.Black, 674, Y5 + 60, stringFormat02)
            Else
                .DrawString(PR(268), FONTAP, Brushes.Black, 450, Y5 + 60, stringFormat02)
                .DrawString(PR(269), FONTAP, Brushes.Black, 574, Y5 + 60, stringFormat02)
                .DrawString(PR(270), FONTAP, Brushes.Black, 674, Y5 + 60, stringFormat02)
            End If

            ' Leaves a 24-unit gap under the planned-value table before the per-well table begins.
            Y5 = Y5 + 108
            .DrawLine(Pens.Black, 182, Y5, 678, Y5)

            J2 = D(13) : J3 = Y5 + 40
            ' Same rule layout as the distance table: J2+1 rules for J2 rows, with J4 ending on
            ' the bottom rule.
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 182, J4, 678, J4)
            Next I

            .DrawLine(Pens.Black, 182, Y5, 182, J4)
            .DrawLine(Pens.Black, 262, Y5, 262, J4)
            .DrawLine(Pens.Black, 358, Y5, 358, J4)
            .DrawLine(Pens.Black, 454, Y5, 454, J4)
            .DrawLine(Pens.Black, 582, Y5, 582, J4)
            .DrawLine(Pens.Black, 678, Y5, 678, J4)

            .DrawString("ウエル番号", FONTAP, Brushes.Black, 222, Y5 + 13, stringFormat01)
            .DrawString("井戸内水位", FONTAP, Brushes.Black, 310, Y5 + 3, stringFormat01)
            .DrawString("水位低下量", FONTAP, Brushes.Black, 406, Y5 + 3, stringFormat01)
            .DrawString("有効フィルター長", FONTAP, Brushes.Black, 518, Y5 + 3, stringFormat01)
            .DrawString("可能揚水量", FONTAP, Brushes.Black, 630, Y5 + 3, stringFormat01)
            .DrawString("Ｈｘ(m)", FONTAP, Brushes.Black, 310, Y5 + 23, stringFormat01)
            .DrawString("Ｓｘ(m)", FONTAP, Brushes.Black, 406, Y5 + 23, stringFormat01)
            .DrawString("Ｌｗ(m)", FONTAP, Brushes.Black, 518, Y5 + 23, stringFormat01)
            .DrawString("ｑo(m3/min)", FONTAP, Brushes.Black, 630, Y5 + 23, stringFormat01)

            ' Text rows sit 3 units below each rule (43 against the 40 used for the rules).
            J5 = Y5 + 43
            ' Each well uses a block of five PR slots, of which four are printed; with J7 starting
            ' at 802, well 2 prints PR(807)–PR(810).
            For I = 1 To J2
                .DrawString(I, FONTAP, Brushes.Black, 230, J5, stringFormat02)
                .DrawString(PR(J7), FONTAP, Brushes.Black, 350, J5, stringFormat02)
                .DrawString(PR(J7 + 1), FONTAP, Brushes.Black, 446, J5, stringFormat02)
                .DrawString(PR(J7 + 2), FONTAP, Brushes.Black, 574, J5, stringFormat02)
                .DrawString(PR(J7 + 3), FONTAP, Brushes.Black, 670, J5, stringFormat02)
                J5 = J5 + 20 : J7 = J7 + 5
            Next I

            ' The closing sentence goes 12 units below the last row, and Y5 ends 32 units further
            ' down before WELLVIEW draws on the same page.
            Y5 = J5 + 12
            .DrawString("       上記の結果、可能揚水量（ｑｏ）が必要揚水量（ｑｂ）以上となり、設置したディープウエルで、", FONTAP, Brushes.Black, 116, Y5)
            .DrawString("　　必要な水位低下が得られる。", FONTAP, Brushes.Black, 116, Y5 + 20)
            Y5 = Y5 + 32
            WELLVIEW(e.Graphics)
        End With
    End Sub

    ''' <summary>
    ''' Overflow page for the per-well capacity table, starting at well 13 for D(0)=1 or at well 9
    ''' otherwise and running to D(13).
    ''' </summary>
    Private Sub PrintDocument22_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument22.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            Y5 = 108
            .DrawLine(Pens.Black, 182, Y5, 678, Y5)

            ' Start offsets continue the five-slot stride of the capacity page: 802+5×(13−1)=862
            ' and 1002+5×(9−1)=1042, so the first row here reads the block that well J2 has on
            ' that page.
            If D(0) = 1 Then
                J2 = 13 : J7 = 862
            Else
                J2 = 9 : J7 = 1042
            End If
            J3 = Y5 + 40
            ' D(13)−J2+1 rows need D(13)−J2+2 rules; for D(13)=15 and J2=13, rules at 148, 168,
            ' 188 and 208 frame wells 13 to 15.
            For I = 0 To D(13) - J2 + 1
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 182, J4, 678, J4)
            Next I

            .DrawLine(Pens.Black, 182, Y5, 182, J4)
            .DrawLine(Pens.Black, 262, Y5, 262, J4)
            .DrawLine(Pens.Black, 358, Y5, 358, J4)
            .DrawLine(Pens.Black, 454, Y5, 454, J4)
            .DrawLine(Pens.Black, 582, Y5, 582, J4)
            .DrawLine(Pens.Black, 678, Y5, 678, J4)

            .DrawString("ウエル番号", FONTAP, Brushes.Black, 222, Y5 + 13, stringFormat01)
            .DrawString("井戸内水位", FONTAP, Brushes.Black, 310, Y5 + 3, stringFormat01)
            .DrawString("水位低下量", FONTAP, Brushes.Black, 406, Y5 + 3, stringFormat01)
            .DrawString("有効フィルター長", FONTAP, Brushes.Black, 518, Y5 + 3, stringFormat01)
            .DrawString("可能揚水量", FONTAP, Brushes.Black, 630, Y5 + 3, stringFormat01)
            .DrawString("Ｈｘ(m)", FONTAP, Brushes.Black, 310, Y5 + 23, stringFormat01)
            .DrawString("Ｓｘ(m)", FONTAP, Brushes.Black, 406, Y5 + 23, stringFormat01)
            .DrawString("Ｌｗ(m)", FONTAP, Brushes.Black, 518, Y5 + 23, stringFormat01)
            .DrawString("ｑo(m3/min)", FONTAP, Brushes.Black, 630, Y5 + 23, stringFormat01)

            J5 = Y5 + 43
            For I = J2 To D(13)
                .DrawString(I, FONTAP, Brushes.Black, 230, J5, stringFormat02)
                .DrawString(PR(J7), FONTAP, Brushes.Black, 350, J5, stringFormat02)
                .DrawString(PR(J7 + 1), FONTAP, Brushes.Black, 446, J5, stringFormat02)
                .DrawString(PR(J7 + 2), FONTAP, Brushes.Black, 574, J5, stringFormat02)
                .DrawString(PR(J7 + 3), FONTAP, Brushes.Black, 670, J5, stringFormat02)
                J5 = J5 + 20 : J7 = J7 + 5
            Next I

            ' Same closing sentence and 32-unit advance of Y5 as the capacity page, followed by
            ' WELLVIEW.
            Y5 = J5 + 12
            .DrawString("       上記の結果、可能揚水量（ｑｏ）が必要揚水量（ｑｂ）以上となり、設置したディープウエルで、", FONTAP, Brushes.Black, 116, Y5)
            .DrawString("　　必要な水位低下が得られる。", FONTAP, Brushes.Black, 116, Y5 + 20)
            Y5 = Y5 + 32
            WELLVIEW(e.Graphics)
        End With

    End Sub


End Class
