' Prints the first page of a deep-well dewatering design report through the PrintDocument's
' PrintPage event. Each call resets the alignment formats and fonts and stores the page geometry
' in form-level fields, then calls the frame, date, page-number and footer helpers. It then draws
' the report headings and a sentence naming the design case. Next comes a four-column table of
' design conditions (item, symbol, unit, value), whose rows and grid size depend on D(0), TEKIYOU,
' SISUI, TOUSUI and the permeability flags. It finishes with VIEW, then HIATU or FUATU, and a
' figure caption. All values come from shared fields and from strings already stored in PR, so
' those must be filled before printing starts.
Imports System.Math
Imports System.Drawing.Printing
Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws everything on one page. Because e.HasMorePages is never set, it keeps its default of
    ''' False and the print job ends after this page. Layout works in the Graphics default units of
    ''' the page, so the fixed coordinates assume a page about 1100 units tall.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PNO is reset to 1 on every page event, before PageNomber runs further down.
        PNO = 1
        ' The three shared formats are reused all through the table: 01 centres the symbol, unit
        ' and header cells, 02 right-aligns the value cells against a column line, and 03 gives
        ' left alignment.
        stringFormat01.Alignment = StringAlignment.Center
        stringFormat02.Alignment = StringAlignment.Far
        stringFormat03.Alignment = StringAlignment.Near
        ' Copies the fonts currently chosen in the four font dialogs into the shared font fields,
        ' so a change made in a dialog takes effect at the next print.
        FONTST = FontDialog1.Font
        FONTA = FontDialogA.Font
        FONTB = FontDialogB.Font
        FONTC = FontDialogC.Font
        ' The three report fonts are created anew on every page event, so the previous instances
        ' are disposed first rather than left to the finalizer.
        If FONTAP IsNot Nothing Then FONTAP.Dispose()
        If FONTSP IsNot Nothing Then FONTSP.Dispose()
        If FONTMP IsNot Nothing Then FONTMP.Dispose()
        ' These fixed sizes (11 for body text, 14 for the title, 9 for small text) are independent
        ' of the dialog fonts. Every DrawString call below uses FONTAP or FONTSP.
        FONTAP = New System.Drawing.Font("MS UI Gothic", 11, System.Drawing.FontStyle.Regular)
        FONTSP = New System.Drawing.Font("MS UI Gothic", 14, System.Drawing.FontStyle.Regular)
        FONTMP = New System.Drawing.Font("MS UI Gothic", 9, System.Drawing.FontStyle.Regular)
        ' The margin rectangle is widened by 20 on each side. With a 100 left margin and a 650
        ' wide margin area, XXTOP is 80 and XXWIDTH is 690, and the same happens vertically for
        ' YYTOP and YYHEIGHT.
        XXTOP = e.MarginBounds.Left - 20
        YYTOP = e.MarginBounds.Top - 20
        XXWIDTH = e.MarginBounds.Width + 40
        YYHEIGHT = e.MarginBounds.Height + 40
        ' PaperSize dimensions are in hundredths of an inch, the same scale as MarginBounds, so
        ' the subtractions below mix compatible values.
        PAPERSIZEWIDTH = e.PageSettings.PaperSize.Width
        PAPERSIZEHEIGHT = e.PageSettings.PaperSize.Height
        ' XXBOTTOM and YYBOTTOM are the right and bottom margins. For 850 wide paper with left 100
        ' and width 650, XXBOTTOM is 850 - 100 - 650 = 100.
        XXBOTTOM = e.PageSettings.PaperSize.Width - e.MarginBounds.Left - e.MarginBounds.Width
        YYBOTTOM = e.PageSettings.PaperSize.Height - e.MarginBounds.Top - e.MarginBounds.Height
        With e.Graphics
            ' The helper routines run before any text so that they see the geometry fields set
            ' above. Each receives the same Graphics object as the code that follows.
            PrintArea(e.Graphics)
            DateTime(e.Graphics)
            PageNomber(e.Graphics)
            PageFootor(e.Graphics)
            ' Str puts a leading space before a non-negative number, so the value printed at the
            ' lower-left corner starts with a blank.
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            ' Fixed report title, a line with the project name taken from TITLE, and the section
            ' headings "§1 design conditions" and "1. strata and groundwater state", stepped down
            ' the page in 32 or so unit increments.
            .DrawString("***　ディープウエル工法の設計計算　***", FONTSP, Brushes.Black, 100, 100)
            .DrawString(" **　工事名：" & TITLE & " **", FONTAP, Brushes.Black, 100, 140)
            .DrawString("§1.　設計条件", FONTAP, Brushes.Black, 116, 172)
            .DrawString("  1.　地層・地下水状態", FONTAP, Brushes.Black, 116, 204)
            ' The sentence at y 236 states which case is designed. D(0) = 1 selects the
            ' steady-state wording by TEKIYOU 1 to 10, and D(0) = 2 selects the unsteady wording.
            ' Any other D(0), or a TEKIYOU outside 1 to 10, leaves this line blank.
            If D(0) = 1 Then
                ' TEKIYOU 1 and 2 are confined full and partial penetration, 3 to 5 are unconfined
                ' cases, and 6 to 10 are the cross-sectional 2-D seepage variants, as spelled out
                ' in each sentence.
                Select Case TEKIYOU
                    Case 1
                        .DrawString("      定常時（平衡状態）被圧地下水完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 2
                        .DrawString("      定常時（平衡状態）被圧地下水不完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 3
                        .DrawString("      定常時（平衡状態）不圧地下水完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 4
                        .DrawString("      定常時（平衡状態）不圧地下水不完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 5
                        .DrawString("      定常時（平衡状態）不圧地下水不完全貫入状態、井底から排水について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 6
                        .DrawString("      定常時（平衡状態）断面2次元浸透モデル被圧地下水完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 7
                        .DrawString("      定常時（平衡状態）断面2次元浸透モデル被圧地下水不完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 8
                        .DrawString("      定常時（平衡状態）断面2次元浸透モデル不圧地下水完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 9
                        .DrawString("      定常時（平衡状態）断面2次元浸透モデル不圧地下水不完全貫入状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                    Case 10
                        .DrawString("      定常時（平衡状態）断面2次元浸透モデル不圧地下水完全貫入状態（不透水層が深い場合）について設計する。", FONTAP, Brushes.Black, 116, 236)
                End Select
            ElseIf D(0) = 2 Then
                ' U(39) = 1 gives the confined wording. Any other value gives the unconfined
                ' wording.
                If U(39) = 1 Then
                    .DrawString("      非定常時（非平衡状態）被圧地下水状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                Else
                    .DrawString("      非定常時（非平衡状態）不圧地下水状態について設計する。", FONTAP, Brushes.Black, 116, 236)
                End If
            End If
            ' The steady-state table is drawn only when D(0) is 1. The Else branch draws the
            ' unsteady layout for every other D(0), including values other than 2.
            If D(0) = 1 Then
                ' Column boundaries of the table: item 132 to 420, symbol 420 to 468, unit 468 to
                ' 532, value 532 to 660. Each cell centre is the average of its two boundaries,
                ' for example (420 + 468) / 2 = 444 for the symbol.
                LINEX(1) = 132
                LINEX(2) = 420
                LINEX(3) = 468
                LINEX(4) = 532
                LINEX(5) = 660
                ' J11 is the y of the header text and J12 the row pitch. With the three
                ' cutoff-wall rows added (SISUI = 1), the pitch shrinks from 32 to 24 so the
                ' longer table stays on the page.
                J11 = 276
                If SISUI = 1 Then
                    J12 = 24
                Else
                    J12 = 32
                End If
                ' The header labels read item, symbol, unit and value. They are centred in their
                ' columns.
                .DrawString("項　　　　　　　　 目", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, J11, stringFormat01)
                .DrawString("記号", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J11, stringFormat01)
                .DrawString("単位", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J11, stringFormat01)
                .DrawString("数　 　 値", FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, J11, stringFormat01)
                ' Every row k is drawn at J11 + J12 * k. The first data row, k = 1, is the depth
                ' from the ground surface to the initial water level.
                J13 = J11 + J12
                .DrawString("地表面から初期水位までの深さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("GL", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ' Values are preformatted strings from PR, drawn right-aligned 8 units inside the
                ' right border of the table.
                .DrawString(PR(39), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 2
                .DrawString("初期水位から帯水層下端までの深さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("Ｈ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(40), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                ' The middle rows depend on TEKIYOU. Each case draws its rows, sets J to the y of
                ' the next free row and sets J2 to the total row count, header included. The grid
                ' below depends on that count. If TEKIYOU matches no case, J, J1 and J2 keep
                ' whatever values they held before this call.
                Select Case TEKIYOU
                    Case 1
                        ' Case 1 adds aquifer thickness B and planned drawdown S at rows 3 and 4,
                        ' so J becomes row 5. With J12 = 32 that is 276 + 160 = 436.
                        J13 = J11 + J12 * 3
                        .DrawString("帯水層厚", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｂ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        ' The J1 values set in each case are replaced by 308 after the table,
                        ' before anything in this method reads them.
                        J1 = 8
                        ' J2 = 11 counts the header, rows 1 to 4 and the six common rows from well
                        ' radius to pumping safety factor.
                        J2 = 11
                    Case 2
                        J13 = J11 + J12 * 3
                        .DrawString("帯水層厚", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｂ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 5
                        .DrawString("井戸の帯水層への貫入長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｗ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(317), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        ' Case 2 adds the penetration length W into the aquifer as row 5, one row
                        ' more than case 1, so J2 rises to 12.
                        J1 = 9
                        J2 = 12
                    Case 3
                        J13 = J11 + J12 * 3
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        ' Case 3 has only S as an extra row, so the common rows start at row 4 and
                        ' the table has 10 rows.
                        J1 = 7
                        J2 = 10
                    Case 4
                        J13 = J11 + J12 * 3
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("井戸の帯水層への貫入長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｗ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(317), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 5
                        .DrawString("内水位以深の井戸の長さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("ｔ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        ' Row 5 holds the well length below the inner water level, t.
                        .DrawString(PR(293), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 9
                        J2 = 12
                    Case 5
                        ' Case 5 shows S and t at rows 3 and 4 and no penetration length, giving
                        ' 11 rows.
                        J13 = J11 + J12 * 3
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("内水位以深の井戸の長さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("ｔ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(293), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 8
                        J2 = 11
                    Case 6
                        ' Cases 6 and 7 add the 2-D seepage length L after the thickness and
                        ' drawdown rows. Case 7 also has W, so it reaches 13 rows.
                        J13 = J11 + J12 * 3
                        .DrawString("帯水層厚", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｂ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 5
                        .DrawString("断面２次元浸透延長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("L", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(295), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 9
                        J2 = 12
                    Case 7
                        J13 = J11 + J12 * 3
                        .DrawString("帯水層厚", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｂ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(42), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 5
                        .DrawString("井戸の帯水層への貫入長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｗ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(293), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 6
                        .DrawString("断面２次元浸透延長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("L", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(295), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 10
                        J2 = 13
                    Case 8
                        J13 = J11 + J12 * 3
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("断面２次元浸透延長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("L", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(295), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 8
                        J2 = 11
                    ' Cases 9 and 10 share one layout: S, the length below the inner water level,
                    ' and L at rows 3 to 5, giving 12 rows.
                    Case 9, 10
                        J13 = J11 + J12 * 3
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 4
                        .DrawString("内水位以深の井戸の長さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｗ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(293), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J13 = J11 + J12 * 5
                        .DrawString("断面２次元浸透延長", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("L", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(295), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 8
                        J2 = 12
                    ' TEKIYOU 11 lays out like case 3, with a single S row, and still reaches this
                    ' table. It has no opening sentence above, because that list stops at 10.
                    Case 11
                        J13 = J11 + J12 * 3
                        .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                        .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                        .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                        .DrawString(PR(41), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                        J = J13 + J12
                        J1 = 9
                        J2 = 10
                End Select
                ' The six common rows start at J: well radius, filter length, well efficiency,
                ' permeability, storage coefficient and pumping safety factor, at J + J12 * 0
                ' through 5.
                .DrawString("井戸の半径", FONTAP, Brushes.Black, LINEX(1) + 8, J)
                .DrawString("rw", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J, stringFormat01)
                .DrawString(PR(43), FONTAP, Brushes.Black, LINEX(5) - 8, J, stringFormat02)
                J13 = J + J12 * 1
                .DrawString("フィルター長(ウエル内への流入部分長さ)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("FL", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(44), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J + J12 * 2
                .DrawString("井戸効率", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ξ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                ' Well efficiency is dimensionless, so its unit cell stays empty. The storage
                ' coefficient and safety factor rows below do the same.
                .DrawString(PR(45), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J + J12 * 3
                ' The permeability label names a weighted average over the whole aquifer when C(0)
                ' = 1 or SANTEI = 0, and over the planned drawdown range when SANTEI = 1. With any
                ' other combination the item cell is left blank.
                If C(0) = 1 Or SANTEI = 0 Then
                    .DrawString("透水係数(帯水層全体の加重平均値)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                ElseIf SANTEI = 1 Then
                    .DrawString("透水係数(水位低下計画範囲加重平均値)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                End If
                .DrawString("ｋ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                ' TOUSUI picks the permeability unit: 1 m/min, 2 m/sec, 3 cm/min, 4 cm/sec. Any
                ' other value leaves the unit cell empty, while PR(314) is still printed.
                If TOUSUI = 1 Then
                    .DrawString("m /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ElseIf TOUSUI = 2 Then
                    .DrawString("m /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ElseIf TOUSUI = 3 Then
                    .DrawString("cm /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ElseIf TOUSUI = 4 Then
                    .DrawString("cm /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                End If
                .DrawString(PR(314), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J + J12 * 4
                .DrawString("貯留係数", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString(PR(47), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J + J12 * 5
                .DrawString("揚水安全率", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ｆ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString(PR(48), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                ' With a cutoff wall, three rows follow the safety factor: wall thickness d, wall
                ' depth Lw from the surface and wall permeability Kw, using the same TOUSUI unit
                ' rule.
                If SISUI = 1 Then
                    J13 = J + J12 * 6
                    .DrawString("止水壁の厚さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                    .DrawString("ｄ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                    .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    .DrawString(PR(322), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                    J13 = J + J12 * 7
                    .DrawString("止水壁の深さ(地表から先端まで)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                    .DrawString("Lw", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                    .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    .DrawString(PR(326), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                    J13 = J + J12 * 8
                    .DrawString("止水壁の透水係数", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                    .DrawString("Kw", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                    If TOUSUI = 1 Then
                        .DrawString("m /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    ElseIf TOUSUI = 2 Then
                        .DrawString("m /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    ElseIf TOUSUI = 3 Then
                        .DrawString("cm /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    ElseIf TOUSUI = 4 Then
                        .DrawString("cm /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    End If
                    .DrawString(PR(320), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                    ' Adds the three wall rows to the count. Case 1 then gives 11 + 3 = 14 rows at
                    ' pitch 24.
                    J2 = J2 + 3
                End If
                ' J is left 32 below the last row's text position and J1 is set to 308. Both stay
                ' in the shared fields after the table is drawn.
                J = J13 + 32
                J1 = 308
                ' J3 is the grid height. For case 1 without a wall it is 11 * 32 = 352, so
                ' horizontal lines fall at 268, 300, … 620: 12 lines bounding 11 rows. Each line
                ' sits 8 units above the text of its row, since the header text is at 276.
                J3 = J2 * J12
                For I = 0 To J3 Step J12
                    .DrawLine(Pens.Black, LINEX(1), I + 268, LINEX(5), I + 268)
                Next I
                ' Five vertical lines at the LINEX boundaries span the same height, which closes
                ' the four columns.
                For I = 1 To 5
                    .DrawLine(Pens.Black, LINEX(I), 268, LINEX(I), 268 + J3)
                Next I
                ' VIEW runs first. HIATU follows when TIKA is 1 and FUATU otherwise, and both draw
                ' on the same Graphics after the table.
                VIEW(e.Graphics)
                If TIKA = 1 Then
                    HIATU(e.Graphics)
                Else
                    FUATU(e.Graphics)
                End If
            Else
                ' The unsteady layout uses the same columns and pitch rule but a fixed row list
                ' and a separate set of PR indexes, except for permeability and the wall rows,
                ' which share PR(314), PR(322), PR(326) and PR(320) with the steady layout.
                LINEX(1) = 132
                LINEX(2) = 420
                LINEX(3) = 468
                LINEX(4) = 532
                LINEX(5) = 660
                J11 = 276
                If SISUI = 1 Then
                    J12 = 24
                Else
                    J12 = 32
                End If
                .DrawString("項　　　　　　　　 目", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, J11, stringFormat01)
                .DrawString("記号", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J11, stringFormat01)
                .DrawString("単位", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J11, stringFormat01)
                .DrawString("数　 　 値", FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, J11, stringFormat01)
                J13 = J11 + J12 * 1
                .DrawString("地表面から初期水位までの深さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("GL", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(50), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 2
                .DrawString("初期水位から帯水層下端までの深さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("Ｈ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(51), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 3
                .DrawString("帯水層の厚さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("Ｂ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(398), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 4
                .DrawString("計画水位低下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("Ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(52), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 5
                .DrawString("井戸の半径", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("rw", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(53), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                ' Unlike the steady layout, row 6 shows the drawdown inside the well, SW.
                J13 = J11 + J12 * 6
                .DrawString("ディープウエル内の水位降下量", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("SW", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(54), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 7
                .DrawString("フィルター長(ウエル内への流入部分長さ)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("FL", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(55), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 8
                .DrawString("井戸効率", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ξ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString(PR(56), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 9
                ' The label rule here tests U(39) instead of C(0). The SANTEI choices are the same
                ' as in the steady layout.
                If U(39) = 1 Or SANTEI = 0 Then
                    .DrawString("透水係数(帯水層全体の加重平均値)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                ElseIf SANTEI = 1 Then
                    .DrawString("透水係数(水位低下計画範囲加重平均値)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                End If
                .DrawString("ｋ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                If TOUSUI = 1 Then
                    .DrawString("m /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ElseIf TOUSUI = 2 Then
                    .DrawString("m /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ElseIf TOUSUI = 3 Then
                    .DrawString("cm /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                ElseIf TOUSUI = 4 Then
                    .DrawString("cm /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                End If
                .DrawString(PR(314), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 10
                .DrawString("貯留係数", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ｓ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString(PR(58), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 11
                ' Pumping duration t is printed with a fixed unit of minutes.
                .DrawString("揚水継続時間", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ｔ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString("min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                .DrawString(PR(59), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                J13 = J11 + J12 * 12
                .DrawString("揚水安全率", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                .DrawString("ｆ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                .DrawString(PR(60), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                ' Header plus twelve data rows gives 13. With the wall rows it becomes 16, so J3
                ' is 13 * 32 = 416 without a wall and 16 * 24 = 384 with one.
                J2 = 13
                If SISUI = 1 Then
                    J13 = J11 + J12 * 13
                    .DrawString("止水壁の厚さ", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                    .DrawString("ｄ", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                    .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    .DrawString(PR(322), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                    J13 = J11 + J12 * 14
                    .DrawString("止水壁の深さ(地表から先端まで)", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                    .DrawString("Lw", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                    .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    .DrawString(PR(326), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                    J13 = J11 + J12 * 15
                    .DrawString("止水壁の透水係数", FONTAP, Brushes.Black, LINEX(1) + 8, J13)
                    .DrawString("Kw", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, J13, stringFormat01)
                    If TOUSUI = 1 Then
                        .DrawString("m /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    ElseIf TOUSUI = 2 Then
                        .DrawString("m /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    ElseIf TOUSUI = 3 Then
                        .DrawString("cm /min", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    ElseIf TOUSUI = 4 Then
                        .DrawString("cm /sec", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, J13, stringFormat01)
                    End If
                    .DrawString(PR(320), FONTAP, Brushes.Black, LINEX(5) - 8, J13, stringFormat02)
                    J2 = 16
                End If
                J = J13 + 32
                J1 = 308
                J3 = J2 * J12
                For I = 0 To J3 Step J12
                    .DrawLine(Pens.Black, LINEX(1), I + 268, LINEX(5), I + 268)
                Next I
                For I = 1 To 5
                    .DrawLine(Pens.Black, LINEX(I), 268, LINEX(I), 268 + J3)
                Next I
                VIEW(e.Graphics)
                ' Here U(39), not TIKA, chooses between HIATU and FUATU, which matches the
                ' confined or unconfined wording printed at the top of the page.
                If U(39) = 1 Then
                    HIATU(e.Graphics)
                Else
                    FUATU(e.Graphics)
                End If
            End If
            ' The caption reads "Figure 1.1.1 schematic diagram". It is centred on x 380 near the
            ' foot of the page, below whatever VIEW and HIATU or FUATU drew.
            .DrawString("図－1.1.1　模　式　図", FONTAP, Brushes.Black, 380, 1056, stringFormat01)
        End With
    End Sub
End Class
