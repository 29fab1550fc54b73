' Prints the report page for section 7, drawdown at arbitrary positions, in a single PrintPage
' call. After the shared page helpers run, one of two formula layouts is drawn: a group-well
' formula when D(0) is 1, otherwise a per-well sum. Each layout has its own legend, then a boxed
' value from PR(J7) and a table with D(16) rows that reads PR from index J6+2 onward. Y5, X5, X6,
' LINE3 and the J-variables are form-level fields reused as layout cursors. PLANX, PLANY, PLANX1,
' PLANY1 and the PLANSIZE fields are set from the space left on the page before PLAN and POINT are
' called.
Option Strict Off
Option Explicit On

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e.HasMorePages is never set, so printing ends after this one page.
    ''' </summary>
    Private Sub PrintDocument16_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument16.PrintPage
        ' PNO is advanced before PrintArea, DateTime, PageNomber and PageFootor run.
        PNO = PNO + 1
        PrintArea(e.Graphics) '枠描画
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics
            ' Str puts a leading space before a non-negative number, so the printed value starts
            ' one blank to the right of x 20.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  7." & "　任意位置での水位低下量", FONTAP, Brushes.Black, 116, 100)
            .DrawString("   (1)" & "　任意位置での水位低下量", FONTAP, Brushes.Black, 116, 132)

            '----- 群井の式

            If D(0) = 1 Then
                '           任意位置での水位低下量
                .DrawString("     任意位置での水位低下量は、群井の式より求める。", FONTAP, Brushes.Black, 116, 164)
                '           Ｓn
                If C(0) = 1 Then
                    ' Confined layout: the Qb numerator and the 2π·k·B denominator are both drawn
                    ' with stringFormat01 at X5+76. The fraction bar at Y5+16 sits between them,
                    ' and the main formula line is 8 px lower, level with the bar.
                    X5 = 188 : Y5 = 196
                    X6 = 318
                    .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5 + 76, Y5, stringFormat01)
                    ' SISUI = 1 swaps R for R' in the formula, and the same test at the legend row
                    ' below picks the matching description.
                    If SISUI = 1 Then
                        .DrawString("Ｓｎ＝                 ・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        ' LINE3 holds the measured width of the formula text, so " × Γ " is placed
                        ' 10 px past its end whatever the font size.
                        LINE3 = .MeasureString("Ｓｎ＝                 ・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                    Else
                        .DrawString("Ｓｎ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｎ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                    End If
                    .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, X5 + 76, Y5 + 16, stringFormat01)
                    .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)
                    ' IDO values 2 and 3 add the Γ factor here; the same test later adds its
                    ' legend row and a 20 px larger Y5 step.
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" × Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 10, Y5 + 8)
                    End If
                Else
                    ' Unconfined layout: the formula is Sn = H − √(H² − Qb/(π·k)·{…}). The blanks
                    ' in the string leave room for the fraction at X5+132..176 and for the small
                    ' "2" drawn in FONTMP at X5+98.
                    X5 = 188 : Y5 = 196
                    X6 = 260
                    .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5 + 154, Y5, stringFormat01)
                    If SISUI = 1 Then
                        .DrawString("Ｓｎ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｎ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                    Else
                        .DrawString("Ｓｎ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｎ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ）｝", FONTAP).Width
                    End If
                    .DrawString("π・ｋ", FONTAP, Brushes.Black, X5 + 154, Y5 + 16, stringFormat01)
                    .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)
                    ' These three lines draw the radical sign: a short tick, a rising stroke to
                    ' Y5−2, then a bar running 368 px right from X6+8.
                    .DrawLine(Pens.Black, X6 + 0, Y5 + 28, X6 + 4, Y5 + 32)
                    .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                    .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 376, Y5 - 2)
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 98, Y5 + 4)
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" × Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 10, Y5 + 8)
                    End If
                End If
                ' Legend rows are 20 px apart, starting 48 px below the formula. Symbols are drawn
                ' at x 255 and their descriptions at x 258.
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                .DrawString("Ｓｎ", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                .DrawString("：任意位置での水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)
                .DrawString("Ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                .DrawString("：各ディープウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 68)
                .DrawString("ｘ1・ｘ2・・・ｘｎ", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                .DrawString("：任意位置から各ディープウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 88)
                .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 108)
                If C(0) = 1 Then
                    .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                    .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                Else
                    .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                    .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                End If
                If SISUI = 1 Then
                    .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                    .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)
                Else
                    .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                    .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 148)
                End If
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 168, stringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 168)
                If IDO = 2 Or IDO = 3 Then
                    .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                    .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 188)
                    ' Y5 becomes the top of the planned-drawdown box: 196+220 = 416 with the Γ
                    ' row, or 396 without it.
                    Y5 = Y5 + 220
                Else
                    Y5 = Y5 + 200
                End If
                ' J7 selects the PR entry shown in the box, and J6 is the base for the table data,
                ' which begins at J6+2.
                J6 = 199 : J7 = 42

            Else

                '----- 各ディープウエル毎の式
                .DrawString("     任意位置での水位低下量は、各ディープウエル毎の水位低下量を求め、合計する。", FONTAP, Brushes.Black, 116, 164)

                ' Per-well layout: Sn is the sum of Sni for i = 1..nd. Each Sni is built from
                ' Wi(u) with u = x²·s/(4T·t), and rows use fixed y values rather than offsets from
                ' the group-well branch.
                X5 = 188 : Y5 = 196
                X6 = 318
                .DrawString("           nd ", FONTMP, Brushes.Black, X5, Y5 - 12)
                .DrawString("Ｓｎ＝ ΣＳｎi", FONTAP, Brushes.Black, X5, Y5)
                .DrawString("           i=1", FONTMP, Brushes.Black, X5, Y5 + 12)
                Y5 = 228
                .DrawString("0.0796・Ｑｂi・Ｗi(u)", FONTAP, Brushes.Black, X5 + 114, Y5, stringFormat01)
                .DrawString("Ｓni＝", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("Ｔ", FONTAP, Brushes.Black, X5 + 114, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 184, Y5 + 16)
                ' This second formula row is placed 48 px below the Sni fraction, and its legend
                ' then runs from 324 to 484.
                Y5 = 276
                .DrawString("ｘni  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 + 78, Y5 - 2)
                .DrawString("ｕi  ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 116, Y5 + 16)
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 48)
                .DrawString("Ｓn", FONTAP, Brushes.Black, 255, Y5 + 48, stringFormat02)
                .DrawString("：全ディープウエルによる任意位置での水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 48)
                .DrawString("Ｓni", FONTAP, Brushes.Black, 255, Y5 + 68, stringFormat02)
                .DrawString("：ｉ番目のウエルによる任意位置での水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 68)
                .DrawString("Ｑbi", FONTAP, Brushes.Black, 255, Y5 + 88, stringFormat02)
                .DrawString("：各ディープウエル１本当りの揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 88)
                .DrawString("ｘni", FONTAP, Brushes.Black, 255, Y5 + 108, stringFormat02)
                .DrawString("：任意位置からｉ番目のディープウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 108)
                .DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 128, stringFormat02)
                .DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 258, Y5 + 128)
                .DrawString("Ｗi(u)", FONTAP, Brushes.Black, 255, Y5 + 148, stringFormat02)
                .DrawString("：ｕiの井戸関数", FONTAP, Brushes.Black, 258, Y5 + 148)
                .DrawString("ｓ", FONTAP, Brushes.Black, 255, Y5 + 168, stringFormat02)
                .DrawString("：貯留係数", FONTAP, Brushes.Black, 258, Y5 + 168)
                .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 188, stringFormat02)
                .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 258, Y5 + 188)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 208, stringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 208)
                ' 524 leaves 20 px below the last legend row, which is drawn at 276+208 = 484.
                Y5 = 524
                ' With J6 = 331, the table reads PR(333), PR(334) and PR(335) for its first row.
                J6 = 331 : J7 = 52
            End If

            ' The box is 368 wide and 32 tall, and the divider at x 484 separates the label cell
            ' from the value cell.
            .DrawRectangle(Pens.Black, 212, Y5, 368, 32)
            .DrawLine(Pens.Black, 484, Y5, 484, Y5 + 32)
            .DrawString("計画低下量 : Ｓ（ｍ）", FONTAP, Brushes.Black, 348, Y5 + 8, stringFormat01)
            .DrawString(PR(J7), FONTAP, Brushes.Black, 532, Y5 + 8, stringFormat01)
            ' The table starts 16 px below the box.
            Y5 = Y5 + 48

            .DrawLine(Pens.Black, 212, Y5, 580, Y5)
            .DrawLine(Pens.Black, 292, Y5 + 20, 484, Y5 + 20)
            ' The loop runs D(16)+1 times: once for the line under the header, then once per data
            ' row. J4 ends at the bottom edge, for example Y5+40+3×20 when D(16) is 3.
            J2 = D(16)
            J3 = Y5 + 40
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 212, J4, 580, J4)
            Next
            ' The vertical borders all end at J4, so they depend on the loop above having run.
            .DrawLine(Pens.Black, 212, Y5, 212, J4)
            .DrawLine(Pens.Black, 292, Y5, 292, J4)
            ' The X/Y divider starts 20 px down because the coordinate heading spans both columns.
            .DrawLine(Pens.Black, 388, Y5 + 20, 388, J4)
            .DrawLine(Pens.Black, 484, Y5, 484, J4)
            .DrawLine(Pens.Black, 580, Y5, 580, J4)
            .DrawString("任意位置", FONTAP, Brushes.Black, 252, Y5 + 13, stringFormat01)
            .DrawString("任意位置の座標", FONTAP, Brushes.Black, 388, Y5 + 3, stringFormat01)
            .DrawString("水位低下量", FONTAP, Brushes.Black, 532, Y5 + 3, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 340, Y5 + 23, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 436, Y5 + 23, stringFormat01)
            .DrawString("Ｓｎ(m)", FONTAP, Brushes.Black, 532, Y5 + 23, stringFormat01)
            ' Row text starts 3 px below each row line, at Y5+43 for the first row.
            J5 = Y5 + 43
            J6 = J6 + 2
            For I = 1 To D(16)
                .DrawString(I, FONTAP, Brushes.Black, 260, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 384, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 480, J5, stringFormat02)
                .DrawString(PR(J6 + 2), FONTAP, Brushes.Black, 576, J5, stringFormat02)
                ' Each row uses three PR entries and then skips one, because the stride is 4.
                ' After 199+2, the rows read 201..203, then 205..207, and so on.
                J6 = J6 + 4
                J5 = J5 + 20
            Next
            ' PLANY1 is the height left between the table end and y 1020, less a 40 px gap. The
            ' else branch scales the figure's x offset and its size by PLANY1/600, so the 500:450
            ' proportion is kept.
            PLANY1 = 1020 - J5 - 40
            ' With few rows the figure is capped at 600 tall and 450 square. Worked case: Y5 = 396
            ' and D(16) = 5 leave J5 at 587, so PLANY1 = 393. Then PLANX1 = CInt(327.5) = 328,
            ' because CInt rounds halves to even, and both PLANSIZE values are CInt(294.75) = 295.
            If PLANY1 > 600 Then
                PLANY1 = 600 : PLANX1 = 500
                PLANSIZEX = 450
                PLANSIZEY = 450
            Else
                PLANX1 = CInt(500 * PLANY1 / 600)
                PLANSIZEX = CInt(450 * PLANY1 / 600)
                PLANSIZEY = CInt(450 * PLANY1 / 600)
            End If
            ' PLANX and PLANY are set to 200 and 1020 just before PLAN and POINT run, and the
            ' figure caption is drawn below them at y 1048.
            PLANX = 200 : PLANY = 1020

            PLAN(e.Graphics)
            POINT(e.Graphics)
            .DrawString("図－2.7.1　任意位置", FONTAP, Brushes.Black, 252, 1048)

        End With
    End Sub


End Class
