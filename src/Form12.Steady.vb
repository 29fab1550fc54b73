' Loads a saved case from the random-access file named by savefile into shared arrays, then works
' out a four-column row in F for each target point (X(2,·), Y(2,·)) from its distances to the
' source points (X(1,·), Y(1,·)). It shows up to twelve of those rows in the form's text boxes and
' writes them back into the same file. Every value sits at a fixed record number, so reads and
' writes must keep one layout: inputs in records 1–140, 248–399, 600–639 and 720–799, results in
' records 199–247. The file is opened and closed inside the one routine.
Partial Public Class Form12
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs in a fixed order on one open file: read every input, compute F, fill the text boxes,
    ''' then write C(34) and F back before closing.
    ''' </summary>
    Private Sub FORM12TEIZYOU()

        ' FreeFile returns a file number not in use, and every FileGet and FilePut below goes
        ' through it.
        filenum = FreeFile()
        ' A record length of -1 leaves the default record length for Random mode in place.
        FileOpen(filenum, savefile, OpenMode.Random, OpenAccess.Default, OpenShare.Default, -1)
        'タイトル取込
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)

        'データ数
        For I = 0 To 10
            ' D(0) to D(10) come from records 3 to 13.
            J = I + 3
            FileGet(filenum, D(I), J)
        Next I
        'ノードデータ
        J = 14
        ' The 12 points of set 0 are interleaved from record 14, with X at even records and Y at
        ' the next one, ending at record 37.
        For I = 0 To 11
            FileGet(filenum, X(0, I), J)
            FileGet(filenum, Y(0, I), J + 1)
            J = J + 2
        Next I
        For I = 0 To 11
            ' C(0) to C(11) come from records 38 to 49, and C(12) to C(29) are read further down.
            J = I + 38
            FileGet(filenum, C(I), J)

        Next I
        For I = 0 To 13
            J = I + 50
            ' U(0) to U(13) come from records 50 to 63.
            FileGet(filenum, U(I), J)

        Next I
        'データ数
        For I = 11 To 15
            ' D(11) to D(15) come from records 64 to 68, and D(13) among them is the number of
            ' source points used below.
            J = I + 53
            FileGet(filenum, D(I), J)
        Next I
        'ノードデータ
        J = 720
        ' The 40 source points are interleaved in records 720 to 799.
        For I = 0 To 39
            FileGet(filenum, X(1, I), J)
            FileGet(filenum, Y(1, I), J + 1)
            J = J + 2
        Next I
        ' D(16) is the number of target points, and it bounds the compute, display and write-back
        ' loops.
        FileGet(filenum, D(16), 93)
        J = 94
        ' The 12 target points sit in records 94 to 117.
        For I = 0 To 11
            FileGet(filenum, X(2, I), J)
            FileGet(filenum, Y(2, I), J + 1)
            J = J + 2
        Next I
        For I = 12 To 29
            ' C(12) to C(29) come from records 118 to 135, which include C(22), C(28) and C(29)
            ' used in the formulas.
            J = I + 106
            FileGet(filenum, C(I), J)
        Next I
        For I = 14 To 36
            ' U(14) to U(36) come from records 248 to 270, just past the last result record 247.
            J = I + 234
            FileGet(filenum, U(I), J)
        Next I
        J = 600
        ' W(1,0) to W(1,39) come from records 600 to 639.
        For I = 0 To 39
            FileGet(filenum, W(1, I), J)

            J = J + 1
        Next I

        FileGet(filenum, SE(0), 140)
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
        ' SISUI at record 319 chooses the radius in the log term, and SYUSEI at record 316 scales
        ' that term.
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
        FileGet(filenum, T(12), 396)
        FileGet(filenum, T(18), 398)
        FileGet(filenum, T(19), 399)

        ' C(34) is what appears in TextBox1201 and is written to record 199.
        C(34) = C(4)
        ' With SISUI = 1 the radius inside Math.Log is MIKAKER; otherwise it is C(28).
        If SISUI = 1 Then

            For I = 0 To D(16) - 1
                ' L22 starts at 1 so the loop builds a product of distances. A distance of zero is
                ' skipped, which keeps Log(L22) finite when a target point coincides with a source
                ' point.
                L22 = 1#
                For I1 = 0 To D(13) - 1
                    A = Math.Sqrt(((X(2, I) - X(1, I1)) ^ 2) + ((Y(2, I) - Y(1, I1)) ^ 2))
                    L11 = A
                    If L11 > 0 Then L22 = L22 * L11
                Next I1
                If C(0) = 1 Then
                    ' Log(L22)/C(22) is the mean of the log distances when C(22) equals the count
                    ' of nonzero distances. For example, distances 10 and 100 give L22 = 1000, and
                    ' with C(22) = 2 that is 6.908/2 = 3.454. With MIKAKER = 500 (log 6.215) the
                    ' bracket is 2.761 before it is scaled.
                    A = ((C(29) / (2 * Math.PI * C(8) * C(3))) * (Math.Log(MIKAKER) - ((C(22)) ^ -1) * Math.Log(L22))) * SYUSEI
                    F(I, 3) = A
                Else
                    ' If the bracketed term exceeds C(2) squared, the square root of a negative
                    ' number gives NaN. SYUSEI multiplies the log term under the root, as Form9
                    ' divides Qw by it, so the planned point gets the planned drawdown.
                    A = C(2) - Math.Sqrt((C(2) ^ 2) - (((C(29) / ((Math.PI) * C(8))) * (Math.Log(MIKAKER) - ((C(22)) ^ -1) * Math.Log(L22)) * SYUSEI)))
                    F(I, 3) = A
                End If

                ' Each F row holds the 1-based point number, X, Y and the computed value.
                F(I, 0) = I + 1
                F(I, 1) = X(2, I)
                F(I, 2) = Y(2, I)
            Next I
        Else
            ' This branch repeats the loop above with C(28) in place of MIKAKER.
            For I = 0 To D(16) - 1
                L22 = 1#
                For I1 = 0 To D(13) - 1
                    A = Math.Sqrt(((X(2, I) - X(1, I1)) ^ 2) + ((Y(2, I) - Y(1, I1)) ^ 2))
                    L11 = A
                    If L11 > 0 Then L22 = L22 * L11

                Next I1
                If C(0) = 1 Then
                    A = ((C(29) / (2 * Math.PI * C(8) * C(3))) * (Math.Log(C(28)) - ((C(22)) ^ -1) * Math.Log(L22))) * SYUSEI
                    F(I, 3) = A
                Else
                    ' A negative value under the square root gives NaN. SYUSEI scales the log
                    ' term under the root.
                    A = C(2) - Math.Sqrt((C(2) ^ 2) - (((C(29) / ((Math.PI) * C(8))) * (Math.Log(C(28)) - ((C(22)) ^ -1) * Math.Log(L22)) * SYUSEI)))
                    F(I, 3) = A
                End If
                F(I, 0) = I + 1
                F(I, 1) = X(2, I)
                F(I, 2) = Y(2, I)
            Next I

        End If

        ' Only rows that exist are shown. D(16) = 3 fills rows 0 to 2 and stops at the test
        ' against 3. The first row is shown even when D(16) is 0, and in that case it holds
        ' whatever F(0,·) already contained.
        TextBox1201.Text = Format(C(34), "###,##0.000")
        TextBox1202.Text = Format(F(0, 0), "#0")
        TextBox1203.Text = Format(F(0, 1), "###,##0.000")
        TextBox1204.Text = Format(F(0, 2), "###,##0.000")
        TextBox1205.Text = Format(F(0, 3), "###,##0.000")
        If D(16) > 1 Then
            TextBox1206.Text = Format(F(1, 0), "#0")
            TextBox1207.Text = Format(F(1, 1), "###,##0.000")
            TextBox1208.Text = Format(F(1, 2), "###,##0.000")
            TextBox1209.Text = Format(F(1, 3), "###,##0.000")
            If D(16) <> 2 Then
                TextBox1210.Text = Format(F(2, 0), "#0")
                TextBox1211.Text = Format(F(2, 1), "###,##0.000")
                TextBox1212.Text = Format(F(2, 2), "###,##0.000")
                TextBox1213.Text = Format(F(2, 3), "###,##0.000")
                If D(16) <> 3 Then
                    TextBox1214.Text = Format(F(3, 0), "#0")
                    TextBox1215.Text = Format(F(3, 1), "###,##0.000")
                    TextBox1216.Text = Format(F(3, 2), "###,##0.000")
                    TextBox1217.Text = Format(F(3, 3), "###,##0.000")
                    If D(16) <> 4 Then
                        TextBox1218.Text = Format(F(4, 0), "#0")
                        TextBox1219.Text = Format(F(4, 1), "###,##0.000")
                        TextBox1220.Text = Format(F(4, 2), "###,##0.000")
                        TextBox1221.Text = Format(F(4, 3), "###,##0.000")
                        If D(16) <> 5 Then
                            TextBox1222.Text = Format(F(5, 0), "#0")
                            TextBox1223.Text = Format(F(5, 1), "###,##0.000")
                            TextBox1224.Text = Format(F(5, 2), "###,##0.000")
                            TextBox1225.Text = Format(F(5, 3), "###,##0.000")
                            If D(16) <> 6 Then
                                TextBox1226.Text = Format(F(6, 0), "#0")
                                TextBox1227.Text = Format(F(6, 1), "###,##0.000")
                                TextBox1228.Text = Format(F(6, 2), "###,##0.000")
                                TextBox1229.Text = Format(F(6, 3), "###,##0.000")
                                If D(16) <> 7 Then
                                    TextBox1230.Text = Format(F(7, 0), "#0")
                                    TextBox1231.Text = Format(F(7, 1), "###,##0.000")
                                    TextBox1232.Text = Format(F(7, 2), "###,##0.000")
                                    TextBox1233.Text = Format(F(7, 3), "###,##0.000")
                                    If D(16) <> 8 Then
                                        TextBox1234.Text = Format(F(8, 0), "#0")
                                        TextBox1235.Text = Format(F(8, 1), "###,##0.000")
                                        TextBox1236.Text = Format(F(8, 2), "###,##0.000")
                                        TextBox1237.Text = Format(F(8, 3), "###,##0.000")
                                        If D(16) <> 9 Then
                                            TextBox1238.Text = Format(F(9, 0), "#0")
                                            TextBox1239.Text = Format(F(9, 1), "###,##0.000")
                                            TextBox1240.Text = Format(F(9, 2), "###,##0.000")
                                            TextBox1241.Text = Format(F(9, 3), "###,##0.000")
                                            If D(16) <> 10 Then
                                                TextBox1242.Text = Format(F(10, 0), "#0")
                                                TextBox1243.Text = Format(F(10, 1), "###,##0.000")
                                                TextBox1244.Text = Format(F(10, 2), "###,##0.000")
                                                TextBox1245.Text = Format(F(10, 3), "###,##0.000")
                                                If D(16) <> 11 Then
                                                    TextBox1246.Text = Format(F(11, 0), "#0")
                                                    TextBox1247.Text = Format(F(11, 1), "###,##0.000")
                                                    TextBox1248.Text = Format(F(11, 2), "###,##0.000")
                                                    TextBox1249.Text = Format(F(11, 3), "###,##0.000")
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' C(34) overwrites record 199, the record just before the results.
        FilePut(filenum, C(34), 199)
        J = 200

        '揚水必要高
        For I = 0 To D(16) - 1
            For I1 = 0 To 3
                ' Point I, column I1 goes to record 200 + 4·I + I1, so point 2, column 3 goes to
                ' record 211. Twelve points end at record 247.
                FilePut(filenum, F(I, I1), J)
                J = J + 1
            Next I1
        Next I

        ' The file closes only here, so any exception raised earlier leaves filenum open.
        FileClose(filenum)
    End Sub


End Class
