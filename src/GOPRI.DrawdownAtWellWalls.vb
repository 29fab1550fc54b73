' Prints the report pages that show the water-level drop at each deep well's outer wall.
' PrintDocument13 draws the section heading and one of two formula layouts, chosen by D(0), with a
' legend of symbols. It then draws a table of at most 18 wells. PrintDocument21 draws a
' continuation table for wells 19 onward, using the same column geometry and indexes into PR
' offset by 18 wells. Both handlers advance PNO and call the shared page helpers before drawing.
' They share form-level scratch fields (X5, Y5, X6, J2 to J7, LINE3) and overwrite them on every
' page.
Imports System.String
Imports System.Drawing
Imports System.Drawing.Font
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Math

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    Private Sub PrintDocument13_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument13.PrintPage

        ' The page counter is advanced once per printed page, before the header and footer helpers
        ' run.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' Str puts a leading space in front of a non-negative number, so this bottom-left
            ' label is shifted one character right.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            .DrawString("  6.　ディープウエル外壁位置での水位低下量", FONTAP, Brushes.Black, 116, 100)
            .DrawString("   (1)　各ディープウエルの外壁位置での水位低下量", FONTAP, Brushes.Black, 116, 132)

            ' D(0) = 1 selects the steady group-well formula. Any other value selects the
            ' superposition layout, which sums the contribution of each well through the well
            ' function.
            If D(0) = 1 Then

                .DrawString("    計画水位 " & PR(129) & " m まで低下させた場合、各ディープウエルの外壁位置での水位低下量は、", FONTAP, Brushes.Black, 116, 164)
                .DrawString("    群井の式より求める。", FONTAP, Brushes.Black, 116, 184)

                ' C(0) = 1 draws the confined-aquifer form with a 2π·k·B denominator. Otherwise
                ' the form with H minus a square root over π·k is drawn, and its radical sign is
                ' built from lines below.
                If C(0) = 1 Then

                    ' The formula line sits at Y5+8, the fraction numerator at Y5 and the
                    ' denominator at Y5+16, with the bar at Y5+16, so the fraction straddles the
                    ' text line.
                    X5 = 188 : Y5 = 236 : X6 = 318

                    .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5 + 76, Y5, stringFormat01)

                    ' SISUI = 1 switches the radius symbol from R to R'. The legend row at Y5+200
                    ' follows the same switch. Both branches store the drawn width in LINE3.
                    If SISUI = 1 Then
                        .DrawString("Ｓｘ＝                 ・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｘ＝                 ・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP).Width
                    Else
                        .DrawString("Ｓｘ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｘ＝                 ・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP).Width
                    End If

                    .DrawString("２π・ｋ・Ｂ", FONTAP, Brushes.Black, X5 + 76, Y5 + 16, stringFormat01)
                    .DrawLine(Pens.Black, X5 + 40, Y5 + 16, X5 + 112, Y5 + 16)

                    ' The Γ factor is placed 10 pixels past the measured end of the formula, so it
                    ' follows whichever R or R' text was drawn.
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" × Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 10, Y5 + 8)
                    End If

                Else

                    ' X6 = 260 is X5 + 72, the point where the square root sign starts, just after
                    ' "Ｓｘ＝ Ｈ－".
                    X5 = 188 : Y5 = 236 : X6 = 260

                    .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5 + 154, Y5, stringFormat01)

                    If SISUI = 1 Then
                        .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ'）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP).Width
                    Else
                        .DrawString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP, Brushes.Black, X5, Y5 + 8)
                        LINE3 = .MeasureString("Ｓｘ＝ Ｈ－   Ｈ   － 　  　　　・｛ｌｎ（Ｒ）－(１／ｎｄ)・ｌｎ（ｘ1・ｘ2・・・ｘｎ-1・ｒｗ）｝", FONTAP).Width
                    End If

                    .DrawString("π・ｋ", FONTAP, Brushes.Black, X5 + 154, Y5 + 16, stringFormat01)
                    .DrawLine(Pens.Black, X5 + 132, Y5 + 16, X5 + 176, Y5 + 16)

                    ' These three strokes form the radical: a short tick from (X6, Y5+28) down to
                    ' (X6+4, Y5+32), a long stroke up to (X6+8, Y5-2), then an overline 416 pixels
                    ' long covering the rest of the formula.
                    .DrawLine(Pens.Black, X6, Y5 + 28, X6 + 4, Y5 + 32)
                    .DrawLine(Pens.Black, X6 + 4, Y5 + 32, X6 + 8, Y5 - 2)
                    .DrawLine(Pens.Black, X6 + 8, Y5 - 2, X6 + 424, Y5 - 2)
                    ' A smaller-font "2" drawn above the second H makes it H squared under the
                    ' root.
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 98, Y5 + 4)

                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" × Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 10, Y5 + 8)
                    End If

                End If

                .DrawString("Ｈｘ＝  Ｈ－Ｓｘ", FONTAP, Brushes.Black, X5, Y5 + 48)

                ' Legend rows are spaced 20 pixels apart, starting 80 pixels below the formula
                ' origin. Symbols are anchored at x 255 and their descriptions start at x 258.
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 80)

                .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                .DrawString("：ディープウエルの外壁位置での水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)

                .DrawString("Ｈｘ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                .DrawString("：井戸内水位（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                .DrawString("Ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 120)

                .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + 140, stringFormat02)
                .DrawString("：水位低下を求めるウエルから他のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 140)

                .DrawString("ｋ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                .DrawString("：透水係数（ｍ/min）", FONTAP, Brushes.Black, 258, Y5 + 160)

                .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 180, stringFormat02)
                .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 180)

                If SISUI = 1 Then
                    .DrawString("Ｒ'", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
                    .DrawString("：見かけの影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 200)
                Else
                    .DrawString("Ｒ", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
                    .DrawString("：影響半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 200)
                End If

                .DrawString("ｒｗ", FONTAP, Brushes.Black, 255, Y5 + 220, stringFormat02)
                .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 220)

                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 240, stringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 240)

                .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 260, stringFormat02)
                .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 260)

                ' The Γ legend row only appears when IDO is 2 or 3. Y5 then moves 312 instead of
                ' 292, which is the extra 20-pixel row. The other 12 pixels of each jump are the
                ' same gap below the last legend row at Y5+260 or Y5+280.
                If IDO = 2 Or IDO = 3 Then
                    .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 280, stringFormat02)
                    .DrawString("：群井戸における完全貫入井戸に対する不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 280)
                    Y5 = Y5 + 312
                Else
                    Y5 = Y5 + 292
                End If

                .DrawString("  上記の式より各ディープウエルの外壁位置での水位低下量と井戸内水位を求める", FONTAP, Brushes.Black, 172, Y5)
                .DrawString("と下表のようになる", FONTAP, Brushes.Black, 172, Y5 + 20)

                ' With Γ the table top lands at 236 + 312 + 52 = 600; without it, at 580.
                Y5 = Y5 + 52

                ' J2 holds the well count D(13). J6 is the PR index of the first well's X
                ' coordinate. J7 is the PR index of the first well's Hx value; this differs
                ' between the two layouts.
                J2 = D(13)
                J6 = 720
                J7 = 802
            Else
                .DrawString("    計画水位 " & PR(261) & " m まで低下させた場合、各ディープウエルの外壁位置での水位低下量は、", FONTAP, Brushes.Black, 116, 164)
                .DrawString("    各ディープウエルからの影響による水位低下量をウェル毎に求め、重ね合わせる。", FONTAP, Brushes.Black, 116, 184)

                ' Y5 starts at 268 here because the summation line is fixed at 236 and the Sxi
                ' fraction sits one block lower.
                X5 = 188 : Y5 = 268 : X6 = 318

                .DrawString("Ｓｘ ＝ ΣＳｘi", FONTAP, Brushes.Black, X5, 236)

                .DrawString("0.0796・Ｑｂi・Ｗi(u)", FONTAP, Brushes.Black, X5 + 114, Y5, stringFormat01)
                .DrawString("Ｓｘi＝", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("Ｔ", FONTAP, Brushes.Black, X5 + 114, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 184, Y5 + 16)

                ' The u formula is placed at a fixed 316, 48 pixels below the Sxi fraction.
                Y5 = 316

                .DrawString("ｘi  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
                ' A smaller-font "2" drawn just before the numerator's "・ｓ" marks xi squared.
                .DrawString("2", FONTMP, Brushes.Black, X5 + 74, Y5 - 2)
                .DrawString("ｕi  ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)

                .DrawString("Ｈｘ ＝  Ｈ－Ｓｘ", FONTAP, Brushes.Black, X5, Y5 + 48)

                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 80)

                .DrawString("Ｓｘ", FONTAP, Brushes.Black, 255, Y5 + 80, stringFormat02)
                .DrawString("：ディープウエルの外壁位置での水位低下量（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 80)

                .DrawString("Ｈｘ", FONTAP, Brushes.Black, 255, Y5 + 100, stringFormat02)
                .DrawString("：井戸内水位（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 100)

                .DrawString("Ｑｂi", FONTAP, Brushes.Black, 255, Y5 + 120, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエル1本当りの揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 120)

                .DrawString("ｘｉ", FONTAP, Brushes.Black, 255, Y5 + 140, stringFormat02)
                .DrawString("：水位低下を求めるウエルから他のウエルまでの距離（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 140)

                .DrawString("Ｔ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                .DrawString("：透水量係数（㎡/min）Ｔ ＝　透水係数（ｋ）×帯水層厚さ（Ｂ）", FONTAP, Brushes.Black, 258, Y5 + 160)

                .DrawString("Ｗi(u)", FONTAP, Brushes.Black, 255, Y5 + 180, stringFormat02)
                .DrawString("：ｕiの井戸関数", FONTAP, Brushes.Black, 258, Y5 + 180)

                .DrawString("ｓ", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
                .DrawString("：貯留係数", FONTAP, Brushes.Black, 258, Y5 + 200)

                .DrawString("ｔ", FONTAP, Brushes.Black, 255, Y5 + 220, stringFormat02)
                .DrawString("：揚水継続時間（min）", FONTAP, Brushes.Black, 258, Y5 + 220)

                .DrawString("Ｈ", FONTAP, Brushes.Black, 255, Y5 + 240, stringFormat02)
                .DrawString("：影響半径位置（Ｒ）の水位高（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 240)

                .DrawString("  上記の式より各ディープウエルの外壁位置での水位低下量と井戸内水位を求める", FONTAP, Brushes.Black, 172, Y5 + 272)
                .DrawString("と下表のようになる", FONTAP, Brushes.Black, 172, Y5 + 292)

                ' The table top here is 316 + 324 = 640.
                Y5 = Y5 + 324


                J2 = D(13)
                J6 = 720
                J7 = 1002
            End If

            '横罫線
            .DrawLine(Pens.Black, 182, Y5, 646, Y5)
            ' This short line spans only the coordinate columns (262 to 454). It splits that
            ' merged header into X and Y subheads.
            .DrawLine(Pens.Black, 262, Y5 + 20, 454, Y5 + 20)

            '縦罫線
            J3 = Y5 + 40
            ' The first page holds at most 18 data rows. The loop draws J2+1 row lines, from Y5+40
            ' down to J4 = Y5+40+J2·20. For example, 18 wells end the lines at Y5+400. The last J4
            ' is reused as the bottom of every vertical line.
            If D(13) > 18 Then : J2 = 18 : End If
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 182, J4, 646, J4)
            Next I

            .DrawLine(Pens.Black, 182, Y5, 182, J4)
            .DrawLine(Pens.Black, 262, Y5, 262, J4)
            ' The X/Y divider starts at Y5+20, so it does not cut through the merged coordinate
            ' header above it.
            .DrawLine(Pens.Black, 358, Y5 + 20, 358, J4)
            .DrawLine(Pens.Black, 454, Y5, 454, J4)
            .DrawLine(Pens.Black, 550, Y5, 550, J4)
            .DrawLine(Pens.Black, 646, Y5, 646, J4)

            '文字列
            .DrawString("ウエル番号", FONTAP, Brushes.Black, 222, Y5 + 13, stringFormat01)
            .DrawString("各ディープウエルの座標", FONTAP, Brushes.Black, 358, Y5 + 3, stringFormat01)
            .DrawString("井戸内水位", FONTAP, Brushes.Black, 502, Y5 + 3, stringFormat01)
            .DrawString("水位低下量", FONTAP, Brushes.Black, 598, Y5 + 3, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 310, Y5 + 23, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 406, Y5 + 23, stringFormat01)
            .DrawString("Ｈｘ(m)", FONTAP, Brushes.Black, 502, Y5 + 23, stringFormat01)
            .DrawString("Ｓｘ(m)", FONTAP, Brushes.Black, 598, Y5 + 23, stringFormat01)

            ' Each row's text starts 3 pixels below its row line. Values are anchored 4 pixels
            ' left of each column's right border (354, 450, 546, 642).
            J5 = Y5 + 43
            For I = 1 To J2
                .DrawString(I, FONTAP, Brushes.Black, 230, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 354, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 450, J5, stringFormat02)
                .DrawString(PR(J7), FONTAP, Brushes.Black, 546, J5, stringFormat02)
                .DrawString(PR(J7 + 1), FONTAP, Brushes.Black, 642, J5, stringFormat02)
                ' Coordinates are stored as X,Y pairs, so J6 steps by 2. Each well's result block
                ' spans five PR slots, of which only the first two (Hx, Sx) are printed, so J7
                ' steps by 5. For example, well 3 in the D(0) = 1 layout reads PR(724), PR(725),
                ' PR(812) and PR(813).
                J6 = J6 + 2 : J5 = J5 + 20 : J7 = J7 + 5
            Next

        End With

    End Sub

    ''' <summary>
    ''' This continuation page prints wells 19 onward under the same column layout. It starts just
    ''' below a repeated two-line lead-in.
    ''' </summary>
    Private Sub PrintDocument21_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument21.PrintPage

        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics

            ' Same bottom-left label as on the first table page.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  前記の式より各ディープウエルの外壁位置での水位低下量と井戸内水位を求める", FONTAP, Brushes.Black, 172, 100)
            .DrawString("と下表のようになる", FONTAP, Brushes.Black, 172, 120)

            ' Both branches share Y5 and J6 and differ only in J7. The starts skip the 18 wells
            ' already printed: 720 + 18·2 = 756 for coordinates, 802 + 18·5 = 892 or 1002 + 18·5 =
            ' 1092 for results.
            If D(0) = 1 Then
                Y5 = 152
                J2 = D(13) - 18
                J6 = 756
                J7 = 892
            Else
                Y5 = 152
                J2 = D(13) - 18
                J6 = 756
                J7 = 1092
            End If

            '横罫線
            .DrawLine(Pens.Black, 182, Y5, 646, Y5)
            .DrawLine(Pens.Black, 262, Y5 + 20, 454, Y5 + 20)

            '縦罫線
            J3 = Y5 + 40
            ' Row lines are drawn exactly as on the first page, but with the remaining well count
            ' D(13) - 18 and no 18-row cap.
            For I = 0 To J2
                J4 = J3 + I * 20
                .DrawLine(Pens.Black, 182, J4, 646, J4)
            Next I

            .DrawLine(Pens.Black, 182, Y5, 182, J4)
            .DrawLine(Pens.Black, 262, Y5, 262, J4)
            .DrawLine(Pens.Black, 358, Y5 + 20, 358, J4)
            .DrawLine(Pens.Black, 454, Y5, 454, J4)
            .DrawLine(Pens.Black, 550, Y5, 550, J4)
            .DrawLine(Pens.Black, 646, Y5, 646, J4)

            '文字列
            .DrawString("ウエル番号", FONTAP, Brushes.Black, 222, Y5 + 13, stringFormat01)
            .DrawString("各ディープウエルの座標", FONTAP, Brushes.Black, 358, Y5 + 3, stringFormat01)
            .DrawString("井戸内水位", FONTAP, Brushes.Black, 502, Y5 + 3, stringFormat01)
            .DrawString("水位低下量", FONTAP, Brushes.Black, 598, Y5 + 3, stringFormat01)
            .DrawString("Ｘ座標(m)", FONTAP, Brushes.Black, 310, Y5 + 23, stringFormat01)
            .DrawString("Ｙ座標(m)", FONTAP, Brushes.Black, 406, Y5 + 23, stringFormat01)
            .DrawString("Ｈｘ(m)", FONTAP, Brushes.Black, 502, Y5 + 23, stringFormat01)
            .DrawString("Ｓｘ(m)", FONTAP, Brushes.Black, 598, Y5 + 23, stringFormat01)

            J5 = Y5 + 43
            For I = 1 To D(13) - 18
                ' Row labels add 18, so numbering continues from the first page, with the first
                ' row here showing 19.
                .DrawString(I + 18, FONTAP, Brushes.Black, 230, J5, stringFormat02)
                .DrawString(PR(J6), FONTAP, Brushes.Black, 354, J5, stringFormat02)
                .DrawString(PR(J6 + 1), FONTAP, Brushes.Black, 450, J5, stringFormat02)
                .DrawString(PR(J7), FONTAP, Brushes.Black, 546, J5, stringFormat02)
                .DrawString(PR(J7 + 1), FONTAP, Brushes.Black, 642, J5, stringFormat02)
                ' The index steps match the first page, so the pairing of PR slots to wells stays
                ' the same across both pages.
                J6 = J6 + 2 : J5 = J5 + 20 : J7 = J7 + 5
            Next

        End With

    End Sub

End Class
