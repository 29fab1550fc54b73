' Reads a saved project from a random-access file into shared arrays and variables, shows chosen
' values in text boxes on two tab pages, and offers buttons to rerun calculations or switch forms.
' Form9_Load reads every record at a fixed record number, closes the file, clears the boxes with
' TextBoxCls and then fills them, so the order read, clear, fill must hold. D(0) decides which
' page stays enabled, which block of boxes is filled, whether the WRS rows, the WRT rows or both
' are shown, and which of TEIZYOU and HITEIZYOU Button903 runs. GUN and SISUI choose between
' alternative sources and dash placeholders inside each block.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads; when NEWF is 999 nothing is read and no box is touched, so
    ''' every control keeps its designer text and the caption is not changed.
    ''' </summary>
    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If NEWF <> 999 Then

            ' FreeFile returns a file number not already in use, and that same number must reach
            ' every FileGet below and the FileClose, or the reads would go to another open file.
            filenum = FreeFile()
            ' In Random mode each FileGet takes a one-based record number and fills the variable
            ' from that record; no record length is passed, so the default length applies, and
            ' every record number below must match the layout used when the file was written or a
            ' field gets another field's bytes.
            FileOpen(filenum, savefile, OpenMode.Random)

            '        DWデータ

            For I = 0 To 10
                ' D(0) to D(10) come from records 3 to 13: I = 0 reads record 3 and I = 10 reads
                ' record 13.
                J = I + 3
                FileGet(filenum, D(I), J)
            Next

            '        統一データ

            For I = 0 To 11
                ' C(0) to C(11) come from records 38 to 49.
                J = I + 38
                FileGet(filenum, C(I), J)
            Next

            '        個別データ

            For I = 0 To 13
                ' U(0) to U(13) come from records 50 to 63.
                J = I + 50
                FileGet(filenum, U(I), J)
            Next

            For I = 11 To 15
                ' D(11) to D(15) continue the D array from records 64 to 68; D(16) to D(20) are
                ' read nowhere in this method.
                J = I + 53
                FileGet(filenum, D(I), J)
            Next

            '        ＨＴＡＮデータ

            For I = 0 To 7
                ' HTAN(0) to HTAN(7) come from records 85 to 92.
                J = I + 85
                FileGet(filenum, HTAN(I), J)
            Next

            For I = 8 To 14
                ' HTAN(8) to HTAN(14) come from records 73 to 79, so for HTAN a higher index does
                ' not mean a later record.
                J = I + 65
                FileGet(filenum, HTAN(I), J)
            Next

            For I = 12 To 22
                ' C(12) to C(22) come from records 118 to 128; C(12) to C(21) feed TextBox901 to
                ' 910 below when GUN is 1.
                J = I + 106
                FileGet(filenum, C(I), J)
            Next

            For I = 14 To 24
                ' U(14) to U(24) come from records 248 to 258; U(14) to U(23) feed TextBox912 to
                ' 921 below.
                J = I + 234
                FileGet(filenum, U(I), J)
            Next

            ' From here single values are read one record each; Z(0) to Z(2) sit at records 70 to
            ' 72, between the second D block and the second HTAN block.
            FileGet(filenum, Z(0), 70)
            FileGet(filenum, Z(1), 71)
            FileGet(filenum, Z(2), 72)
            ' D(21) and D(22) lie far from the other D records, at 708 and 709.
            FileGet(filenum, D(21), 708)
            FileGet(filenum, D(22), 709)
            FileGet(filenum, SANTEI, 80)
            FileGet(filenum, EIKYO, 81)
            FileGet(filenum, DWCL, 82)
            FileGet(filenum, Q100, 83)
            FileGet(filenum, SE(0), 140)
            FileGet(filenum, FORU, 289)
            FileGet(filenum, MODEL, 290)
            FileGet(filenum, IDO, 291)
            FileGet(filenum, FUTO, 292)
            FileGet(filenum, NAISUI, 293)
            FileGet(filenum, SOKO, 294)
            FileGet(filenum, LL, 295)
            FileGet(filenum, GKAN, 296)
            FileGet(filenum, RAMDA1, 297)
            FileGet(filenum, RAMDA2, 298)
            FileGet(filenum, TEKIYOU, 299)
            FileGet(filenum, TIKA, 300)
            FileGet(filenum, GUN, 301)
            FileGet(filenum, TOUSUI, 302)
            FileGet(filenum, KANZAN, 303)
            FileGet(filenum, SYUSEI, 316)
            FileGet(filenum, KANNYU, 317)
            FileGet(filenum, SYUSEI2, 318)
            FileGet(filenum, SISUI, 319)
            ' KEISU(12) to KEISU(14) use records 320 to 322, and KEISU(15) uses 326, after the
            ' three records read in between.
            FileGet(filenum, KEISU(12), 320)
            FileGet(filenum, KEISU(13), 321)
            FileGet(filenum, KEISU(14), 322)
            FileGet(filenum, EIKYOUR, 323)
            FileGet(filenum, MIKAKER, 324)
            FileGet(filenum, MIKAKE, 325)
            FileGet(filenum, KEISU(15), 326)

            ' The caption gets FilenameDir appended in full-width parentheses; it is set only when
            ' a file is loaded.
            Text = "揚水量・ディープウエル本数の決定 （" + FilenameDir + "）"

            ' KEISU(1) to KEISU(11) come from records 304 to 314: I = 1 reads 304, I = 11 reads
            ' 314, and the loop leaves J at 315, the record CQW is read from next.
            J = 304
            For I = 1 To 11
                FileGet(filenum, KEISU(I), J)
                J = J + 1
            Next

            FileGet(filenum, CQW, 315)
            ' Only T(12), T(18), T(19) and T(51) are read here, from records 396, 398, 399 and
            ' 710.
            FileGet(filenum, T(12), 396)
            FileGet(filenum, T(18), 398)
            FileGet(filenum, T(19), 399)
            FileGet(filenum, T(51), 710)

            ' Only the row W(1, 0) to W(1, 39) is loaded, from records 600 to 639.
            J = 600
            For I = 0 To 39
                FileGet(filenum, W(1, I), J)
                J = J + 1
            Next

            ' DT is read row by row with the second index varying fastest: DT(0,0) from 1201,
            ' DT(0,1) from 1202, DT(1,0) from 1203, up to DT(9,1) from 1220, leaving J at 1221
            ' where HK starts.
            J = 1201
            For I = 0 To 9
                For I1 = 0 To 1
                    FileGet(filenum, DT(I, I1), J)
                    J = J + 1
                Next
            Next

            ' HK(0) to HK(9) come from records 1221 to 1230.
            J = 1221
            For I = 0 To 9
                FileGet(filenum, HK(I), J)
                J = J + 1
            Next

            ' HS(0) to HS(9) come from records 1231 to 1240.
            J = 1231
            For I = 0 To 9
                FileGet(filenum, HS(I), J)
                J = J + 1
            Next

            ' WRS(1) to WRS(20) come from records 1241 to 1260; WRS(0) is not read, and the
            ' display code below uses only indexes 1 to 20.
            J = 1241
            For I = 1 To 20
                FileGet(filenum, WRS(I), J)
                J = J + 1
            Next

            ' WRT(1) to WRT(20) come from records 1261 to 1280, right after the WRS block.
            J = 1261
            For I = 1 To 20
                FileGet(filenum, WRT(I), J)
                J = J + 1
            Next

            ' HDW(0) to HDW(10) come from records 1730 to 1740.
            J = 1730
            For I = 0 To 10
                FileGet(filenum, HDW(I), J)
                J = J + 1
            Next

            ' The file is closed before any display code runs, so nothing below reads from it.
            FileClose(filenum)

            '        Ｄ（０）＝１の場合分岐

            If D(0) = 1 Then
                ' Only D(0) = 1 keeps the first page enabled; any other value, 3 included,
                ' disables TabPage901 and selects index 1, even though for D(0) = 3 the boxes
                ' filled just below are the same ones filled when D(0) = 1.
                TabPage902.Enabled = False
                TabControl901.SelectedIndex = 0
            Else
                TabPage901.Enabled = False
                TabControl901.SelectedIndex = 1
            End If

            '        テキストボックスの初期化

            Call TextBoxCls()


            ' D(0) of 1 or 3 fills TextBox901 to 911 with TextBox63 and 64; any other value fills
            ' TextBox912 to 922 with TextBox65 and 66, so for D(0) = 3 the second block stays
            ' blank after the clear.
            If D(0) = 1 Or D(0) = 3 Then


                ' With GUN = 1 all ten values come from C(12) to C(21); otherwise six of them come
                ' from HTAN, the even entries 2, 4, 6 into TextBox903 to 905 and the odd entries
                ' 3, 5, 7 into TextBox908 to 910.
                If GUN = 1 Then

                    '            ＴＥＸＴ値表示
                    TextBox901.Text = Format(C(12), "###,##0.000")
                    ' The format "0.00000E+00" shows scientific notation with five decimals, so
                    ' 0.000123 appears as 1.23000E-04; "###,##0.000" shows 12345.6 as 12,345.600.
                    TextBox902.Text = Format(C(13), "0.00000E+00")
                    TextBox903.Text = Format(C(14), "###,##0.000")
                    TextBox904.Text = Format(C(15), "###,##0.000")
                    TextBox905.Text = Format(C(16), "###,##0.000")
                    TextBox906.Text = Format(C(17), "###,##0.000")
                    TextBox907.Text = Format(C(18), "0.00000E+00")
                    TextBox908.Text = Format(C(19), "###,##0.000")
                    TextBox909.Text = Format(C(20), "###,##0.000")
                    ' "###,##0" drops the fraction and groups thousands, so 1234.4 shows as 1,234.
                    TextBox910.Text = Format(C(21), "###,##0")
                    TextBox911.Text = Format(D(13), "###,##0")

                    ' With SISUI = 1 both boxes show the same MIKAKER value; any other SISUI puts
                    ' the dash placeholder in both.
                    If SISUI = 1 Then
                        TextBox64.Text = Format(MIKAKER, "0.00000E+00")
                        TextBox63.Text = Format(MIKAKER, "0.00000E+00")
                    Else
                        TextBox64.Text = "--------"
                        TextBox63.Text = "--------"
                    End If

                Else

                    TextBox901.Text = Format(C(12), "###,##0.000")
                    TextBox902.Text = Format(C(13), "0.00000E+00")
                    ' The GUN-not-1 branch keeps C(12), C(13), C(17), C(18) and D(13) and swaps
                    ' the rest for HTAN values, as listed above.
                    TextBox903.Text = Format(HTAN(2), "###,##0.000")
                    TextBox904.Text = Format(HTAN(4), "###,##0.000")
                    TextBox905.Text = Format(HTAN(6), "###,##0.000")
                    TextBox906.Text = Format(C(17), "###,##0.000")
                    TextBox907.Text = Format(C(18), "0.00000E+00")
                    TextBox908.Text = Format(HTAN(3), "###,##0.000")
                    TextBox909.Text = Format(HTAN(5), "###,##0.000")
                    TextBox910.Text = Format(HTAN(7), "###,##0")
                    TextBox911.Text = Format(D(13), "###,##0")

                    If SISUI = 1 Then
                        TextBox64.Text = Format(MIKAKER, "0.00000E+00")
                        TextBox63.Text = Format(MIKAKER, "0.00000E+00")
                    Else
                        TextBox64.Text = "--------"
                        TextBox63.Text = "--------"
                    End If

                End If

            Else

                If GUN = 1 Then

                    '            ＴＥＸＴ値表示
                    TextBox912.Text = Format(U(14), "###,##0.000")
                    ' The same layout as the C block above, but the values come from U(14) to
                    ' U(23), and the HTAN swap under GUN not 1 is the same.
                    TextBox913.Text = Format(U(15), "0.00000E+00")
                    TextBox914.Text = Format(U(16), "###,##0.000")
                    TextBox915.Text = Format(U(17), "###,##0.000")
                    TextBox916.Text = Format(U(18), "###,##0.000")
                    TextBox917.Text = Format(U(19), "###,##0.000")
                    TextBox918.Text = Format(U(20), "0.00000E+00")
                    TextBox919.Text = Format(U(21), "###,##0.000")
                    TextBox920.Text = Format(U(22), "###,##0.000")
                    TextBox921.Text = Format(U(23), "###,##0")
                    TextBox922.Text = Format(D(13), "###,##0")

                    If SISUI = 1 Then
                        ' TextBox66 and TextBox65 play the part of TextBox64 and TextBox63 for
                        ' this block, with the same SISUI rule.
                        TextBox66.Text = Format(MIKAKER, "0.00000E+00")
                        TextBox65.Text = Format(MIKAKER, "0.00000E+00")
                    Else
                        TextBox66.Text = "--------"
                        TextBox65.Text = "--------"
                    End If

                Else

                    TextBox912.Text = Format(U(14), "###,##0.000")
                    TextBox913.Text = Format(U(15), "0.00000E+00")
                    ' As in the first block, HTAN(2), HTAN(4), HTAN(6) go to the first three
                    ' swapped boxes and HTAN(3), HTAN(5), HTAN(7) to the last three.
                    TextBox914.Text = Format(HTAN(2), "###,##0.000")
                    TextBox915.Text = Format(HTAN(4), "###,##0.000")
                    TextBox916.Text = Format(HTAN(6), "###,##0.000")
                    TextBox917.Text = Format(U(19), "###,##0.000")
                    TextBox918.Text = Format(U(20), "0.00000E+00")
                    TextBox919.Text = Format(HTAN(3), "###,##0.000")
                    TextBox920.Text = Format(HTAN(5), "###,##0.000")
                    TextBox921.Text = Format(HTAN(7), "###,##0")
                    TextBox922.Text = Format(D(13), "###,##0")

                    If SISUI = 1 Then
                        TextBox66.Text = Format(MIKAKER, "0.00000E+00")
                        TextBox65.Text = Format(MIKAKER, "0.00000E+00")
                    Else
                        TextBox66.Text = "--------"
                        TextBox65.Text = "--------"
                    End If

                End If

            End If

            ' Ten rows k = 0 to 9 follow, each shown only when WRS(11+k) is nonzero; a zero fills
            ' all three of its boxes with dashes. For example, row 3 checks WRS(14) and then shows
            ' DT(3,1) or C(8), WRS(4) and WRS(14).
            If D(0) = 1 Or D(0) = 3 Then

                If WRS(11) = 0 Then

                    TextBox43.Text = "--------"
                    TextBox3.Text = "--------"
                    TextBox4.Text = "--------"

                Else

                    ' C(8) replaces the per-row DT value whenever C(0) is 1 or EIKYO is 0, so in
                    ' that case every shown row has the same first box.
                    If C(0) = 1 Or EIKYO = 0 Then

                        ' "#0.0000000000" always prints ten decimals and at least one integer
                        ' digit, so 0.5 shows as 0.5000000000.
                        TextBox43.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox43.Text = Format(DT(0, 1), "#0.0000000000")

                    End If

                    TextBox3.Text = Format(WRS(1), "0.00000E+00")
                    TextBox4.Text = Format(WRS(11), "###,##0.000")

                End If

                ' The second row, k = 1, follows the same rule with WRS(12), DT(1,1) and WRS(2).
                If WRS(12) = 0 Then

                    TextBox44.Text = "--------"
                    TextBox5.Text = "--------"
                    TextBox6.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox44.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox44.Text = Format(DT(1, 1), "#0.0000000000")

                    End If

                    TextBox5.Text = Format(WRS(2), "0.00000E+00")
                    TextBox6.Text = Format(WRS(12), "###,##0.000")

                End If

                If WRS(13) = 0 Then

                    TextBox45.Text = "--------"
                    TextBox7.Text = "--------"
                    TextBox8.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox45.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox45.Text = Format(DT(2, 1), "#0.0000000000")

                    End If

                    TextBox7.Text = Format(WRS(3), "0.00000E+00")
                    TextBox8.Text = Format(WRS(13), "###,##0.000")

                End If

                If WRS(14) = 0 Then

                    TextBox46.Text = "--------"
                    TextBox9.Text = "--------"
                    TextBox10.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox46.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox46.Text = Format(DT(3, 1), "#0.0000000000")

                    End If

                    TextBox9.Text = Format(WRS(4), "0.00000E+00")
                    TextBox10.Text = Format(WRS(14), "###,##0.000")

                End If

                ' Row k = 4 uses WRS(15) as its test and size value, WRS(5) for the scientific box
                ' and DT(4,1) for the first box.
                If WRS(15) = 0 Then

                    TextBox47.Text = "--------"
                    TextBox11.Text = "--------"
                    TextBox12.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox47.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox47.Text = Format(DT(4, 1), "#0.0000000000")

                    End If

                    TextBox11.Text = Format(WRS(5), "0.00000E+00")
                    TextBox12.Text = Format(WRS(15), "###,##0.000")

                End If

                If WRS(16) = 0 Then

                    TextBox48.Text = "--------"
                    TextBox13.Text = "--------"
                    TextBox14.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox48.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox48.Text = Format(DT(5, 1), "#0.0000000000")

                    End If

                    TextBox13.Text = Format(WRS(6), "0.00000E+00")
                    TextBox14.Text = Format(WRS(16), "###,##0.000")

                End If

                If WRS(17) = 0 Then

                    TextBox49.Text = "--------"
                    TextBox15.Text = "--------"
                    TextBox16.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox49.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox49.Text = Format(DT(6, 1), "#0.0000000000")

                    End If

                    TextBox15.Text = Format(WRS(7), "0.00000E+00")
                    TextBox16.Text = Format(WRS(17), "###,##0.000")

                End If

                ' Row k = 7 pairs WRS(18) with WRS(8) and DT(7,1).
                If WRS(18) = 0 Then

                    TextBox50.Text = "--------"
                    TextBox17.Text = "--------"
                    TextBox18.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox50.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox50.Text = Format(DT(7, 1), "#0.0000000000")

                    End If

                    TextBox17.Text = Format(WRS(8), "0.00000E+00")
                    TextBox18.Text = Format(WRS(18), "###,##0.000")

                End If

                If WRS(19) = 0 Then

                    TextBox51.Text = "--------"
                    TextBox19.Text = "--------"
                    TextBox20.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox51.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox51.Text = Format(DT(8, 1), "#0.0000000000")

                    End If

                    TextBox19.Text = Format(WRS(9), "0.00000E+00")
                    TextBox20.Text = Format(WRS(19), "###,##0.000")

                End If

                ' The last row, k = 9, uses WRS(20), WRS(10) and DT(9,1); after it the first block
                ' of rows is complete.
                If WRS(20) = 0 Then

                    TextBox52.Text = "--------"
                    TextBox21.Text = "--------"
                    TextBox22.Text = "--------"

                Else

                    If C(0) = 1 Or EIKYO = 0 Then

                        TextBox52.Text = Format(C(8), "#0.0000000000")

                    Else

                        TextBox52.Text = Format(DT(9, 1), "#0.0000000000")

                    End If

                    TextBox21.Text = Format(WRS(10), "0.00000E+00")
                    TextBox22.Text = Format(WRS(20), "###,##0.000")

                End If

            End If

            ' The WRT rows mirror the WRS rows for D(0) of 2 or 3, testing WRT(11+k) and showing
            ' DT(k,1) or U(7), WRT(1+k) and WRT(11+k).
            If D(0) = 2 Or D(0) = 3 Then

                If WRT(11) = 0 Then

                    TextBox53.Text = "--------"
                    TextBox23.Text = "--------"
                    TextBox24.Text = "--------"

                Else

                    ' The choice uses U(39) and U(7) in place of C(0) and C(8); U(39) is not among
                    ' the records read above, so its value is whatever the shared array already
                    ' holds.
                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox53.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox53.Text = Format(DT(0, 1), "#0.0000000000")

                    End If

                    TextBox23.Text = Format(WRT(1), "0.00000E+00")
                    TextBox24.Text = Format(WRT(11), "###,##0.000")

                End If

                ' Row k = 1 of this block checks WRT(12) and shows DT(1,1) or U(7), WRT(2) and
                ' WRT(12).
                If WRT(12) = 0 Then

                    TextBox54.Text = "--------"
                    TextBox25.Text = "--------"
                    TextBox26.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox54.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox54.Text = Format(DT(1, 1), "#0.0000000000")

                    End If

                    TextBox25.Text = Format(WRT(2), "0.00000E+00")
                    TextBox26.Text = Format(WRT(12), "###,##0.000")

                End If

                If WRT(13) = 0 Then

                    TextBox55.Text = "--------"
                    TextBox27.Text = "--------"
                    TextBox28.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox55.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox55.Text = Format(DT(2, 1), "#0.0000000000")

                    End If

                    TextBox27.Text = Format(WRT(3), "0.00000E+00")
                    TextBox28.Text = Format(WRT(13), "###,##0.000")

                End If

                If WRT(14) = 0 Then

                    TextBox56.Text = "--------"
                    TextBox29.Text = "--------"
                    TextBox30.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox56.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox56.Text = Format(DT(3, 1), "#0.0000000000")

                    End If

                    TextBox29.Text = Format(WRT(4), "0.00000E+00")
                    TextBox30.Text = Format(WRT(14), "###,##0.000")


                End If

                ' Row k = 4 pairs WRT(15) with WRT(5) and DT(4,1).
                If WRT(15) = 0 Then

                    TextBox57.Text = "--------"
                    TextBox31.Text = "--------"
                    TextBox32.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox57.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox57.Text = Format(DT(4, 1), "#0.0000000000")

                    End If

                    TextBox31.Text = Format(WRT(5), "0.00000E+00")
                    TextBox32.Text = Format(WRT(15), "###,##0.000")

                End If

                If WRT(16) = 0 Then

                    TextBox58.Text = "--------"
                    TextBox33.Text = "--------"
                    TextBox34.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox58.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox58.Text = Format(DT(5, 1), "#0.0000000000")

                    End If

                    TextBox33.Text = Format(WRT(6), "0.00000E+00")
                    TextBox34.Text = Format(WRT(16), "###,##0.000")

                End If

                If WRT(17) = 0 Then

                    TextBox59.Text = "--------"
                    TextBox35.Text = "--------"
                    TextBox36.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox59.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox59.Text = Format(DT(6, 1), "#0.0000000000")

                    End If

                    TextBox35.Text = Format(WRT(7), "0.00000E+00")
                    TextBox36.Text = Format(WRT(17), "###,##0.000")

                End If

                ' Row k = 7 pairs WRT(18) with WRT(8) and DT(7,1).
                If WRT(18) = 0 Then

                    TextBox60.Text = "--------"
                    TextBox37.Text = "--------"
                    TextBox38.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox60.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox60.Text = Format(DT(7, 1), "#0.0000000000")

                    End If

                    TextBox37.Text = Format(WRT(8), "0.00000E+00")
                    TextBox38.Text = Format(WRT(18), "###,##0.000")

                End If

                If WRT(19) = 0 Then

                    TextBox61.Text = "--------"
                    TextBox39.Text = "--------"
                    TextBox40.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox61.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox61.Text = Format(DT(8, 1), "#0.0000000000")

                    End If

                    TextBox39.Text = Format(WRT(9), "0.00000E+00")
                    TextBox40.Text = Format(WRT(19), "###,##0.000")

                End If

                ' The last row, k = 9, uses WRT(20), WRT(10) and DT(9,1).
                If WRT(20) = 0 Then

                    TextBox62.Text = "--------"
                    TextBox41.Text = "--------"
                    TextBox42.Text = "--------"

                Else

                    If U(39) = 1 Or EIKYO = 0 Then

                        TextBox62.Text = Format(U(7), "#0.0000000000")

                    Else

                        TextBox62.Text = Format(DT(9, 1), "#0.0000000000")

                    End If

                    TextBox41.Text = Format(WRT(10), "0.00000E+00")
                    TextBox42.Text = Format(WRT(20), "###,##0.000")

                End If

            End If

            ' TextBox67 states how the values were computed: GUN = 1 gives the text for group
            ' wells, and any other GUN the text for a single well.
            If GUN = 1 Then
                TextBox67.Text = "＊群井戸として算定＊"
            Else
                TextBox67.Text = "＊単一井戸として算定＊"
            End If

        End If

    End Sub

    ''' <summary>
    ''' 計算処理: clears the result boxes, then runs the steady and/or unsteady calculation as D(0)
    ''' selects, as Form12's Button1203 does.
    ''' </summary>
    Private Sub Button903_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button903.Click
        ' Both pages are cleared first, so values from an earlier run never sit next to new ones;
        ' D(0) = 3 runs TEIZYOU and then HITEIZYOU, and a D(0) outside 1 to 3 runs neither and
        ' leaves every visited box blank.
        TextBoxCls()
        If D(0) = 1 Or D(0) = 3 Then TEIZYOU()
        If D(0) = 2 Or D(0) = 3 Then HITEIZYOU()
    End Sub

    ''' <summary>
    ''' ウエル設置数変更: the change of the selected page (TabPage901_Click or TabPage902_Click).
    ''' </summary>
    Private Sub Button904_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button904.Click
        ' Index 0 goes to TabPage901_Click; any other index, including -1 when nothing is
        ' selected, goes to TabPage902_Click, and this button's sender and arguments are passed on
        ' unchanged.
        If TabControl901.SelectedIndex = 0 Then TabPage901_Click(sender, e) Else TabPage902_Click(sender, e)
    End Sub

    ''' <summary>
    ''' OK returns to the calculation menu, as Form13's OK does; DialogResult closes this form.
    ''' </summary>
    Private Sub Button901_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button901.Click
        ' Each click builds a separate Form8 and shows it without a modal wait; nothing here
        ' closes or hides this form.
        Dim F As New Form8
        F.Show()
    End Sub

    ''' <summary>
    ''' キャンセル: DialogResult closes the form; the calculations have saved their own results.
    ''' </summary>
    Private Sub Button902_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button902.Click

    End Sub

    ''' <summary>
    ''' Form9_Load selects the page D(0) allows and disables the other; a D(0) = 3 project may still
    ''' look at its steady page, so the choice is left to the user.
    ''' </summary>
    Private Sub TabControl901_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl901.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clears the result boxes of both pages (TextBox901 to 922 and TextBox1 to 66).
    ''' </summary>
    Private Sub TextBoxCls()
        ' Only the direct children of each tab page are visited, so a TextBox placed inside a
        ' panel or group box on a page keeps its text.
        For Each page As TabPage In TabControl901.TabPages
            For Each ctl As Control In page.Controls
                ' Boxes are set to an empty string, not to the dash placeholder, so after a clear
                ' a row shows nothing until the load code or a calculation writes it.
                If TypeOf ctl Is TextBox Then ctl.Text = ""
            Next
        Next
    End Sub

End Class
