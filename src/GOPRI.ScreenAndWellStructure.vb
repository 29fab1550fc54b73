' Three print-page handlers of the form draw report pages for a deep-well screen check: the screen
' inflow velocity, the screen's possible pumping rate with a pass or review verdict, and a well
' structure figure with dimension labels. Each handler advances the shared page counter PNO and
' draws the common page frame on the event's Graphics. It then resets the shared cursor Y5 and
' moves it down as it draws text at fixed coordinates. Values come from the shared arrays PR
' (concatenated into text) and SE (used in arithmetic), which must be filled before printing
' starts.
Option Strict Off
Option Explicit On

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders the inflow-velocity page: the area formula A = K·P·π·D1·L1, then V = (qb/60)/A as a
    ''' hand-drawn fraction, each followed by a symbol legend. Continuation lines, superscripts and
    ''' fraction bars are placed from MeasureString widths, so editing any measured string shifts
    ''' the layout.
    ''' </summary>
    Private Sub PrintDocument30_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument30.PrintPage

        ' PNO is advanced once per page event, before the frame helpers draw on the same Graphics
        ' as the body.
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics

            ' Str puts a leading space before a non-negative number.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' Y5 and X5 are shared fields. Resetting them here keeps this page from inheriting
            ' whatever position the previous page left.
            Y5 = 100
            X5 = 188

            '３スクリーンの流入速度の照査
            Call .DrawString("  3.　スクリーンの流入速度の照査", FONTAP, Brushes.Black, 116, Y5)
            Call .DrawString("   1)　流入速度の計算", FONTAP, Brushes.Black, 116, Y5 + 32)

            Call .DrawString("地下水はスクリーンを通して井戸内に流入されるが、その時の流量と流速の関係は", FONTAP, Brushes.Black, 178, Y5 + 64, stringFormat03)
            Call .DrawString("一般水理と同様に", FONTAP, Brushes.Black, 162, Y5 + 88, stringFormat03)

            Call .DrawString("            　Ｑ＝Ａ・Ｖ", FONTAP, Brushes.Black, 116, Y5 + 112)
            Call .DrawString("        である。", FONTAP, Brushes.Black, 116, Y5 + 136)

            ' "ここに"
            Y5 = Y5 + 168
            Call .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

            Call .DrawString("Ｑ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            Call .DrawString("：流入量（揚水量）", FONTAP, Brushes.Black, 258, Y5)

            Call .DrawString("Ａ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            Call .DrawString("：流入面積（スクリーンの流入面積）", FONTAP, Brushes.Black, 258, Y5 + 20)

            Call .DrawString("Ｖ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            Call .DrawString("：流入速度（スクリーンへの流入速度）", FONTAP, Brushes.Black, 258, Y5 + 40)

            '(1) 流入面積の計算
            Y5 = Y5 + 72

            Call .DrawString("  　(1)　流入面積の計算", FONTAP, Brushes.Black, 116, Y5)
            PTEXT(3) = "Ａ"
            ' Ａ=K・P・π・D1・L1
            PTEXT(4) = "Ａ ＝ Ｋ・Ｐ・ π・Ｄ1・Ｌ1 "
            ' The K and P factors come from SE(33) and SE(34) divided by 100 and shown to three
            ' decimals. For example, 30 prints as " 0.300".
            SF1 = Format(SE(33) / 100, " #0.000")
            SF2 = Format(SE(34) / 100, " #0.000")
            PTEXT(5) = "＝ " & SF1 & " × " & SF2 & " × " & "π × " & PR(172) & " × " & PR(170)
            PTEXT(6) = "＝ " & PR(141) & " ｍ  "
            ' LINE10 is the width of the symbol "Ａ", so the "＝" lines start where the first line's
            ' "＝" begins. LINE9 is the width of the result line, which ends in "ｍ  ". This places
            ' the smaller superscript "2" just after "ｍ", nudged 2 units left and up.
            LINE9 = .MeasureString(PTEXT(6), FONTAP).Width
            LINE10 = .MeasureString(PTEXT(3), FONTAP).Width

            Y5 = Y5 + 32
            Call .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
            Call .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 32)
            Call .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)
            Call .DrawString("2", FONTMP, Brushes.Black, X5 + LINE9 + LINE10 - 2, Y5 + 62, stringFormat03)

            Y5 = Y5 + 96
            Call .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

            Call .DrawString("Ａ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            Call .DrawString("：スクリーンの流入面積（ｍ2）", FONTAP, Brushes.Black, 258, Y5)

            Call .DrawString("Ｋ", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            Call .DrawString("：スクリーンの開口率", FONTAP, Brushes.Black, 258, Y5 + 20)

            Call .DrawString("Ｐ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            Call .DrawString("：土砂の間隙率", FONTAP, Brushes.Black, 258, Y5 + 40)

            Y5 = Y5 + 60

            Call .DrawString("Ｄ1", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            Call .DrawString("：スクリーン径（ｍ）", FONTAP, Brushes.Black, 258, Y5)

            Call .DrawString("Ｌ1", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            Call .DrawString("：スクリーン長（ｍ）", FONTAP, Brushes.Black, 258, Y5 + 20)

            '(2) 流入速度の計算
            Y5 = Y5 + 52

            Call .DrawString("  　(2)　流入速度の計算", FONTAP, Brushes.Black, 116, Y5)
            PTEXT(3) = "Ｖ"
            PTEXT(4) = "Ｖ ＝ "
            PTEXT(5) = " ( qb/60 ) "
            PTEXT(6) = "＝ " & PR(175) & " ｍ/sec"
            PTEXT(7) = "( " & PR(193) & " / 60 )"
            ' Fraction layout widths: LINE1 is the "Ｖ ＝ " prefix, LINE9 is one digit's width used
            ' as padding, and LINE2 and LINE5 are the two numerators. LINE10 is again the symbol
            ' width, used to align the "＝" lines.
            LINE1 = .MeasureString(PTEXT(4), FONTAP).Width
            LINE2 = .MeasureString(PTEXT(5), FONTAP).Width
            LINE3 = .MeasureString(PTEXT(6), FONTAP).Width
            LINE4 = .MeasureString(PR(141), FONTAP).Width
            LINE5 = .MeasureString(PTEXT(7), FONTAP).Width
            LINE9 = .MeasureString("1", FONTAP).Width
            LINE10 = .MeasureString(PTEXT(3), FONTAP).Width

            Y5 = Y5 + 32
            ' Numerator and denominator share the x point X5+LINE1+LINE9+LINE2/2, the middle of
            ' the numerator after the prefix and padding. "Ｖ ＝" sits 8 units lower so it is level
            ' with the bar.
            Call .DrawString("( qb/60 ) ", FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE2 / 2, Y5, stringFormat01)
            Call .DrawString("Ｖ ＝ ", FONTAP, Brushes.Black, X5, Y5 + 8)
            Call .DrawString(" Ａ ", FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE2 / 2, Y5 + 16, stringFormat01)

            ' The bar starts 4 units past the prefix, and its length follows the numerator width
            ' plus padding.
            Call .DrawLine(Pens.Black, X5 + LINE1 + 4, Y5 + 16, X5 + LINE1 + LINE9 + LINE2 + 4, Y5 + 16)

            Y5 = Y5 + 48

            ' The substituted fraction puts PR(193) over 60 above PR(141), centred on the
            ' numerator PTEXT(7). Its bar extends 4 units further right than the first.
            Call .DrawString(PTEXT(7), FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE5 / 2, Y5, stringFormat01)
            Call .DrawString("＝ ", FONTAP, Brushes.Black, X5 + LINE10, Y5 + 8)
            Call .DrawString(PR(141), FONTAP, Brushes.Black, X5 + LINE1 + LINE9 + LINE5 / 2, Y5 + 16, stringFormat01)

            Call .DrawLine(Pens.Black, X5 + LINE1 + 4, Y5 + 16, X5 + LINE1 + LINE5 + LINE9 + 8, Y5 + 16)

            ' The result line starts at X5+LINE10, under the earlier "＝" lines.
            Call .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 48)

            Y5 = Y5 + 80
            Call .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

            Call .DrawString("Ｖ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            Call .DrawString("：スクリーンの流入速度（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5)

            Call .DrawString("ｑb", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            Call .DrawString("：設計必要揚水量（ｍ3/min）", FONTAP, Brushes.Black, 258, Y5 + 20)

            Call .DrawString("Ａ", FONTAP, Brushes.Black, 255, Y5 + 40, stringFormat02)
            Call .DrawString("：スクリーンの流入面積（ｍ2）", FONTAP, Brushes.Black, 258, Y5 + 40)


            Y5 = Y5 + 72

        End With

    End Sub

    ''' <summary>
    ''' Renders the screen-capacity page: Qp = A·uc·60, then a comparison of SE(40) with SE(53) that
    ''' picks the inequality sign and the verdict sentence. Below that it draws a legend.
    ''' </summary>
    Private Sub PrintDocument31_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument31.PrintPage

        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            Y5 = 100
            X5 = 188

            '４スクリーンの揚水量の照査
            Call .DrawString("  4.　スクリーンの揚水量の照査", FONTAP, Brushes.Black, 116, Y5)
            Call .DrawString("   1)　スクリーンの可能揚水量の計算", FONTAP, Brushes.Black, 116, Y5 + 32)

            ' 1)
            Call .DrawString("スクリーンを通してストレーナに流入する水量は、掃流限界流速以下の流速で流入", FONTAP, Brushes.Black, 178, Y5 + 64, stringFormat03)
            Call .DrawString("する事が望ましく掃流限界流速以下の流速で砂を移動させずに取水出来る可能流量", FONTAP, Brushes.Black, 162, Y5 + 88, stringFormat03)
            Call .DrawString("を求める。", FONTAP, Brushes.Black, 162, Y5 + 112, stringFormat03)

            Y5 = Y5 + 144

            '(1) スクリーンの可能流量の計算

            PTEXT(3) = "Qp"
            ' Qp＝Ａuc
            PTEXT(4) = "Qp ＝ Ａ・ｕc "
            SF1 = Format(SE(33) / 100, " #0.000")
            SF2 = Format(SE(34) / 100, " #0.000")
            ' The legend gives uc in m/sec and Qp in m3/min, so the factor 60 converts seconds to
            ' minutes.
            PTEXT(5) = "＝ " & PR(141) & " × " & PR(190) & " × 60"
            PTEXT(6) = "＝ " & PR(180) & " ｍ /min  "
            PTEXT(7) = "Qp ＝ " & PR(180) & "  ｍ "
            ' PTEXT(7) is only measured, never drawn. Measured from X5, its width reaches past "ｍ"
            ' on the drawn result line, which starts at X5+LINE10. The superscript "3" lands
            ' there, and the space in "ｍ /min" leaves room for it.
            LINE9 = .MeasureString(PTEXT(7), FONTAP).Width
            LINE10 = .MeasureString(PTEXT(3), FONTAP).Width
            Call .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
            Call .DrawString(PTEXT(5), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 32)
            Call .DrawString(PTEXT(6), FONTAP, Brushes.Black, X5 + LINE10, Y5 + 64)
            Call .DrawString("3", FONTMP, Brushes.Black, X5 + LINE9, Y5 + 62, stringFormat02)

            Y5 = Y5 + 96
            Call .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

            Call .DrawString("Ａ", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            Call .DrawString("：スクリーンの流入面積（ｍ2）", FONTAP, Brushes.Black, 258, Y5)

            Call .DrawString("ｕc", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            Call .DrawString("：掃流限界流速（ｍ/sec）", FONTAP, Brushes.Black, 258, Y5 + 20)


            '(2) スクリーンの可能揚水量の可否
            Y5 = Y5 + 52

            Call .DrawString("   2)　スクリーンの可能揚水量の可否", FONTAP, Brushes.Black, 116, Y5)
            ' PTEXT(3) and PTEXT(4) are the verdict lines and differ only in ＞ versus ≦. Their
            ' full-width spaces after "ｍ" reserve room for superscripts. PTEXT(5) and PTEXT(6) are
            ' not drawn: each ends at an "ｍ3", so their widths give the x positions of the first
            ' and second superscript "3".
            PTEXT(3) = "        Ｑp ＝ " & PR(180) & " ｍ　/min ＞ ｑb ＝ " & PR(193) & " ｍ　/min"
            PTEXT(4) = "        Ｑp ＝ " & PR(180) & " ｍ　/min ≦ ｑb ＝ " & PR(193) & " ｍ　/min"
            PTEXT(5) = "        Ｑp ＝ " & PR(180) & " ｍ3"
            PTEXT(6) = "        Ｑp ＝ " & PR(180) & " ｍ　/min ＞ ｑb ＝ " & PR(193) & " ｍ3"
            LINE9 = .MeasureString(PTEXT(5), FONTAP).Width
            LINE10 = .MeasureString(PTEXT(6), FONTAP).Width

            Y5 = Y5 + 32
            ' Only a strictly greater SE(40) passes. Equal values take the else branch with ≦ and
            ' the review-needed sentence. Both branches add 88 to Y5, so the legend lands at the
            ' same height either way.
            If SE(40) > SE(53) Then
                Call .DrawString(PTEXT(3), FONTAP, Brushes.Black, X5, Y5)
                Call .DrawString("3", FONTMP, Brushes.Black, X5 + LINE9, Y5 - 2, stringFormat02)
                Call .DrawString("3", FONTMP, Brushes.Black, X5 + LINE10, Y5 - 2, stringFormat02)

                Call .DrawString("スクリーンによる揚水量が設計必要揚水量を上回っており当該スクリーン形状等で", FONTAP, Brushes.Black, 178, Y5 + 32, stringFormat03)
                Call .DrawString("問題無い。", FONTAP, Brushes.Black, 162, Y5 + 56, stringFormat03)
                Y5 = Y5 + 88
            Else
                Call .DrawString(PTEXT(4), FONTAP, Brushes.Black, X5, Y5)
                Call .DrawString("3", FONTMP, Brushes.Black, X5 + LINE9, Y5 - 2, stringFormat02)
                Call .DrawString("3", FONTMP, Brushes.Black, X5 + LINE10, Y5 - 2, stringFormat02)

                Call .DrawString("スクリーンによる揚水量が設計必要揚水量を下回っており当該スクリーン形状等の", FONTAP, Brushes.Black, 178, Y5 + 32, stringFormat03)
                Call .DrawString("見直しが必要である。", FONTAP, Brushes.Black, 162, Y5 + 56, stringFormat03)
                Y5 = Y5 + 88
            End If

            Call .DrawString("ここに、", FONTAP, Brushes.Black, 184, Y5)

            Call .DrawString("Ｑp", FONTAP, Brushes.Black, 255, Y5, stringFormat02)
            Call .DrawString("：スクリーンの可能揚水量（ｍ3/min）", FONTAP, Brushes.Black, 258, Y5)

            Call .DrawString("ｑb", FONTAP, Brushes.Black, 255, Y5 + 20, stringFormat02)
            Call .DrawString("：設計必要揚水量（ｍ3/min）", FONTAP, Brushes.Black, 258, Y5 + 20)

        End With

    End Sub

    ''' <summary>
    ''' Renders the structure figure page. VIEW1 draws the figure, then a caption and dimension
    ''' labels are overlaid at absolute page coordinates.
    ''' </summary>
    Private Sub PrintDocument32_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument32.PrintPage

        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)
        With e.Graphics

            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)

            ' The figure origin and image path are set in shared fields before VIEW1 is called,
            ' because VIEW1 receives only the Graphics object.
            PLANX = 120
            PLANY = 100
            GRAPPATH = GRAPPATH22
            Call VIEW1(e.Graphics)
            ' The caption is placed at fixed x 380 near the page bottom with stringFormat01.
            Call .DrawString("図－1.1.1　深井戸構造図", FONTAP, Brushes.Black, 380, 1056, stringFormat01)

            '帯水層上端深度
            PTEXT(3) = "( " & PR(182) & " ｍ)"    'z1
            PTEXT(4) = "( " & PR(183) & " ｍ)"    'z2
            PTEXT(5) = "( " & PR(143) & " ｍ)"    'M1
            PTEXT(6) = "( " & PR(181) & " ｍ)"    'L
            PTEXT(7) = "( " & PR(191) & " ｍ)"    'Ls
            PTEXT(8) = "( " & PR(170) & " ｍ)"    'L1

            ' L11 is computed here rather than read from PR. For example, SE(3)=50, SE(43)=5 and
            ' SE(30)=10 give 35, which formats with "##0.000" as "35.000" and becomes "( 35.000
            ' m)". A negative difference would print with a minus sign.
            L11 = SE(3) - SE(43) - SE(30)
            PTEXT(11) = Format(L11, "##0.000")
            PTEXT(9) = "( " & PTEXT(11) & " m)"    'L11=***.***
            PTEXT(10) = "( " & PR(172) & " ｍ)"    'D1
            '図面に数値の印刷

            '帯水層上端深度ｚ1までの長さ
            Call .DrawString(PTEXT(3), FONTAP, Brushes.Black, 270, 260)
            '帯水層下端深度ｚ2までの長さ
            Call .DrawString(PTEXT(4), FONTAP, Brushes.Black, 288, 480)
            '帯水層の厚さM1（スクリーン延長l1）
            Call .DrawString(PTEXT(5), FONTAP, Brushes.Black, 160, 635)
            '沈殿部の長さ
            Call .DrawString(PTEXT(6), FONTAP, Brushes.Black, 209, 600)
            'スクリーンの長さ　Ls
            Call .DrawString(PTEXT(7), FONTAP, Brushes.Black, 245, 780)
            'スクリーンの長さ　L1
            Call .DrawString(PTEXT(8), FONTAP, Brushes.Black, 288, 750)
            'パイプ長さL11
            Call .DrawString(PTEXT(9), FONTAP, Brushes.Black, 288, 900)
            'パイプ径D1
            Call .DrawString(PTEXT(10), FONTAP, Brushes.Black, 306, 938)

        End With

    End Sub

End Class
