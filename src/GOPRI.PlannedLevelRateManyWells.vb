' Draws one page of a calculation report that derives the total pumping rate needed to reach the
' planned water level and the rate required of each deep well. Each formula appears three times:
' in symbols, with numbers substituted, and as a result. The handler adds to the page counter and
' draws the shared frame, date, page number and footer. It then chooses one of three layouts from
' D(0) and C(0), with an optional Γ correction block when IDO is 2 or 3. Every number arrives as
' ready-made text from PR or U(33), so the page computes nothing and only arranges text. Positions
' come from the origin X5, a running cursor Y5, and MeasureString widths kept in the LINE fields.
' These variables are not local, so each page overwrites them.
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

#Region "帳票２０"

    '** 11/29 帳票出力（条件により計算方法が変わります　そのため処理が下のように大幅に変わります） **
    Private Sub PrintDocument20_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument20.PrintPage
        ' The counter is advanced once per PrintPage event and nothing here resets it, so it keeps
        ' counting across pages.
        PNO += 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            ' Str puts a leading space before non-negative numbers; the value sits at a fixed spot
            ' near the bottom-left of the page.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' J5 fixes the top of the body, and every later vertical position in both branches is
            ' derived from Y5 = J5 + 32.
            J5 = 100
            .DrawString("       掘削部全体で必要な総揚水量は次のように求まる。", FONTAP, Brushes.Black, 116, J5)
            ' The D(0) = 1 branch prints the ln(R) form for the whole excavation and then divides
            ' by nd. Any other value prints the 0.0796·Wi(u) form in the outer Else.
            If D(0) = 1 Then
                ' In this branch the numerator is 2π·k·B·(H−h); the Else prints π·k·(H²−h²) with
                ' superscripts drawn by hand.
                If C(0) = 1 Then '不完全貫入
                    X5 = 188
                    Y5 = J5 + 32
                    ' Positions passed with stringFormat01 are computed as a centre point: the
                    ' left edge plus half the measured width. Numerators and denominators
                    ' therefore line up over the same point.
                    .DrawString("２π・ｋ・Ｂ・（Ｈ－ｈ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
                    .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 8)
                    .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 8)

                    ' SISUI = 1 swaps R for R' in the symbolic denominator and takes PR(324)
                    ' instead of PR(134) in the numeric one. Both places must change together.
                    If SISUI = 1 Then
                        .DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        ' The measured string carries a "Ｑo＝ " prefix, so LINE3 covers the label
                        ' as well as the denominator. It is used only to place the "／ Γ" divisor
                        ' beyond the fraction.
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    Else
                        .DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    End If
                    ' The symbolic fraction bar has a fixed length of 236 px (X5+46 to X5+282)
                    ' whatever the text width.
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)
                    '' 2008  10／21修正
                    '＊ 群井戸　かつ　周辺井戸の補正有の場合の出力 ＊
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
                    End If

                    ' Numbers follow the order of the symbols k, B, H and h. LINE1 is the width of
                    ' this numerator and drives both its centring and the length of the numeric
                    ' bar.
                    PTEXT(22) = "2 × 3.14 × " & PR(46) & " × " & PR(41) & " × ( " & PR(40) & " - " & PR(0) & " )"
                    LINE1 = .MeasureString(PTEXT(22), FONTAP).Width
                    ' Example: with LINE1 = 200 the centre is X5+154, so the text spans X5+54 to
                    ' X5+254. The bar runs X5+46 to X5+262, a few pixels past each end.
                    .DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 54 + LINE1 / 2, Y5 + 48, stringFormat01)
                    .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 56)
                    If SISUI = 1 Then
                        PTEXT(23) = "ln ( " & PR(324) & " ) - ( 1 / " & PR(66) & " ) × ln ( " & PR(710) & " )"
                    Else
                        PTEXT(23) = "ln ( " & PR(134) & " ) - ( 1 / " & PR(66) & " ) × ln ( " & PR(710) & " )"
                    End If
                    .DrawString(PTEXT(23), FONTAP, Brushes.Black, X5 + 54 + LINE1 / 2, Y5 + 64, stringFormat01)
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 64, X5 + 62 + LINE1, Y5 + 64)
                    ' The two spaces between "m" and "/min" leave room for the superscript 3 drawn
                    ' in FONTMP at X5+16+LINE2.
                    PTEXT(24) = " " & PR(135) & " m  /min"
                    LINE2 = .MeasureString(PTEXT(24), FONTAP).Width
                    '' 2008  10／21修正
                    '＊ 群井戸　かつ　周辺井戸の補正有の場合の出力 ＊
                    If IDO = 2 Or IDO = 3 Then
                        ' The numeric divisor is placed from LINE1, so it follows the right end of
                        ' the numeric fraction bar.
                        .DrawString("  ／ " & PR(316), FONTAP, Brushes.Black, X5 + LINE1 + 60, Y5 + 56)
                    End If
                    ' Rows for label, numeric formula and result sit at Y5+8, Y5+56 and Y5+96.
                    .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 96)
                    .DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 + 56, Y5 + 96)
                    .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 94)
                Else
                    X5 = 188
                    Y5 = J5 + 32
                    ' The spaces after Ｈ and ｈ reserve room for the two superscript 2s drawn at
                    ' fixed offsets below.
                    .DrawString("π・ｋ・（Ｈ   －ｈ   ）", FONTAP, Brushes.Black, X5 + 164, Y5, stringFormat01)
                    .DrawString("Ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 8)
                    .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 8)

                    If SISUI = 1 Then
                        .DrawString("ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ'）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    Else
                        .DrawString("ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP, Brushes.Black, X5 + 164, Y5 + 16, stringFormat01)
                        LINE3 = .MeasureString("Ｑo＝ ｌｎ（Ｒ）－１／ｎｄ・ｌｎ（ｘ1・ｘ2・・・ｘｎ）", FONTAP).Width
                    End If
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 166, Y5 - 2)
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 202, Y5 - 2)
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 16, X5 + 282, Y5 + 16)
                    '' 2008  10／21修正
                    '＊ 群井戸　かつ　周辺井戸の補正有の場合の出力 ＊
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString(" ／ Γ ", FONTAP, Brushes.Black, X5 + LINE3 + 16, Y5 + 8)
                    End If
                    PTEXT(22) = " 3.14 × " & PR(46) & " × ( " & PR(40) & "   - " & PR(0) & "   )"
                    If SISUI = 1 Then
                        PTEXT(23) = "ln ( " & PR(324) & " ) - ( 1 / " & PR(66) & " ) × ln ( " & PR(710) & " )"
                    Else
                        PTEXT(23) = "ln ( " & PR(134) & " ) - ( 1 / " & PR(66) & " ) × ln ( " & PR(710) & " )"
                    End If
                    ' In this branch LINE1 is the denominator's width, so the numerator is centred
                    ' over the denominator rather than over itself.
                    LINE1 = .MeasureString(PTEXT(23), FONTAP).Width
                    .DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 54 + LINE1 / 2, Y5 + 48, stringFormat01)
                    LINE2 = .MeasureString(PTEXT(22), FONTAP).Width
                    ' LINE3 estimates the width of "   －h" as (characters − 1.5) × 8 px. With
                    ' PR(0) = "5.00", Len is 8, giving (8 − 1.5) × 8 = 52 px.
                    LINE3 = (Len("   －" & PR(0)) - 1.5) * 8
                    ' The numerator's right edge is X5+54+(LINE1+LINE2)/2, so this 2 lands 30 px
                    ' inside that edge, in the blanks before ")". The next 2 goes LINE3 further
                    ' left, after Ｈ's value.
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 24 + (LINE1 + LINE2) / 2, Y5 + 44)
                    .DrawString("2", FONTMP, Brushes.Black, X5 + 24 + (LINE1 + LINE2) / 2 - LINE3, Y5 + 44)
                    .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 56)
                    .DrawString(PTEXT(23), FONTAP, Brushes.Black, X5 + 54 + LINE1 / 2, Y5 + 64, stringFormat01)
                    .DrawLine(Pens.Black, X5 + 46, Y5 + 64, X5 + 64 + LINE1, Y5 + 64)
                    PTEXT(24) = " " & PR(135) & " m  /min"
                    LINE2 = .MeasureString(PTEXT(24), FONTAP).Width
                    LINE2 = .MeasureString(PTEXT(24), FONTAP).Width
                    '' 2008  10／21修正
                    '＊ 群井戸　かつ　周辺井戸の補正有の場合の出力 ＊
                    If IDO = 2 Or IDO = 3 Then
                        .DrawString("  ／ " & PR(316), FONTAP, Brushes.Black, X5 + LINE1 + 60, Y5 + 56)
                    End If
                    .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 96)
                    .DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 + 56, Y5 + 96)
                    .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 94)
                End If

                ' The cursor moves 128 px past the three rows of the total-rate formula.
                Y5 = Y5 + 128
                .DrawString("       故に、ディープウエル１本の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5)
                ' The per-well formula is qb = f·Qb / nd. Numerically PR(135) repeats the total
                ' printed above and PR(66) repeats the nd used in the ln term; the result is
                ' PR(138).
                .DrawString("ｆ・Ｑｂ", FONTAP, Brushes.Black, X5 + 76, Y5 + 32, stringFormat01)
                .DrawString("ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 40)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 40)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, X5 + 76, Y5 + 48, stringFormat01)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 48, X5 + 106, Y5 + 48)
                PTEXT(25) = PR(48) & " × " & PR(135)
                LINE1 = .MeasureString(PTEXT(25), FONTAP).Width
                .DrawString(PTEXT(25), FONTAP, Brushes.Black, X5 + 56 + LINE1 / 2, Y5 + 80, stringFormat01)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 88)
                .DrawString(PR(66), FONTAP, Brushes.Black, X5 + 56 + LINE1 / 2, Y5 + 96, stringFormat01)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 96, X5 + 56 + LINE1, Y5 + 96)
                PTEXT(26) = " " & PR(138) & " m  /min"
                LINE2 = .MeasureString(PTEXT(26), FONTAP).Width
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 128)
                .DrawString(PTEXT(26), FONTAP, Brushes.Black, X5 + 56, Y5 + 128)
                .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 126)
                ' The legend is a two-column table: symbols at x 255 with stringFormat02,
                ' descriptions from x 258, rows 20 px apart.
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 160)
                .DrawString("ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエル１本の揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 160)
                .DrawString("Ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 180, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 180)
                .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
                .DrawString("：初期揚水を考慮した安全率", FONTAP, Brushes.Black, 258, Y5 + 200)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 220, stringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 220)
                '** 10/21　修正 **
                '＊ 群井戸　かつ　周辺井戸の補正有の場合の出力 ＊
                If IDO = 2 Or IDO = 3 Then
                    ' With Γ the legend grows to a fifth row at Y5+240, and the Γ derivation
                    ' starts 32 px below it.
                    .DrawString("Γ", FONTAP, Brushes.Black, 255, Y5 + 240, stringFormat02)
                    .DrawString("：群井戸における不完全貫入井戸の補正係数", FONTAP, Brushes.Black, 258, Y5 + 240)
                    Y5 = Y5 + 272

                    ' These widths measure pieces of the symbolic Γ formula. LINE11 adds them up
                    ' to find where the square-root overbar ends.
                    LINE6 = .MeasureString("Γ ", FONTAP).Width
                    LINE7 = .MeasureString("Γ ＝ ", FONTAP).Width
                    LINE8 = .MeasureString(" Ｗ ", FONTAP).Width
                    LINE9 = .MeasureString(" ２Ｗ ", FONTAP).Width
                    LINE10 = .MeasureString(" Ｗ × { 1 + 7 × ", FONTAP).Width
                    LINE12 = .MeasureString(" × COS ( ", FONTAP).Width
                    LINE13 = .MeasureString(" πＷ ", FONTAP).Width
                    LINE11 = LINE10 + 12 + LINE9 + LINE12 + LINE13
                    ' Three stacked fractions, W/B, rw/2W and πW/2B, use four rows: upper terms at
                    ' Y5, operators at Y5+10, bars at Y5+18 and lower terms at Y5+20.
                    .DrawString("Ｗ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5, stringFormat01)
                    .DrawString("ｒw", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 12 + LINE9 / 2, Y5, stringFormat01)
                    .DrawString("πＷ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50 + LINE12 + LINE13 / 2, Y5, stringFormat01)

                    .DrawString("Γ ＝ ", FONTAP, Brushes.Black, X5, Y5 + 10)
                    .DrawString(" × { 1 + 7 × ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8, Y5 + 10)
                    .DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50, Y5 + 10)
                    .DrawString(")   } ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + LINE9 + 16 + LINE12 + LINE13, Y5 + 10)

                    .DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8 + 2, Y5 + 18)
                    .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 14, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12, Y5 + 18)
                    .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + LINE9 + 14 + LINE12, Y5 + 18, X5 + LINE7 + LINE10 + LINE9 + 12 + LINE12 + LINE13, Y5 + 18)

                    .DrawString("Ｂ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                    .DrawString("２Ｗ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 12 + LINE9 / 2, Y5 + 20, stringFormat01)
                    .DrawString("２Ｂ", FONTAP, Brushes.Black, X5 + LINE7 + LINE10 + 50 + LINE12 + LINE13 / 2, Y5 + 20, stringFormat01)

                    ' These three segments form a square-root sign: a short tick down to Y5+40, a
                    ' long stroke up to Y5−2, then the overbar.
                    .DrawLine(Pens.Black, X5 + LINE7 + LINE10, Y5 + 36, X5 + LINE7 + LINE10 + 4, Y5 + 40)
                    .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 4, Y5 + 40, X5 + LINE7 + LINE10 + 8, Y5 - 2)
                    .DrawLine(Pens.Black, X5 + LINE7 + LINE10 + 8, Y5 - 2, X5 + LINE7 + LINE11 + 16, Y5 - 2)

                    ' The numeric Γ line sits 44 px lower. Most widths here measure growing
                    ' prefixes of the whole line, so each width is the x offset where the next
                    ' piece begins.
                    Y5 = Y5 + 44
                    LINE8 = .MeasureString(" " & PR(317) & " ", FONTAP).Width
                    LINE9 = .MeasureString(" 3.14 × " & PR(317) & " ", FONTAP).Width
                    LINE10 = .MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×      ", FONTAP).Width + 8
                    LINE11 = LINE10 + 12
                    LINE12 = .MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "  ", FONTAP).Width
                    LINE13 = .MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( ", FONTAP).Width
                    LINE14 = .MeasureString("Γ ＝ " & PR(317) & "× { 1 + 7 ×       2× " & PR(317) & "   × COS ( 3.14×" & PR(317) & " ", FONTAP).Width
                    LINE15 = .MeasureString(" 2× " & PR(317) & " ", FONTAP).Width
                    '' Γ ＝  { 1 + 7 ×    2*A  × COS ( πA ) } 
                    .DrawString(PR(317), FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5, stringFormat01)
                    .DrawString(PR(43), FONTAP, Brushes.Black, X5 + LINE11 + LINE15 / 2, Y5, stringFormat01)
                    .DrawString("3.14×" & PR(317), FONTAP, Brushes.Black, X5 + LINE13 + LINE9 / 2, Y5, stringFormat01)

                    .DrawString("＝ ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 10)
                    .DrawString(" × { 1 + 7 ×  ", FONTAP, Brushes.Black, X5 + LINE7 + LINE8, Y5 + 10)
                    .DrawString(" × COS ( ", FONTAP, Brushes.Black, X5 + LINE12, Y5 + 10)
                    .DrawString(" )  }", FONTAP, Brushes.Black, X5 + LINE14 + 10, Y5 + 10)

                    .DrawLine(Pens.Black, X5 + LINE7 - 2, Y5 + 18, X5 + LINE7 + LINE8, Y5 + 18)
                    .DrawLine(Pens.Black, X5 + LINE11 - 2, Y5 + 18, X5 + LINE12 + 2, Y5 + 18)
                    .DrawLine(Pens.Black, X5 + LINE13, Y5 + 18, X5 + LINE14 + 8, Y5 + 18)

                    .DrawString(PR(41), FONTAP, Brushes.Black, X5 + LINE7 + LINE8 / 2, Y5 + 20, stringFormat01)
                    .DrawString(" 2× " & PR(317), FONTAP, Brushes.Black, X5 + LINE11 + LINE15 / 2, Y5 + 20, stringFormat01)
                    '' Γ ＝  { 1 + 7 ×    2*A  × COS ( πA ) } 
                    .DrawString(" 2× " & PR(41) & " ", FONTAP, Brushes.Black, X5 + LINE13 + LINE9 / 2, Y5 + 20, stringFormat01)

                    .DrawLine(Pens.Black, X5 + LINE10, Y5 + 36, X5 + LINE10 + 4, Y5 + 40)
                    .DrawLine(Pens.Black, X5 + LINE10 + 4, Y5 + 40, X5 + LINE10 + 8, Y5 - 2)
                    .DrawLine(Pens.Black, X5 + LINE10 + 8, Y5 - 2, X5 + LINE14 + 16, Y5 - 2)


                    ' When SYUSEI2 exceeds 1, the raw value PR(318) is printed with "＞ 1.00", then
                    ' a sentence saying Γ is taken as PR(316). The extra line moves the cursor 96
                    ' px instead of 76.
                    If SYUSEI2 > 1 Then
                        .DrawString("＝ " & PR(318) & " ＞ 1.00  ", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)
                        '' 2008  1／12修正
                        '＊ 群井戸　かつ　周辺井戸の補正有の場合の出力 ＊
                        .DrawString("完全貫入井戸に対する不完全貫入井戸の補正係数 Γ≦１ より Γ ＝ " & PR(316) & " とする", FONTAP, Brushes.Black, X5 + LINE6, Y5 + 64)
                        Y5 = Y5 + 96
                    Else
                        .DrawString("＝ " & PR(318), FONTAP, Brushes.Black, X5 + LINE6, Y5 + 44)
                        Y5 = Y5 + 76
                    End If
                    .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)
                    .DrawString("Ｂ", FONTAP, Brushes.Black, 255, Y5 + 0, stringFormat02)
                    ' TIKA changes only the wording of the B and W legend entries, not the
                    ' formulas drawn above.
                    If TIKA = 1 Then '被圧地下水
                        .DrawString("：被圧帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)
                    Else '不圧地下水
                        .DrawString("：帯水層の厚さ（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 0)
                    End If

                    .DrawString("ｒw", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
                    .DrawString("：井戸半径（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)
                    If TIKA = 1 Then '被圧
                        .DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                        .DrawString("：井戸の帯水層への貫入長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 40)
                    Else  '不圧
                        .DrawString("Ｗ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
                        .DrawString("：井戸の帯水層への貫入長（ｍ） W = (H-h) + t ", FONTAP, Brushes.Black, 258, Y5 + 40)
                    End If

                    Y5 = Y5 + 40

                End If
            Else
                ' This layout sums per-well terms: Qbi = T(H−h)/nd ÷ 0.0796·Wi(u). PR(399),
                ' PR(51), PR(711) and PR(258) fill T, H, h and nd.
                X5 = 188
                Y5 = J5 + 32

                PTEXT(22) = PR(399) & " ×（ " & PR(51) & " －　" & PR(711) & " )／ " & PR(258)
                ' The result is formatted here from U(33) rather than taken from PR. For example
                ' 1234.5 becomes "＝  1,234.500 m /min", with grouping separators and three
                ' decimals.
                PTEXT(24) = Format(U(33), "＝  ###,###,##0.000 m /min")
                LINE1 = .MeasureString(PTEXT(22), FONTAP).Width
                LINE2 = .MeasureString(PTEXT(24), FONTAP).Width
                .DrawString(" Ｔ・（Ｈ－ｈ）／ｎｄ", FONTAP, Brushes.Black, X5 + 108, Y5, stringFormat01)

                ' The label starts at X5−8 because its string carries its own "＝". The symbolic
                ' bar is a fixed 126 px.
                .DrawString("Ｑｂi ＝", FONTAP, Brushes.Black, X5 - 8, Y5 + 8)
                .DrawString(" 0.0796Ｗi(u)", FONTAP, Brushes.Black, X5 + 108, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 170, Y5 + 16)
                .DrawString(PTEXT(22), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 48, stringFormat01)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 52 + LINE1, Y5 + 64)
                .DrawString(" 0.0796Ｗi(u)", FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 64, stringFormat01)
                .DrawString(PTEXT(24), FONTAP, Brushes.Black, X5 + 20, Y5 + 96)
                ' The superscript 3 is placed 40 px back from the end of the result string, over
                ' the gap before "/min".
                .DrawString("3", FONTMP, Brushes.Black, X5 - 20 + LINE2, Y5 + 94)

                Y5 = Y5 + 128

                ' xi stays symbolic in the numeric line, followed by PR(58). The denominator 4 × T
                ' × PR(59) sets LINE1, and the numerator is centred over it.
                PTEXT(25) = "ｘi   ×" & PR(58)
                PTEXT(26) = "4 × " & PR(399) & " × " & PR(59)
                LINE1 = .MeasureString(PTEXT(26), FONTAP).Width
                LINE2 = .MeasureString(PTEXT(25), FONTAP).Width
                .DrawString("ｘi  ・ｓ", FONTAP, Brushes.Black, X5 + 78, Y5, stringFormat01)
                ' The superscript 2 for xi is drawn at a fixed offset, so it lines up only while
                ' the leading label text keeps its width.
                .DrawString("2", FONTMP, Brushes.Black, X5 + 74, Y5 - 2)
                .DrawString("ｕi  ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
                .DrawString("4Ｔ・ｔ", FONTAP, Brushes.Black, X5 + 78, Y5 + 16, stringFormat01)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 16, X5 + 112, Y5 + 16)
                .DrawString(PTEXT(25), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 48, stringFormat01)
                .DrawString("2", FONTMP, Brushes.Black, X5 - 24 + LINE2, Y5 + 46)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 20, Y5 + 56)
                .DrawLine(Pens.Black, X5 + 44, Y5 + 64, X5 + 48 + LINE1, Y5 + 64)
                .DrawString(PTEXT(26), FONTAP, Brushes.Black, X5 + 48 + LINE1 / 2, Y5 + 64, stringFormat01)
                Y5 = Y5 + 96

                .DrawString("       故に、ディープウエル１本の必要揚水量は、", FONTAP, Brushes.Black, 116, Y5)
                ' The per-well rate is f·ΣQbi / nd, with numbers PR(60) × PR(267) over PR(258) and
                ' the result PR(705). PR(258) is the same nd used in the Qbi formula above.
                .DrawString("ｆ・ΣＱｂi", FONTAP, Brushes.Black, X5 + 88, Y5 + 32, stringFormat01)
                .DrawString("ｑｂ", FONTAP, Brushes.Black, X5, Y5 + 40)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 40)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, X5 + 88, Y5 + 48, stringFormat01)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 48, X5 + 130, Y5 + 48)
                PTEXT(27) = PR(60) & " × " & PR(267)
                LINE1 = .MeasureString(PTEXT(27), FONTAP).Width
                .DrawString(PTEXT(27), FONTAP, Brushes.Black, X5 + 54 + LINE1 / 2, Y5 + 80, stringFormat01)
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 88)
                .DrawString(PR(258), FONTAP, Brushes.Black, X5 + 50 + LINE1 / 2, Y5 + 96, stringFormat01)
                .DrawLine(Pens.Black, X5 + 46, Y5 + 96, X5 + 58 + LINE1, Y5 + 96)
                PTEXT(28) = " " & PR(705) & " m  /min"
                LINE2 = .MeasureString(PTEXT(28), FONTAP).Width
                .DrawString("＝", FONTAP, Brushes.Black, X5 + 24, Y5 + 128)
                .DrawString(PTEXT(28), FONTAP, Brushes.Black, X5 + 56, Y5 + 128)
                .DrawString("3", FONTMP, Brushes.Black, X5 + 16 + LINE2, Y5 + 126)
                ' The legend mirrors the other layout, with ΣQbi in place of Qb and no Γ rows.
                .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5 + 160)

                .DrawString("ｑｂ", FONTAP, Brushes.Black, 255, Y5 + 160, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエル１本の揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 160)
                .DrawString("ΣＱｂi", FONTAP, Brushes.Black, 255, Y5 + 180, stringFormat02)
                .DrawString("：計画水位まで低下させるのに必要なウエルの総揚水量（m3/min）", FONTAP, Brushes.Black, 258, Y5 + 180)

                .DrawString("ｆ", FONTAP, Brushes.Black, 255, Y5 + 200, stringFormat02)
                .DrawString("：初期揚水を考慮した安全率", FONTAP, Brushes.Black, 258, Y5 + 200)
                .DrawString("ｎｄ", FONTAP, Brushes.Black, 255, Y5 + 220, stringFormat02)
                .DrawString("：ディープウエルの配置使用本数（本）", FONTAP, Brushes.Black, 258, Y5 + 220)
            End If

        End With
    End Sub

#End Region

End Class
