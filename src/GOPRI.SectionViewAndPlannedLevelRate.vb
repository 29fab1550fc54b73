' Prints two report pages for the form by handling the PrintPage events of PrintDocument10 and
' PrintDocument11. Both handlers raise the shared page counter PNO and draw the common frame,
' date, page number and footer before drawing their own content. The first page writes a column of
' PR labels. It then fills the shared SVIEW and PTEXT arrays from C or from U, depending on D(0),
' and after that calls GraphicsCALCSUII and SUII to draw its figure. The second page lays out the
' pumping-rate formula and its legend for the same D(0) choice. It then sets the PLAN frame values
' and calls PLAN, WELL and CENTER to draw the plan figure.
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    'フォント

    Private Sub PrintDocument10_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument10.PrintPage
        ' PNO is raised before PageNomber runs, so the number drawn belongs to this page.
        ' HasMorePages is never set and stays false, so each print run of this document yields a
        ' single page.
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)

        With e.Graphics
            ' Str puts a leading space before a non-negative number, so BPNON prints with one
            ' blank in front.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' The guide positions are reset on every page before SUIIHYOU is called. The label
            ' column below sits at LINEX(5) - 8 = 652 and starts at LINEY(4) = 180, with 32 units
            ' between rows.
            LINEX(1) = 132 : LINEX(2) = 420 : LINEX(3) = 468 : LINEX(4) = 532 : LINEX(5) = 660
            LINEY(1) = 140 : LINEY(2) = 332 : LINEY(3) = 148 : LINEY(4) = 180 : LINEY(5) = 308

            Call SUIIHYOU(e.Graphics)

            ' When D(0) = 1, labels and values come from C, with LDWL used when SISUI = 1. Any
            ' other D(0) value takes them from U and T instead.
            If D(0) = 1 Then
                .DrawString(PR(134), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4), stringFormat02)
                ' When SISUI = 1, six labels are stacked, including PR(324) and PR(288), and the
                ' last one lands at 180 + 160 = 340. Otherwise five labels are drawn, ending with
                ' PR(130) at 308.
                If SISUI = 1 Then
                    .DrawString(PR(134), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4), stringFormat02)
                    .DrawString(PR(324), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 32, stringFormat02)
                    .DrawString(PR(133), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 64, stringFormat02)
                    .DrawString(PR(40), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 96, stringFormat02)
                    .DrawString(PR(129), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 128, stringFormat02)
                    .DrawString(PR(288), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 160, stringFormat02)
                Else
                    .DrawString(PR(134), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4), stringFormat02)
                    .DrawString(PR(133), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 32, stringFormat02)
                    .DrawString(PR(40), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 64, stringFormat02)
                    .DrawString(PR(129), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 96, stringFormat02)
                    .DrawString(PR(130), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 128, stringFormat02)
                End If

                ' SVIEW slots 1, 2, 3, 5 and 6 come from fixed C indices. Slot 4 is filled further
                ' down because it depends on SISUI.
                SVIEW(1) = C(1)
                SVIEW(2) = C(2)
                SVIEW(3) = C(23)
                SVIEW(5) = C(27)
                SVIEW(6) = C(28)

                ' Worked example with C(1) = 10, C(2) = 5, C(3) = 2 and KANNYU = 3. With IDO = 1,
                ' SVIEW(7) = 15. Otherwise, C(0) = 1 gives 10 + 5 - 2 + 3 = 16, and any other C(0)
                ' gives 10 + 3 = 13.
                If IDO = 1 Then
                    SVIEW(7) = C(1) + C(2)
                Else
                    If C(0) = 1 Then
                        SVIEW(7) = C(1) + C(2) - C(3) + KANNYU
                    Else
                        SVIEW(7) = C(1) + KANNYU
                    End If
                End If

                ' The custom number pattern copies the letters, "=" and " m" literally. For
                ' example, C(28) = 1234.5 prints as "R= 1,234.500 m", and a value under 1 still
                ' shows a leading 0.
                PTEXT(17) = Format(C(28), "R= ###,###,##0.000 m")    '半径R
                PTEXT(18) = Format(C(23), "S= ##0.000 m")        '単位面積歩揚水量
                ' The same source feeds both the SD text and SVIEW(4), so the printed drawdown and
                ' the stored one always match. That source is LDWL when SISUI = 1 and C(24)
                ' otherwise.
                If SISUI = 1 Then
                    PTEXT(19) = Format(LDWL, "SD= ##0.000 m")        '必要水位降下量
                    SVIEW(4) = LDWL
                Else
                    PTEXT(19) = Format(C(24), "SD= ##0.000 m")        '必要水位降下量
                    SVIEW(4) = C(24)
                End If
                PTEXT(20) = Format(C(2), "H= ##0.000 m")          '帯水層圧
                ' C(27) is doubled before formatting, so 0.3 prints as "2r= 0.600 m", while
                ' SVIEW(5) keeps the undoubled value.
                PTEXT(21) = Format(C(27) * 2, "2r= ##0.000 m")    '井戸直径

            Else
                ' This branch stacks five labels, PR(266), PR(265), PR(51), PR(261) and PR(262),
                ' with the same position and 32-unit spacing as above.
                .DrawString(PR(266), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4), stringFormat02)
                .DrawString(PR(265), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 32, stringFormat02)
                .DrawString(PR(51), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 64, stringFormat02)
                .DrawString(PR(261), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 96, stringFormat02)
                .DrawString(PR(262), FONTAP, Brushes.Black, LINEX(5) - 8, LINEY(4) + 128, stringFormat02)

                ' Here SVIEW(4) takes U(28) directly, because this branch has no SISUI choice.
                SVIEW(1) = U(0)
                SVIEW(2) = U(1)
                SVIEW(3) = U(27)
                SVIEW(4) = U(28)
                SVIEW(5) = U(31)
                SVIEW(6) = U(32)

                If IDO = 1 Then
                    SVIEW(7) = U(0) + U(1)
                Else
                    ' U(39) plays the part that C(0) plays above, and T(18) is subtracted where
                    ' C(3) was. With U(0) = 10, U(1) = 5, T(18) = 2 and KANNYU = 3, the result is
                    ' 16.
                    If U(39) = 1 Then
                        SVIEW(7) = U(0) + U(1) - T(18) + KANNYU
                    Else
                        SVIEW(7) = U(0) + KANNYU
                    End If
                End If

                ' PTEXT 17 to 21 use the same patterns as the C branch, taken from U(32), U(27),
                ' U(28), U(1) and U(31) * 2.
                PTEXT(17) = Format(U(32), "R= ###,###,##0.000 m")    '半径R
                PTEXT(18) = Format(U(27), "S= ##0.000 m")        '単位面積歩揚水量
                PTEXT(19) = Format(U(28), "SD= ##0.000 m")        '必要水位降下量
                PTEXT(20) = Format(U(1), "H= ##0.000 m")          '帯水層圧
                PTEXT(21) = Format(U(31) * 2, "2r= ##0.000 m")    '井戸直径
            End If

            ' These two calls come only after SVIEW and PTEXT have been filled in whichever branch
            ' ran.
            Call GraphicsCALCSUII()
            Call SUII(e.Graphics)

        End With
    End Sub

    ''' <summary>
    ''' Draws section 5: the sentence and formula for the pumping rate needed to reach the planned
    ''' water level, the symbol legend, and the plan figure with its caption.
    ''' </summary>
    Private Sub PrintDocument11_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument11.PrintPage
        PNO = PNO + 1
        Call PrintArea(e.Graphics)
        Call DateTime(e.Graphics)
        Call PageNomber(e.Graphics)
        Call PageFootor(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  5.　計画地下水位まで低下させるのに必要な揚水量の算定", FONTAP, Brushes.Black, 116, 100)

            If D(0) = 1 Then
                ' Z(0) picks where the planned level is taken. A value of 1 means the centroid of
                ' the deep-well layout, 2 the centroid of the excavation plan, and any other value
                ' a free position. PR(129) supplies the level in the sentence.
                If Z(0) = 1 Then
                    .DrawString("       水位低下の計画位置をディープウエルを配置した平面形状の図心位置として計画水位", FONTAP, Brushes.Black, 116, 132)
                    .DrawString("    " & PR(129) & "m まで低下させるのに必要な揚水量を群井の水位低下より求める。", FONTAP, Brushes.Black, 116, 152)
                ElseIf Z(0) = 2 Then
                    .DrawString("       水位低下の計画位置を掘削部の平面形状の図心位置として計画水位 " & PR(129) & "m ", FONTAP, Brushes.Black, 116, 132)
                    .DrawString("     まで低下させるのに必要な揚水量を" & "群井の水位低下より求める。", FONTAP, Brushes.Black, 116, 152)
                Else
                    .DrawString("       水位低下の計画位置を任意の位置として計画水位 " & PR(129) & "m まで低下させる", FONTAP, Brushes.Black, 116, 132)
                    .DrawString("     のに必要な揚水量を群井の水位低下より求める。", FONTAP, Brushes.Black, 116, 152)
                End If

                ' When C(0) = 1, the numerator 2π·k·B·(H−h) is drawn. Otherwise the branch draws
                ' π·k·(H²−h²), with the squares added as separate glyphs.
                If C(0) = 1 Then            '被帯水層
                    X5 = 188 : Y5 = 188

                    .DrawString("２π・ｋ・Ｂ・（Ｈ－ｈ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
                    .DrawString("Ｑｂ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)

                    If SISUI = 1 Then
                        .DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        ' LINE3 holds the measured width of the denominator text with "Ｑo＝ " in
                        ' front. The optional "／ Γ" is placed at X5 + LINE3 + 16, just past the
                        ' fraction.
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    Else
                        .DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    End If
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)

                    ' Γ appears only for IDO 2 or 3, which matches the extra legend row drawn
                    ' further down.
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
                    End If
                Else
                    X5 = 188 : Y5 = 188

                    .DrawString("π・ｋ・（Ｈ   －ｈ   ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
                    .DrawString("Ｑｂ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)

                    If SISUI = 1 Then
                        .DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    Else
                        .DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    End If
                    ' The two small "2" glyphs use FONTMP and sit 2 units above the numerator, at
                    ' x 354 and 390. They fill the blanks left after Ｈ and ｈ in the string.
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 166, Y5 - 2)
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 202, Y5 - 2)
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)

                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
                    End If
                End If

                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                .DrawString("Ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 48, StringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 48)
                .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + 68, StringFormat02)
                .DrawString("：排水計画で計画水位位置からｉ番目のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 88, StringFormat02)
                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 88)

                ' Y5 is moved past the rows already drawn. A confined layout gives 188 + 108 =
                ' 296, so the R row falls at 316. Otherwise Y5 becomes 276 and the R row falls at
                ' 296, with each later row 20 lower.
                If C(0) = 1 Then            '被帯水層
                    .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                    .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)
                    Y5 = Y5 + 108
                Else
                    Y5 = Y5 + 88
                End If

                If SISUI = 1 Then
                    .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 20, StringFormat02)
                    .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                Else
                    .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 20, StringFormat02)
                    .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                End If

                .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 40, StringFormat02)
                .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                .DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + 60, StringFormat02)
                .DrawString("：仮想井戸半径位置（ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 60)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 80, StringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 80)

                If IDO = 2 Or IDO = 3 Then
                    .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                    .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 100)
                End If

                ' The frame values must be set before PLAN, WELL and CENTER run. PLANY1 is 620
                ' here and 550 in the other branch.
                PLANX = 160 : PLANY = 1020 : PLANX1 = 550 : PLANY1 = 620 : PLANSIZEX = 450 : PLANSIZEY = 450
            Else
                If Z(0) = 1 Then
                    .DrawString("       水位低下の計画位置をディープウエルを配置した平面形状の図心位置として計画水", FONTAP, Brushes.Black, 116, 132)
                    .DrawString("    位 " & PR(261) & " m まで低下させるのに必要な揚水量を各ウエルからの影響による水位低下量", FONTAP, Brushes.Black, 116, 152)
                    .DrawString("    をウェル毎に求め、重ね合わせる。", FONTAP, Brushes.Black, 116, 172)
                ElseIf Z(0) = 2 Then
                    .DrawString("       水位低下の計画位置を掘削部の平面形状の図心位置として計画水位 " & PR(261) & "m ", FONTAP, Brushes.Black, 116, 132)
                    .DrawString("    まで低下させるのに必要な揚水量を各ウエルからの影響による水位低下量をウェル毎", FONTAP, Brushes.Black, 116, 152)
                    .DrawString("    に求め、重ね合わせる。", FONTAP, Brushes.Black, 116, 172)
                Else
                    .DrawString("       水位低下の計画位置を任意の位置として計画水位 " & PR(261) & "m まで低下させ", FONTAP, Brushes.Black, 116, 132)
                    .DrawString("    るのに必要な揚水量を各ウエルからの影響による水位低下量をウェル毎に求め、", FONTAP, Brushes.Black, 116, 152)
                    .DrawString("    重ね合わせる。", FONTAP, Brushes.Black, 116, 172)
                End If

                ' With Y5 = 120, the Qbi numerator sits at y 204 and the denominator at 220. The
                ' fraction bar runs along y 220 from x 232 to 358.
                X5 = 188 : Y5 = 120
                .DrawString(" Ｔ・（Ｈ－ｈ）／ｎｄ", FONTAP, Brushes.Black, X5 + 108, Y5 + 84, stringFormat01)
                .DrawString("Ｑｂi＝", FONTAP, Brushes.Black, X5 - 8, Y5 + 92)
                .DrawString(" 0.0796Ｗi(u)", FONTAP, Brushes.Black, X5 + 108, Y5 + 100, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 100, X5 + 170, Y5 + 100)

                ' Y5 is reset to 252 for the ui fraction. The legend below therefore starts at y
                ' 300 and steps 20 per row, ending with nd at 460.
                Y5 = 252
                .DrawString("ｘi  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + 74, Y5 - 2)
                .DrawString("ｕi ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)

                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                .DrawString("Ｑｂi", FONTAP, Brushes.Black, 255, Y5 + 48, StringFormat02)
                .DrawString("：計画水位まで低下させるのに必要な各ウエルの揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 48)
                .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + 68, StringFormat02)
                .DrawString("：排水計画で計画水位位置からｉ番目のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                .DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 88, StringFormat02)
                .DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 258, Y5 + 88)
                .DrawString("Ｗi(u)", FONTAP, Brushes.Black, 255, Y5 + 108, StringFormat02)
                .DrawString("：ｕiの井戸関数", FONTAP, Brushes.Black, 258, Y5 + 108)
                .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 128, StringFormat02)
                .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                .DrawString("ｈ", FONTAP, Brushes.Black, 255, Y5 + 148, StringFormat02)
                .DrawString("：仮想井戸半径位置（ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)
                .DrawString("ｓ", FONTAP, Brushes.Black, 255, Y5 + 168, StringFormat02)
                .DrawString("：貯留係数", FONTAP, Brushes.Black, 258, Y5 + 168)
                .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 188, StringFormat02)
                .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 258, Y5 + 188)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 208, StringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 208)

                PLANX = 160 : PLANY = 1020 : PLANX1 = 550 : PLANY1 = 550 : PLANSIZEX = 450 : PLANSIZEY = 450
            End If
            ' These calls sit after both branches, so each branch has to leave all six PLAN values
            ' set.
            Call PLAN(e.Graphics)
            Call WELL(e.Graphics)
            Call CENTER(e.Graphics)

            ' The caption goes at a fixed position whichever branch ran, just below the plan area
            ' that starts at PLANY = 1020.
            .DrawString("図－2.5.1　計画水位位置", FONTAP, Brushes.Black, 220, 1048)

        End With
    End Sub

End Class
