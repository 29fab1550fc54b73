' Fills the print-preview form from a saved calculation file when it loads. Each value is read
' from a fixed record number of the random-access file named by savefile into shared arrays and
' variables. Most records are also turned into display text in PR, indexed by the same record
' number. Figure image paths are chosen from TEKIYOU under the current working directory, and JR
' and JRP are derived from D(0), C(0), EIKYO and D(13) to pick the page layout used by the table
' of contents. The file is closed in a Finally block before the preview and list are set up, so a
' failed read leaves the form without them.
Imports System.IO
Partial Public Class GOPRI
    Inherits Form

    ''' <summary>
    ''' Every step below runs once per load, and the order matters because later assignments to PR
    ''' overwrite the generic formatting written before them.
    ''' </summary>
    Private Sub GOPRI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' NEWF = 999 skips the whole load, leaving the form's controls and the shared variables as
        ' they already were.
        If NEWF = 999 Then
        Else

            ' Figure paths are built from the process's current working directory, not the
            ' executable's folder, so they resolve against wherever the working directory points
            ' at load time.
            Dim CUDIR As String

            CUDIR = Directory.GetCurrentDirectory()

            GRAPPATH22 = CUDIR + "\Fig22.jpg"

            ' FreeFile gives an unused file number, and Random mode lets each FileGet below
            ' address a record directly by number, so the reads need not follow file order.
            filenum = FreeFile()
            FileOpen(filenum, savefile, OpenMode.Random)
            ' Finally closes the file even if a read throws, but the exception still leaves the
            ' handler, so the preview, timer and table-of-contents setup after End Try is skipped.
            Try
            ' The record number, not the read order, decides which value lands in each variable;
            ' T(18), T(19), T(51) and SYUSEI are read again further down from these same records.
            FileGet(filenum, Z(0), 70)  '2015.12.1
            FileGet(filenum, Z(1), 71)
            FileGet(filenum, Z(2), 72)
            FileGet(filenum, SANTEI, 80)
            FileGet(filenum, EIKYO, 81)
            FileGet(filenum, T(12), 396)
            FileGet(filenum, T(18), 398)
            FileGet(filenum, T(19), 399)
            FileGet(filenum, T(51), 710)

            FileGet(filenum, DWCL, 82)
            FileGet(filenum, Q100, 83)
            FileGet(filenum, SE(0), 140)
            FileGet(filenum, TLMAX, 271)
            FileGet(filenum, TLMAX1, 272)
            FileGet(filenum, TLMAX2, 273)
            FileGet(filenum, TEIKA, 282)
            FileGet(filenum, LDWL1, 284)
            FileGet(filenum, LDWL2, 285)
            FileGet(filenum, LDWL3, 286)
            FileGet(filenum, LDWL4, 287)
            FileGet(filenum, LDWL, 288)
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
            FileGet(filenum, KEISU(11), 314)
            FileGet(filenum, CQW, 315)
            FileGet(filenum, SYUSEI, 316)
            FileGet(filenum, KANNYU, 317)
            FileGet(filenum, SYUSEI2, 318)
            FileGet(filenum, SISUI, 319)
            FileGet(filenum, KEISU(12), 320)
            FileGet(filenum, KEISU(13), 321)
            FileGet(filenum, KEISU(14), 322)
            FileGet(filenum, EIKYOUR, 323)
            FileGet(filenum, MIKAKER, 324)
            FileGet(filenum, MIKAKE, 325)
            FileGet(filenum, KEISU(15), 326)
            FileGet(filenum, KEISU(16), 327)   '2016.9.15

            ' The caption is set only after the reads above succeed, since an earlier throw jumps
            ' straight to Finally.
            Me.Text = "印刷 （" & FilenameDir & "）"

            'Raw Data
            For I = 0 To 10
                ' D(0..10) are records 3..13; D(0) later selects both the §2 heading text and the
                ' JR/JRP layout branch.
                J = I + 3
                FileGet(filenum, D(I), J)
            Next I

            J = 14
            For I = 0 To 11
                FileGet(filenum, X(0, I), J)
                FileGet(filenum, Y(0, I), J + 1)
                J = J + 2
            Next I

            For I = 0 To 11
                ' C(0..11) come from records 38..49.
                J = I + 38
                FileGet(filenum, C(I), J)
            Next I

            For I = 0 To 13
                ' U(0..13) come from records 50..63.
                J = I + 50
                FileGet(filenum, U(I), J)
            Next I

            For I = 11 To 15
                ' D(11..15) come from records 64..68.
                J = I + 53
                FileGet(filenum, D(I), J)
            Next I

            ' HTAN(0..7) are records 85..92, so HTAN is split in the file, with its later elements
            ' stored at lower record numbers.
            For I = 0 To 7
                J = I + 85
                FileGet(filenum, HTAN(I), J)
            Next I

            For I = 8 To 14
                ' HTAN(8..14) come from records 73..79.
                J = I + 65
                FileGet(filenum, HTAN(I), J)
            Next I

            ' KEISU(1..10) come from records 304..313, right before KEISU(11) at 314; PR(304..313)
            ' later get ten decimals for these same records.
            J = 304
            For I = 1 To 10
                FileGet(filenum, KEISU(I), J)
                J = J + 1
            Next I

            FileGet(filenum, SYUSEI, 316)

            ' Forty X(1,I)/Y(1,I) pairs are interleaved at records 720..799; D(13) later bounds
            ' the loops over them and over W(1,*).
            J = 720
            For I = 0 To 39
                FileGet(filenum, X(1, I), J)
                FileGet(filenum, Y(1, I), J + 1)
                J = J + 2
            Next I

            FileGet(filenum, D(16), 93)

            ' Twelve X(2,I)/Y(2,I) pairs occupy records 94..117, right after D(16) at 93.
            J = 94
            For I = 0 To 11
                FileGet(filenum, X(2, I), J)
                FileGet(filenum, Y(2, I), J + 1)
                J = J + 2
            Next I

            ' C(12..32) are records 118..138, while C(33) sits at 704 and C(34) at 199.
            For I = 12 To 32
                J = I + 106
                FileGet(filenum, C(I), J)
            Next I

            ' SE(I) is record I+140 for I = 0..55 (records 140..195); SE(0) later decides whether
            ' the last table-of-contents entry appears.
            For I = 0 To 55
                J = I + 140
                FileGet(filenum, SE(I), J)
            Next I

            FileGet(filenum, C(34), 199)    '2016.8.12

            ' F is read row by row: F(I,I1) is record 200 + 4*I + I1, so F(11,3) is record 247.
            J = 200
            For I = 0 To 11
                For I1 = 0 To 3
                    FileGet(filenum, F(I, I1), J)
                    J = J + 1
                Next
            Next

            ' U(14..36) are records 248..270, so U(I) is record I+234 in this range.
            For I = 14 To 36
                J = I + 234
                FileGet(filenum, U(I), J)
            Next I

            FileGet(filenum, IDOKAN1, 274)
            FileGet(filenum, IDOKAN2, 275)
            FileGet(filenum, IDOKAN3, 276)
            FileGet(filenum, IDOKAN4, 277)


            FileGet(filenum, U(37), 331)
            ' H(I,I1) is record 332 + 4*I + I1, filling 332..379 row by row; U(37) just before it
            ' sits at 331.
            J = 332
            For I = 0 To 11
                For I1 = 0 To 3
                    FileGet(filenum, H(I, I1), J)
                    J = J + 1
                Next
            Next

            ' T(14..17) are records 380..383 and T(0..12) follow at 384..396, so the T(12) read
            ' near the top comes from the same record 396.
            J = 380
            For I = 14 To 17    '2016.8.10
                FileGet(filenum, T(I), J)
                J = J + 1
            Next I

            J = 384
            For I = 0 To 12
                FileGet(filenum, T(I), J)
                J = J + 1
            Next I

            FileGet(filenum, T(18), 398)  '2015.11.30
            FileGet(filenum, T(19), 399)  '2015.11.30

            ' The four 40-entry blocks L(0), SX(0), L(1) and SX(1) fill records 400..559 back to
            ' back, each starting 40 records after the previous one.
            J = 400
            For I = 0 To 39
                FileGet(filenum, L(0, I), J)
                J = J + 1
            Next I

            J = 440
            For I = 0 To 39
                FileGet(filenum, SX(0, I), J)
                J = J + 1
            Next I

            J = 480
            For I = 0 To 39
                FileGet(filenum, L(1, I), J)
                J = J + 1
            Next I

            J = 520
            For I = 0 To 39
                FileGet(filenum, SX(1, I), J)
                J = J + 1
            Next I

            'Calc/Print
            J = 560
            ' W(0,*) at 560..599, W(1,*) at 600..639 and SIGLX at 640..679 fall in ranges that get
            ' their own number formats when PR is built below.
            For I = 0 To 39
                FileGet(filenum, W(0, I), J)
                J = J + 1
            Next I

            J = 600
            For I = 0 To 39
                FileGet(filenum, W(1, I), J)
                J = J + 1
            Next I

            J = 640
            For I = 0 To 39
                FileGet(filenum, SIGLX(I), J)
                J = J + 1
            Next I

            ' LX has 41 entries, 0..40, read from records 1745..1785, beyond the DW and HDW
            ' blocks.
            J = 1745
            For I = 0 To 40
                FileGet(filenum, LX(I), J)
                J = J + 1
            Next I

            ' Single values stored between records 704 and 710; D(21) and D(22) are later copied
            ' into PR(708) and PR(709) without a format.
            FileGet(filenum, C(33), 704)
            FileGet(filenum, U(38), 705)
            FileGet(filenum, D(17), 706)
            FileGet(filenum, U(39), 707)
            FileGet(filenum, D(21), 708)
            FileGet(filenum, D(22), 709)
            FileGet(filenum, T(51), 710)  '2016.1.21

            ' Record 800 is read as a variable-length string (StringIsFixedLength False), so the
            ' stored length prefix decides how many characters are taken; LINE1 keeps that length
            ' and the text box shows the name.
            FileGet(filenum, ComName, 800, False)
            LINE1 = Len(ComName)
            TextBoxC.Text = ComName

            ' K(I,I1) is record 801 + 5*I + I1 and G(I,I1) is 1001 + 5*I + I1, giving 200 records
            ' each; together they form the 801..1200 range formatted into PR below.
            J = 801
            For I = 0 To 39
                For I1 = 0 To 4
                    FileGet(filenum, K(I, I1), J)
                    J = J + 1
                Next
            Next

            J = 1001
            For I = 0 To 39
                For I1 = 0 To 4
                    FileGet(filenum, G(I, I1), J)
                    J = J + 1
                Next
            Next

            ' DT(I,I1) is record 1201 + 2*I + I1 for ten rows of two, ending at 1220, just before
            ' HK at 1221..1230 and HS at 1231..1240.
            J = 1201
            For I = 0 To 9
                For I1 = 0 To 1
                    FileGet(filenum, DT(I, I1), J)
                    J = J + 1
                Next
            Next

            J = 1221
            For I = 0 To 9
                FileGet(filenum, HK(I), J)   '2015.11.11
                J = J + 1
            Next

            J = 1231
            For I = 0 To 9
                FileGet(filenum, HS(I), J)  '2016．9.15
                J = J + 1
            Next

            J = 1241
            For I = 1 To 20
                FileGet(filenum, WRS(I), J)  '2016．4.18
                J = J + 1
            Next

            J = 1261
            For I = 1 To 20
                FileGet(filenum, WRT(I), J)  '2016．4.18
                J = J + 1
            Next

            ' DW(I,I1) is record 1281 + 11*(I-1) + I1 for I = 1..40, ending at 1720; for example
            ' DW(2,0) is record 1292. HDW then uses records 1730..1740.
            J = 1281
            For I = 1 To 40
                For I1 = 0 To 10
                    FileGet(filenum, DW(I, I1), J)
                    J = J + 1
                Next
            Next

            J = 1730
            For I = 0 To 10
                FileGet(filenum, HDW(I), J)  '2016．4.18
                J = J + 1
            Next

            ' GRAPPATH11 and GRAPPATH22 are fixed; only GRAPPATH1..5 depend on TEKIYOU.
            GRAPPATH11 = CUDIR + "\Fig-TYPE111.JPG"

            ' TEKIYOU 1..4 set all five paths, 11 and 12 reuse the sets for 1 and 2, 5..10 set
            ' only GRAPPATH1, and any other value sets none; paths not set here keep whatever they
            ' held before this load.
            Select Case TEKIYOU
                Case 1
                    GRAPPATH1 = CUDIR + "\Fig-TYPE101.jpg"  '2016.1.4
                    GRAPPATH2 = CUDIR + "\Fig-TYPE1A.jpg"
                    GRAPPATH3 = CUDIR + "\Fig-TYPE1B.jpg"
                    GRAPPATH4 = CUDIR + "\Fig-TYPE1C.jpg"
                    GRAPPATH5 = CUDIR + "\Fig-TYPE1D.jpg"

                Case 2
                    GRAPPATH1 = CUDIR + "\Fig-TYPE102.jpg"
                    GRAPPATH2 = CUDIR + "\Fig-TYPE2A.jpg"
                    GRAPPATH3 = CUDIR + "\Fig-TYPE2B.jpg"
                    GRAPPATH4 = CUDIR + "\Fig-TYPE2C.jpg"
                    GRAPPATH5 = CUDIR + "\Fig-TYPE2D.jpg"

                Case 3
                    GRAPPATH1 = CUDIR + "\Fig-TYPE103.jpg"
                    GRAPPATH2 = CUDIR + "\Fig-TYPE3A.jpg"
                    GRAPPATH3 = CUDIR + "\Fig-TYPE3B.jpg"
                    GRAPPATH4 = CUDIR + "\Fig-TYPE3C.jpg"
                    GRAPPATH5 = CUDIR + "\Fig-TYPE3D.jpg"

                Case 4
                    GRAPPATH1 = CUDIR + "\Fig-TYPE104.jpg"
                    GRAPPATH2 = CUDIR + "\Fig-TYPE4A.jpg"    '2016.11.09
                    GRAPPATH3 = CUDIR + "\Fig-TYPE4B.jpg"
                    GRAPPATH4 = CUDIR + "\Fig-TYPE4C.jpg"
                    GRAPPATH5 = CUDIR + "\Fig-TYPE4D.jpg"

                Case 5
                    GRAPPATH1 = CUDIR + "\Fig-TYPE105.jpg"

                Case 6
                    GRAPPATH1 = CUDIR + "\Fig-TYPE106.jpg"

                Case 7
                    GRAPPATH1 = CUDIR + "\Fig-TYPE107.jpg"

                Case 8
                    GRAPPATH1 = CUDIR + "\Fig-TYPE108.jpg"

                Case 9
                    GRAPPATH1 = CUDIR + "\Fig-TYPE109.jpg"

                Case 10
                    GRAPPATH1 = CUDIR + "\Fig-TYPE110.jpg"

                Case 11
                    GRAPPATH1 = CUDIR + "\Fig-TYPE101.jpg"   '2016.1.4
                    GRAPPATH2 = CUDIR + "\Fig-TYPE1A.jpg"
                    GRAPPATH3 = CUDIR + "\Fig-TYPE1B.jpg"
                    GRAPPATH4 = CUDIR + "\Fig-TYPE1C.jpg"
                    GRAPPATH5 = CUDIR + "\Fig-TYPE1D.jpg"

                Case 12
                    GRAPPATH1 = CUDIR + "\Fig-TYPE102.jpg"
                    GRAPPATH2 = CUDIR + "\Fig-TYPE2A.jpg"
                    GRAPPATH3 = CUDIR + "\Fig-TYPE2B.jpg"
                    GRAPPATH4 = CUDIR + "\Fig-TYPE2C.jpg"
                    GRAPPATH5 = CUDIR + "\Fig-TYPE2D.jpg"

            End Select


            ' PR holds display text indexed by record number; PR(1) and PR(2) take TITLE and PONP
            ' instead of records 1 and 2.
            PR(1) = TITLE   '2016.2.14
            PR(2) = PONP    '2016.2.14

            ' Every record from 3 to 559 is reread into A and formatted with three decimals and
            ' thousands separators, so 1234.5 gives "1,234.500"; the loops and statements that
            ' follow replace selected entries, so their order must be kept.
            For I = 3 To 559
                FileGet(filenum, A, I)

                PR(I) = Format$(A, "###,##0.000")
            Next I

            ' Records 304..313 (KEISU(1..10)) are reformatted with ten decimals, overwriting the
            ' three-decimal text just written for them.
            For I = 304 To 313
                FileGet(filenum, A, I)
                PR(I) = Format$(A, "###,##0.0000000000")
            Next I

            ' Records 560..599 use scientific notation with ten decimals, so 0.00012 gives
            ' "1.2000000000e-04".
            For I = 560 To 599
                FileGet(filenum, A, I)
                PR(I) = Format$(A, "0.0000000000e+00")
            Next I

            For I = 600 To 639   '2016.2.14
                FileGet(filenum, A, I)

                PR(I) = Format$(A, "###,##0.000")
            Next I

            ' Records 640..679 use scientific notation with five decimals.
            For I = 640 To 679
                FileGet(filenum, A, I)
                PR(I) = Format$(A, "0.00000e+00")
            Next I

            ' Records 680..799 include the values at 704..710 and the X(1)/Y(1) pairs; record 800
            ' holds ComName and is skipped, so PR(800) is not set here.
            For I = 680 To 799
                FileGet(filenum, A, I)

                PR(I) = Format$(A, "###,##0.000")
            Next I

            ' Records 801..1200 are the K and G blocks; records above 1200 get no PR text here.
            For I = 801 To 1200    '2016.4.18
                FileGet(filenum, A, I)

                PR(I) = Format$(A, "###,##0.000")
            Next I

            ' LMAX starts at 0, so it stays 0 when D(13) is 0 or every W(1,I) up to D(13)-1 is
            ' zero or negative; D(13) must not exceed 40, the number of W(1,*) entries loaded.
            LMAX = 0.0
            For I = 0 To D(13) - 1
                If LMAX < W(1, I) Then
                    LMAX = W(1, I)
                End If
            Next I
            '=================印字座表======================

            T1 = C(2) - C(4) '2016.9.26
            ' PR(0) and PR(711) hold differences that have no record behind them: PR(0) is
            ' C(2)-C(4) and PR(711) is U(1)-U(2), so 12.5 and 3.25 give "9.250".
            PR(0) = Format$(T1, "##0.000")

            T2 = U(1) - U(2) '2016.9.26
            PR(711) = Format$(T2, "##0.000")

            ' From here on, PR text for single records is rebuilt from the already-loaded
            ' variables, replacing the generic formats above; PR(46) belongs to C(8) because C(I)
            ' is record I+38.
            PR(46) = Format$(C(8), "###,##0.0000000000")
            PR(47) = Format$(C(9), "###,##0.0000000000")
            PR(48) = Format$(C(10), "#0.000")
            PR(49) = Format$(C(11), "###,###,##0.000")

            ' U(I) is record I+50, so PR(57..62) here are the records of U(7..12).
            PR(57) = Format$(U(7), "###,##0.0000000000")
            PR(58) = Format$(U(8), "###,##0.0000000000")
            PR(60) = Format$(U(10), "#0.000")
            PR(61) = Format$(U(11), "###,###,###0.000")
            PR(62) = Format$(U(12), "0.00000000e+00")

            ' PR(66) is the D(13) record shown as a whole number; C(12), C(13), C(22) and C(25)
            ' match records 118, 119, 128 and 131 because C(I) is record I+106 in that range.
            PR(66) = Format$(D(13), "##0")
            PR(119) = Format$(C(13), "###,###,##0.000")
            PR(118) = Format$(C(12), "###,###,##0.000")

            PR(128) = Format$(C(22), "##0")
            PR(131) = Format$(C(25), "###,###,##0.000")

            ' SE(I) is record I+140, so each PR index here is the SE index plus 140; SE(6..9) and
            ' SE(54) print as integers.
            PR(141) = Format$(SE(1), "##,##0.00000")
            PR(146) = Format$(SE(6), "#0")
            PR(147) = Format$(SE(7), "#0")
            PR(148) = Format$(SE(8), "#0")
            PR(149) = Format$(SE(9), "#0")

            PR(155) = Format$(SE(15), "##,##0.00000")
            PR(156) = Format$(SE(16), "##,##0.00000")
            PR(157) = Format$(SE(17), "##,##0.00000")
            PR(158) = Format$(SE(18), "##,##0.00000")
            PR(159) = Format$(SE(19), "##,##0.00000")
            PR(175) = Format$(SE(35), "##,##0.00000")
            PR(176) = Format$(SE(36), "##,##0.00000")
            PR(184) = Format$(SE(44), "##,##0.00000")
            PR(185) = Format$(SE(45), "##,##0.00000")
            PR(186) = Format$(SE(46), "##,##0.00000")
            PR(187) = Format$(SE(47), "##,##0.00000")
            PR(188) = Format$(SE(48), "##,##0.00000")
            PR(190) = Format$(SE(50), "##,##0.00000")
            PR(193) = Format$(SE(53), "##,##0.00000")
            PR(194) = Format$(SE(54), "###0")

            PR(199) = Format$(C(34), "##,##0.00000")  '2016．4.18

            ' With U(I) at record I+234, U(24), U(25) and U(29) are records 258, 259 and 263.
            PR(258) = Format$(U(24), "##0")
            PR(259) = Format$(U(25), "0.00000000e+00")
            PR(263) = Format$(U(29), "###,###,###0.000")

            PR(274) = Format$(IDOKAN1, "0.00000000e+00")

            ' KEISU(11..13), EIKYOUR and MIKAKER overwrite their entries in 314..324, giving
            ' PR(314) the same ten decimals that PR(304..313) got earlier.
            PR(314) = Format$(KEISU(11), "###,##0.0000000000")
            PR(320) = Format$(KEISU(12), "###,##0.0000000000")
            PR(321) = Format$(KEISU(13), "###,##0.0000000000")
            PR(323) = Format$(EIKYOUR, "###,##0.000")
            PR(324) = Format$(MIKAKER, "0.00000000e+00")

            ' T(14) and T(16) are records 380 and 382, and T(19) is record 399.
            PR(380) = Format$(T(14), "0.00000000e+00") '2015.11.30
            PR(382) = Format$(T(16), "0.00000000e+00") '2015.11.30
            PR(399) = Format$(T(19), "###,##0.0000000000") '2015.11.30
            ' PR(712) is the LMAX maximum found above, a derived value with no record behind it.
            PR(712) = Format$(LMAX, "###,##0.000")

            ' D(21) and D(22) are assigned without Format, so they use the default string
            ' conversion rather than the fixed decimals of their neighbours.
            PR(708) = D(21)
            PR(709) = D(22)
            PR(710) = Format$(T(51), "0.00000000e+00")

            '=================plan====================


            PLANXMIN = 0.0
            ' Both minima start at 0 and only decrease, so the results are at most 0; with every
            ' X(0,I) and Y(0,I) positive they stay 0. D(5) sets how many of the 12 loaded plan
            ' points are scanned.
            PLANYMIN = 0.0
            For I = 0 To D(5) - 1
                PLANXMIN = Math.Min(PLANXMIN, X(0, I))
                PLANYMIN = Math.Min(PLANYMIN, Y(0, I))
            Next I

            ' The same minimum scan runs over the first D(13) X(1)/Y(1) pairs, the same count used
            ' for LMAX.
            DWPXMIN = 0.0
            DWPYMIN = 0.0
            For I = 0 To D(13) - 1  '2016.6.29
                DWPXMIN = Math.Min(DWPXMIN, X(1, I))  '2016.6.29
                DWPYMIN = Math.Min(DWPYMIN, Y(1, I))  '2016.6.29
            Next I

            ' With D(0) = 1 and C(0) = 1, JRP is 1, 2 or 3 for D(13) below 13, from 13 to 18, or
            ' above 18. Otherwise EIKYO = 0 gives 4, 5 or 6, and any other EIKYO gives 7, 8 or 9.
            ' For example D(0)=1, C(0)=0, EIKYO=1 and D(13)=15 give JRP 8.
            If D(0) = 1 Then
                If C(0) = 1 Then
                    JR = 12
                    If D(13) > 18 Then '2016.9.15
                        JRP = 3
                    ElseIf D(13) < 13 Then
                        JRP = 1
                    Else
                        JRP = 2
                    End If
                Else
                    JR = 12
                    If D(13) > 18 Then
                        If EIKYO = 0 Then
                            JRP = 6
                        Else
                            JRP = 9
                        End If
                    ElseIf D(13) < 13 Then
                        If EIKYO = 0 Then
                            JRP = 4
                        Else
                            JRP = 7
                        End If
                    Else
                        If EIKYO = 0 Then
                            JRP = 5
                        Else
                            JRP = 8
                        End If
                    End If
                End If
            Else

                ' When D(0) is not 1, JR is 8 and the lower threshold drops to 9: D(13) below 9
                ' gives 1, 9..18 gives 2, above 18 gives 3; EIKYO is not consulted.
                JR = 8  '2016.9.9

                If D(13) > 18 Then
                    JRP = 3
                ElseIf D(13) < 9 Then
                    JRP = 1
                Else
                    JRP = 2
                End If
            End If

            Finally
                ' Closing here runs on success or failure; nothing after End Try reads from
                ' filenum.
                FileClose(filenum)
            End Try

            WAKUSEN = 1

            ' The preview starts with one page column and the page selector at 1, and BPNON also
            ' starts at 1.
            PrintPreviewControl1.Visible = True
            PrintPreviewControl1.Columns = 1
            NumericUpDown1.Value = 1
            BPNON = 1
            Timer1.Enabled = True


            '============非表示======================


            GroupBoxA.Enabled = False
            ' The A, B and C group boxes, including the second set, all start disabled.
            GroupBoxB.Enabled = False
            GroupBoxC.Enabled = False
            GroupBoxA2.Enabled = False
            GroupBoxB2.Enabled = False
            GroupBoxC2.Enabled = False

            ' The X/Y spinners for A, B and C start disabled along with their group boxes.
            NumericUpDownAX.Enabled = False
            NumericUpDownAY.Enabled = False
            NumericUpDownBX.Enabled = False
            NumericUpDownBY.Enabled = False
            NumericUpDownCX.Enabled = False
            NumericUpDownCY.Enabled = False

            BPNOM = 31

            ' Each entry begins with its page number and a colon. The header lines and §1 items 1
            ' to 3 are the same for every JRP; only the pages from §1 item 4 onward shift with
            ' JRP.
            ListBox1.Items.Add("")
            ListBox1.Items.Add(" 　　　目　　　次")
            ListBox1.Items.Add("")

            ListBox1.Items.Add(" 1:§1.設計条件")

            ListBox1.Items.Add(" 1:　1.地層・地下水状態")
            ListBox1.Items.Add(" 2:　  地層")

            ListBox1.Items.Add(" 3:　2.仮想井戸半径・形状範囲")
            ListBox1.Items.Add(" 4:　3.ディープウエル設置位置")
            ' JRP 1 and 4 give identical pages, as do 2 and 5, and 3 and 6. JRP 7, 8 and 9 move §2
            ' item 2 onward one page later than their EIKYO = 0 counterparts. Layouts for D(13)
            ' above 18 start §1 item 4 on page 6 instead of 5.
            If JRP = 1 Then

                ListBox1.Items.Add(" 5:　4.計画水位低下位置")
                ListBox1.Items.Add(" 6:　5.水位低下確認位置")
                ' D(0) = 1 picks the steady-state heading for §2 and any other value the
                ' non-steady one; the page number is the same either way.
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 7:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 7:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 7: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("10: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("11: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("12: 4.単一井戸とみなした場合の水位低下分布")
                ListBox1.Items.Add("14: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("16: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("19: 7.任意位置での水位低下量")
                ListBox1.Items.Add("20: 8.水位低下時間")
                ListBox1.Items.Add("21:§3.揚水ポンプ")
                ' The §4 entry is added only when SE(0) is 1, so the list has one line fewer
                ' otherwise.
                If SE(0) = 1 Then
                    ListBox1.Items.Add("22:§4.設備設計")
                End If
            ElseIf JRP = 2 Then
                ' JRP 2 matches JRP 1 up to item 6, but item 6 spans pages 16 to 19, pushing item
                ' 7, item 8, §3 and §4 one page later.
                ListBox1.Items.Add(" 5:　4.計画水位低下位置")
                ListBox1.Items.Add(" 6:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 7:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 7:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 7: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("10: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("11: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("12: 4.単一井戸とみなした場合の水位低下分布")
                ListBox1.Items.Add("14: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("16: 6.ディープウエル外壁位置での水位低下量")

                ListBox1.Items.Add("20: 7.任意位置での水位低下量")
                ListBox1.Items.Add("21: 8.水位低下時間")
                ListBox1.Items.Add("22:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("23:§4.設備設計")
                End If

            ElseIf JRP = 3 Then
                ' JRP 3 starts §1 item 4 on page 6 and §2 on 8, and item 6 runs from 18 to 23, so
                ' §3 lands on 25.
                ListBox1.Items.Add(" 6:　4.計画水位低下位置")
                ListBox1.Items.Add(" 7:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 8:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 8:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 8: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("11: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("12: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("13: 4.単一井戸とみなした場合の水位低下分布")

                ListBox1.Items.Add("15: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("18: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("23: 7.任意位置での水位低下量")
                ListBox1.Items.Add("24: 8.水位低下時間")
                ListBox1.Items.Add("25:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("26:§4.設備設計")
                End If
            ElseIf JRP = 4 Then
                ' Same page numbers as JRP 1; only the branch that selected this layout differs.
                ListBox1.Items.Add(" 5:　4.計画水位低下位置")
                ListBox1.Items.Add(" 6:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 7:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 7:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 7: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("10: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("11: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("12: 4.単一井戸とみなした場合の水位低下分布")
                ListBox1.Items.Add("14: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("16: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("19: 7.任意位置での水位低下量")
                ListBox1.Items.Add("20: 8.水位低下時間")
                ListBox1.Items.Add("21:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("22:§4.設備設計")
                End If

            ElseIf JRP = 5 Then
                ' Same page numbers as JRP 2, with item 7 on 20 and §3 on 22.
                ListBox1.Items.Add(" 5:　4.計画水位低下位置")
                ListBox1.Items.Add(" 6:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 7:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 7:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 7: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("10: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("11: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("12: 4.単一井戸とみなした場合の水位低下分布")
                ListBox1.Items.Add("14: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("16: 6.ディープウエル外壁位置での水位低下量")

                ListBox1.Items.Add("20: 7.任意位置での水位低下量")
                ListBox1.Items.Add("21: 8.水位低下時間")
                ListBox1.Items.Add("22:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("23:§4.設備設計")
                End If
            ElseIf JRP = 6 Then
                ' Same page numbers as JRP 3, with §3 on 25 and §4 on 26.
                ListBox1.Items.Add(" 6:　4.計画水位低下位置")
                ListBox1.Items.Add(" 7:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 8:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 8:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 8: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("11: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("12: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("13: 4.単一井戸とみなした場合の水位低下分布")

                ListBox1.Items.Add("15: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("18: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("23: 7.任意位置での水位低下量")
                ListBox1.Items.Add("24: 8.水位低下時間")
                ListBox1.Items.Add("25:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("26:§4.設備設計")
                End If
            ElseIf JRP = 7 Then
                ' One page later than JRP 4 from §2 item 2 onward, so item 2 is on page 11 instead
                ' of 10; §2 item 1 stays on page 7.
                ListBox1.Items.Add(" 5:　4.計画水位低下位置")
                ListBox1.Items.Add(" 6:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 7:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 7:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 7: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("11: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("12: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("13: 4.単一井戸とみなした場合の水位低下分布")

                ListBox1.Items.Add("15: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("17: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("20: 7.任意位置での水位低下量")
                ListBox1.Items.Add("21: 8.水位低下時間")
                ListBox1.Items.Add("22:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("23:§4.設備設計")
                End If
            ElseIf JRP = 8 Then
                ' One page later than JRP 5 from §2 item 2 onward, so §3 is on page 23 and §4 on
                ' page 24.
                ListBox1.Items.Add(" 5:　4.計画水位低下位置")
                ListBox1.Items.Add(" 6:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 7:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 7:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 7: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("11: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("12: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("13: 4.単一井戸とみなした場合の水位低下分布")

                ListBox1.Items.Add("15: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("17: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("21: 7.任意位置での水位低下量")
                ListBox1.Items.Add("22: 8.水位低下時間")
                ListBox1.Items.Add("23:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("24:§4.設備設計")
                End If

            ElseIf JRP = 9 Then
                ' One page later than JRP 6 from §2 item 2 onward, giving the highest pages in the
                ' list: §3 on page 26 and §4 on page 27.
                ListBox1.Items.Add(" 6:　4.計画水位低下位置")
                ListBox1.Items.Add(" 7:　5.水位低下確認位置")
                If D(0) = 1 Then
                    ListBox1.Items.Add(" 8:§2.定常状態の計算")
                Else
                    ListBox1.Items.Add(" 8:§2.非定常状態の計算")
                End If
                ListBox1.Items.Add(" 8: 1.地下掘削部全体の必要揚水量")
                ListBox1.Items.Add("12: 2.ディープウエル1本当りの可能揚水量")
                ListBox1.Items.Add("13: 3.ディープウエルの必要本数")
                ListBox1.Items.Add("14: 4.単一井戸とみなした場合の水位低下分布")

                ListBox1.Items.Add("16: 5.計画地下水位まで低下させるのに必要な揚水量の算定")
                ListBox1.Items.Add("19: 6.ディープウエル外壁位置での水位低下量")
                ListBox1.Items.Add("24: 7.任意位置での水位低下量")
                ListBox1.Items.Add("25: 8.水位低下時間")
                ListBox1.Items.Add("26:§3.揚水ポンプ")
                If SE(0) = 1 Then
                    ListBox1.Items.Add("27:§4.設備設計")
                End If
            End If
            '=================END================
        End If
    End Sub

End Class
