' Draws two pages of a printed deep-well and groundwater design report, and handles a button that
' asks whether frame lines should be drawn. Each PrintPage handler first advances the shared page
' counter PNO and calls the common page helpers, then draws headings, ruled tables and values onto
' e.Graphics at fixed coordinates. The values come from class-level arrays filled elsewhere in
' GOPRI. The first page adds a coordinate table and a plan drawing. The second page lays out a
' design-condition table whose height depends on which pipe fittings are present. The button
' stores the answer in WAKUSEN before calling PageSet.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders the page describing the planned position of the target groundwater level: a chosen
    ''' description, a one-row coordinate table, and the plan figure with its caption.
    ''' </summary>
    Private Sub PrintDocument25_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument25.PrintPage
        ' PNO is incremented before the helper calls so that any of them reading it sees this
        ' page's number.
        PNO = PNO + 1                               'PNO ： PRINT PAGE NOMBER

        PrintArea(e.Graphics)                       'SUB PrintArea : PRINT AREA
        DateTime(e.Graphics)                        'SUB DateTime : PRINT PAGE DATETIME 
        PageNomber(e.Graphics)                      'SUB PageNumber : PRINT PAGE NUMBER                    
        PageFootor(e.Graphics)                      'SUB PageFootorSUB  : PRINT PageFotor

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  4.　計画地下水位の計画位置", FONTAP, Brushes.Black, 116, 100)

            Dim PNAME As String

            ' Z(0) selects the wording: 1 gives the centroid of the deep-well layout, 2 the
            ' centroid of the excavation outline, and any other value an arbitrary position.
            If Z(0) = 1 Then
                PNAME = "ディープウエルを配置した平面形状の図心位置とする"
            ElseIf Z(0) = 2 Then
                PNAME = "掘削部の平面形状の図心位置とする"
            Else
                PNAME = "任意の位置とする"
            End If

            .DrawString("       計画地下水位の計画位置を" & PNAME, FONTAP, Brushes.Black, 116, 132)

            ' Three horizontal rules at y = 181, 201 and 221 form a header row and one data row.
            ' J4 keeps its last loop value (221), which the vertical rules below use as their
            ' bottom end.
            J2 = 2
            J3 = 181
            For I = 0 To J2
                J4 = J3 + I * 20                    '縦横 20
                .DrawLine(Pens.Black, 244, J4, 484, J4)
            Next I
            ' The vertical rules at x = 244, 292, 388 and 484 split the table into three columns:
            ' position label, X and Y.
            .DrawLine(Pens.Black, 244, J3, 244, J4)
            .DrawLine(Pens.Black, 292, J3, 292, J4)
            .DrawLine(Pens.Black, 388, J3, 388, J4)
            .DrawLine(Pens.Black, 484, J3, 484, J4)

            .DrawString("Ｐ：計画位置の座標(m)", FONTAP, Brushes.Black, 260, 164)
            .DrawString("位置", FONTAP, Brushes.Black, 268, 184, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 340, 184, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 436, 184, stringFormat01)

            ' J5 is the y of the data row. J6 = 71 points the X and Y cells at PR(71) and PR(72).
            J5 = 204
            I = 1
            J6 = 71

            .DrawString("Ｐ", FONTAP, Brushes.Black, 276, J5, stringFormat02)
            .DrawString(PR(J6), FONTAP, Brushes.Black, 384, J5, stringFormat02)
            .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 480, J5, stringFormat02)
            ' These plan placement and size values are assigned just before PLAN and CENTER are
            ' called. Nothing else in this handler reads them.
            PLANX = 160
            PLANY = 1020
            PLANX1 = 550
            PLANY1 = 650
            PLANSIZEX = 450
            PLANSIZEY = 450

            PLAN(e.Graphics)

            CENTER(e.Graphics)

            .DrawString("図－1.4.1　計画地下水位の計画位置", FONTAP, Brushes.Black, 252, 1048)

        End With

    End Sub

    ''' <summary>
    ''' Renders the "design conditions" table for the equipment design section. Rows for the four
    ''' fittings appear only when their SE entries are non-zero, and all rows below them shift up to
    ''' close the gap.
    ''' </summary>
    Private Sub PrintDocument26_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument26.PrintPage
        PNO = PNO + 1                           ' PNO    ：  PRINT PAGE NOMBER

        PrintArea(e.Graphics)                   '    SUB PrintArea       : PRINT AREA
        DateTime(e.Graphics)                    '    SUB DateTime        : PRINT PAGE DATETIME 
        PageNomber(e.Graphics)                  '    SUB PageNumber      : PRINT PAGE NUMBER                    
        PageFootor(e.Graphics)                  '    SUB PageFootorSUB   : PRINT PageFotor

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("§4.　設備設計", FONTAP, Brushes.Black, 116, 100)
            .DrawString("  1.　設計条件", FONTAP, Brushes.Black, 116, 132)

            ' LINEX(1) to LINEX(5) are the x positions of the five vertical borders, giving four
            ' columns: item, symbol, unit and value. Index 0 is not used. Labels in the symbol and
            ' unit columns are placed at the midpoint of their two borders with stringFormat01.
            ' Values are placed 8 units inside the right border with stringFormat02.
            LINEX(1) = 132
            LINEX(2) = 420
            LINEX(3) = 468
            LINEX(4) = 532
            LINEX(5) = 660

            ' Each fitting becomes a 0/1 flag no matter what non-zero value SE holds. N5 then
            ' counts the optional rows, from 0 to 4.
            If SE(6) = 0 Then N1 = 0 Else N1 = 1                    '   エルボ（90°） 個数
            If SE(7) = 0 Then N2 = 0 Else N2 = 1                    '   エルボ（45°） 個数
            If SE(8) = 0 Then N3 = 0 Else N3 = 1                    '   スリース弁    個数
            If SE(9) = 0 Then N4 = 0 Else N4 = 1                    '   チャッキ弁    個数
            N5 = N1 + N2 + N3 + N4

            ' The table has 18 + N5 rows: a header, 3 fixed rows, N5 fitting rows and 14 fixed
            ' rows. That needs 19 + N5 horizontal rules 32 apart. For example, N5 = 2 draws rules
            ' from y = 196 to 836, and the vertical borders below end at 772 + 64 = 836, so both
            ' grids meet.
            For I = 0 To 576 + N5 * 32 Step 32
                .DrawLine(Pens.Black, LINEX(1), I + 196, LINEX(5), I + 196)
            Next I
            For I = 1 To 5
                .DrawLine(Pens.Black, LINEX(I), 196, LINEX(I), 772 + N5 * 32)
            Next I

            ' The sand-trap length is derived as SE(3) − SE(43) − SE(30) and formatted with at
            ' least one integer digit and three decimals. For example, 12.5 − 10 − 1.2 gives
            ' "1.300". A negative result prints with a minus sign.
            L11 = SE(3) - SE(43) - SE(30)
            PTEXT(9) = Format(L11, "##0.000")

            .DrawString("項　　　　　　　　 目", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, 204, stringFormat01)
            .DrawString("記号", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, 204, stringFormat01)
            .DrawString("単位", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, 204, stringFormat01)
            .DrawString("数　 　 値", FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, 204, stringFormat01)
            .DrawString("ストレーナ長", FONTAP, Brushes.Black, LINEX(1) + 8, 236)
            .DrawString("L", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, 236, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, 236, stringFormat01)
            .DrawString(PR(143), FONTAP, Brushes.Black, LINEX(5) - 8, 236, stringFormat02)
            .DrawString("揚水管管径", FONTAP, Brushes.Black, LINEX(1) + 8, 268)
            .DrawString("Ｄ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, 268, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, 268, stringFormat01)
            .DrawString(PR(144), FONTAP, Brushes.Black, LINEX(5) - 8, 268, stringFormat02)
            .DrawString("排水管直管長", FONTAP, Brushes.Black, LINEX(1) + 8, 300)
            .DrawString("Ls", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, 300, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, 300, stringFormat01)
            .DrawString(PR(145), FONTAP, Brushes.Black, LINEX(5) - 8, 300, stringFormat02)

            ' N6 starts at the y of the Ls row. Each present fitting adds one 32-unit step, so
            ' absent fittings leave no blank rows. Because N1 to N4 are only 0 or 1, N6 + Nx * 32
            ' always advances by exactly 32.
            N6 = 300
            N7 = 1
            If N1 = 1 Then                                                                   ' N1  エルボ（90°）個数 
                N6 = N6 + N1 * 32
                SF1 = Format(1, "n#")
                .DrawString("エルボ(90°)個数", FONTAP, Brushes.Black, LINEX(1) + 8, N6)      ' ''      行の始まり 
                .DrawString(SF1, FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
                .DrawString("個", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
                .DrawString(PR(146), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)
                N7 = N7 + 1
            End If

            If N2 = 1 Then
                N6 = N6 + N2 * 32
                .DrawString("エルボ(45°)個数", FONTAP, Brushes.Black, LINEX(1) + 8, N6)       ' ''      行の始まり 
                .DrawString("n2", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
                .DrawString("個", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
                .DrawString(PR(147), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)
            End If

            If N3 = 1 Then
                N6 = N6 + N3 * 32
                .DrawString("スリース弁", FONTAP, Brushes.Black, LINEX(1) + 8, N6)       ' ''      行の始まり 
                .DrawString("n3", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
                .DrawString("個", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
                .DrawString(PR(148), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)
            End If

            If N4 = 1 Then
                N6 = N6 + N4 * 32
                .DrawString("チャッキ弁", FONTAP, Brushes.Black, LINEX(1) + 8, N6)       ' ''      行の始まり 
                .DrawString("n4", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
                .DrawString("個", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
                .DrawString(PR(149), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)
            End If

            ' From here every row is unconditional and placed 32 below the previous one,
            ' continuing from wherever the optional rows left N6.
            N6 = N6 + 32
            .DrawString("揚水ポンプ口径", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("Dp", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("mm", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(194), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("揚水ポンプの可能揚水量", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("qp", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("m /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            ' A small "3" in FONTMP is drawn 9 units left of the unit cell centre. It sits in the
            ' gap of "m /min" and forms m³/min. The same overlay is repeated for qb.
            .DrawString("3", FONTMP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2 - 9, N6, stringFormat01)
            .DrawString(PR(189), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("揚水ポンプの揚程", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("Ｈ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(168), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("設計必要揚水量", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("qb", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("m /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString("3", FONTMP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2 - 9, N6, stringFormat01)
            .DrawString(PR(193), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("スクリーン位置", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("L0", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(183), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("スクリーン長", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("L1", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(170), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("砂溜り長", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("L2", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            ' This row shows the value computed into PTEXT(9) above, not a value read directly
            ' from PR.
            .DrawString(PTEXT(9), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("スクリーンのタイプ", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            ' SE(31) = 0 selects the slit screen type. Any other value selects the wire type. The
            ' text is centred in the value column, not anchored at its right edge.
            If SE(31) = 0 Then
                .DrawString("スリット型", FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, N6, stringFormat01)
            Else
                .DrawString("ワイヤー型", FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, N6, stringFormat01)
            End If

            N6 = N6 + 32
            .DrawString("スクリーン外径", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("D1", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(172), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("開口率", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("μ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("％", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(173), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("揚水区間の土砂の間隙率", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("P", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("％", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(174), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("揚水区間の土砂の平均粒径", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("d", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("cm", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(176), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("揚水ポンプ位置", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("SH", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(181), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

            N6 = N6 + 32
            .DrawString("地上揚程", FONTAP, Brushes.Black, LINEX(1) + 8, N6)
            .DrawString("DH", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, N6, stringFormat01)
            .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, N6, stringFormat01)
            .DrawString(PR(182), FONTAP, Brushes.Black, LINEX(5) - 8, N6, stringFormat02)

        End With

    End Sub

    ''' <summary>
    ''' Asks with a yes/no box whether frame lines should be drawn. WAKUSEN becomes 1 for yes and 2
    ''' otherwise. It is set before PageSet is called, so page setup runs with the current choice.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Msg = (MsgBox("枠線有り", vbYesNo, "枠線の有無"))
        If Msg = vbYes Then WAKUSEN = 1 Else WAKUSEN = 2
        PageSet()
    End Sub

End Class
