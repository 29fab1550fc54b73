' Prints a multi-page report as a fixed series of PrintDocument jobs and draws a scaled plan view
' and the layout of a vertical section. Button1_Click picks which documents to print, and in what
' order, from JRP and SE. It sets BPNON to a running count before each Print call. PLAN calls
' GraphicsCALC to fit the outline X(0,·), Y(0,·) into the drawing area and store SSCALE. WELL,
' CENTER and POINT draw with PLANX, PLANY and SSCALE, so they rely on a prior PLAN or GraphicsCALC
' call. GraphicsCALCSUII fills the VIEWX and VIEWY coordinate tables from SVIEW, and it reuses the
' XMAX, YMAX, XSCALE and YSCALE fields that GraphicsCALC also writes.
Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sends the whole report to the printer as a chain of separate Print calls. Each call is
    ''' synchronous, so the pages come out in the order written here. BPNON climbs by one per
    ''' document, and each JRP and SE branch starts its numbering where the previous branch ended.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Under Mono a document the preview has drawn keeps the preview's controller, so every
        ' page printed here gets a printing one.
        For Each PD As PrintDocument In PageDocuments()
            PD.PrintController = New StandardPrintController
        Next
        ' The first Print also checks the printer. If it throws, a message box says the printer is
        ' off or not connected, and the sub exits before BPNON or any other document is touched.
        Try
            BPNON = 1
            PrintDocument1.Print()
        Catch
            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", vbExclamation)
            Exit Sub
        End Try
        ' Pages 2 to 4 (documents 23, 2 and 3) print for every JRP value, after page 1 has
        ' succeeded.
        BPNON = 2
        PrintDocument23.Print()
        BPNON = 3
        PrintDocument2.Print()
        BPNON = 4
        PrintDocument3.Print()

        ' JRP 1 or 4 prints 17 body pages, numbered 5 to 21. This is the base sequence that the
        ' other branches extend.
        If JRP = 1 Or JRP = 4 Then
            BPNON = 5
            PrintDocument25.Print()
            BPNON = 6
            PrintDocument5.Print()
            BPNON = 7
            PrintDocument6.Print()
            BPNON = 8
            PrintDocument7.Print()
            BPNON = 9
            PrintDocument35.Print()
            BPNON = 10
            PrintDocument8.Print()
            BPNON = 11
            PrintDocument19.Print()
            BPNON = 12
            PrintDocument9.Print()
            BPNON = 13
            PrintDocument10.Print()
            BPNON = 14
            PrintDocument11.Print()
            BPNON = 15
            PrintDocument12.Print()
            BPNON = 16
            PrintDocument13.Print()
            BPNON = 17
            PrintDocument14.Print()
            BPNON = 18
            PrintDocument15.Print()
            BPNON = 19
            PrintDocument16.Print()
            BPNON = 20
            PrintDocument17.Print()
            BPNON = 21
            PrintDocument18.Print()
        End If
        ' JRP 2 or 5 is the base sequence plus PrintDocument22 after PrintDocument15, so the body
        ' ends at BPNON 22.
        If JRP = 2 Or JRP = 5 Then
            BPNON = 5
            PrintDocument25.Print()
            BPNON = 6
            PrintDocument5.Print()
            BPNON = 7
            PrintDocument6.Print()
            BPNON = 8
            PrintDocument7.Print()
            BPNON = 9
            PrintDocument35.Print()
            BPNON = 10
            PrintDocument8.Print()
            BPNON = 11
            PrintDocument19.Print()
            BPNON = 12
            PrintDocument9.Print()
            BPNON = 13
            PrintDocument10.Print()
            BPNON = 14
            PrintDocument11.Print()
            BPNON = 15
            PrintDocument12.Print()
            BPNON = 16
            PrintDocument13.Print()
            BPNON = 17
            PrintDocument14.Print()
            BPNON = 18
            PrintDocument15.Print()
            BPNON = 19
            PrintDocument22.Print()
            BPNON = 20
            PrintDocument16.Print()
            BPNON = 21
            PrintDocument17.Print()
            BPNON = 22
            PrintDocument18.Print()
        End If
        ' JRP 3 or 6 adds PrintDocument4 first, PrintDocument20 after 12, PrintDocument21 after 13
        ' and PrintDocument22 after 15. Each insert moves later numbers up by one, so the body
        ' ends at 25.
        If JRP = 3 Or JRP = 6 Then
            BPNON = 5
            PrintDocument4.Print()
            BPNON = 6
            PrintDocument25.Print()
            BPNON = 7
            PrintDocument5.Print()
            BPNON = 8
            PrintDocument6.Print()
            BPNON = 9
            PrintDocument7.Print()
            BPNON = 10
            PrintDocument35.Print()
            BPNON = 11
            PrintDocument8.Print()
            BPNON = 12
            PrintDocument19.Print()
            BPNON = 13
            PrintDocument9.Print()
            BPNON = 14
            PrintDocument10.Print()
            BPNON = 15
            PrintDocument11.Print()
            BPNON = 16
            PrintDocument12.Print()
            BPNON = 17
            PrintDocument20.Print()
            BPNON = 18
            PrintDocument13.Print()
            BPNON = 19
            PrintDocument21.Print()
            BPNON = 20
            PrintDocument14.Print()
            BPNON = 21
            PrintDocument15.Print()
            BPNON = 22
            PrintDocument22.Print()
            BPNON = 23
            PrintDocument16.Print()
            BPNON = 24
            PrintDocument17.Print()
            BPNON = 25
            PrintDocument18.Print()
        End If


        ' Same as JRP 1 or 4, with PrintDocument24 inserted after PrintDocument35, so the body
        ' ends at 22.
        If JRP = 7 Then '非定常単孔
            BPNON = 5
            PrintDocument25.Print()
            BPNON = 6
            PrintDocument5.Print()
            BPNON = 7
            PrintDocument6.Print()
            BPNON = 8
            PrintDocument7.Print()
            BPNON = 9
            PrintDocument35.Print()
            BPNON = 10
            PrintDocument24.Print()
            BPNON = 11
            PrintDocument8.Print()
            BPNON = 12
            PrintDocument19.Print()
            BPNON = 13
            PrintDocument9.Print()
            BPNON = 14
            PrintDocument10.Print()
            BPNON = 15
            PrintDocument11.Print()
            BPNON = 16
            PrintDocument12.Print()
            BPNON = 17
            PrintDocument13.Print()
            BPNON = 18
            PrintDocument14.Print()
            BPNON = 19
            PrintDocument15.Print()
            BPNON = 20
            PrintDocument16.Print()
            BPNON = 21
            PrintDocument17.Print()
            BPNON = 22
            PrintDocument18.Print()
        End If
        ' Same as JRP 2 or 5, with PrintDocument24 after PrintDocument35, so the body ends at 23.
        If JRP = 8 Then '非定常群孔
            BPNON = 5
            PrintDocument25.Print()
            BPNON = 6
            PrintDocument5.Print()
            BPNON = 7
            PrintDocument6.Print()
            BPNON = 8
            PrintDocument7.Print()
            BPNON = 9
            PrintDocument35.Print()
            BPNON = 10
            PrintDocument24.Print()
            BPNON = 11
            PrintDocument8.Print()
            BPNON = 12
            PrintDocument19.Print()
            BPNON = 13
            PrintDocument9.Print()
            BPNON = 14
            PrintDocument10.Print()
            BPNON = 15
            PrintDocument11.Print()
            BPNON = 16
            PrintDocument12.Print()
            BPNON = 17
            PrintDocument13.Print()
            BPNON = 18
            PrintDocument14.Print()
            BPNON = 19
            PrintDocument15.Print()
            BPNON = 20
            PrintDocument22.Print()
            BPNON = 21
            PrintDocument16.Print()
            BPNON = 22
            PrintDocument17.Print()
            BPNON = 23
            PrintDocument18.Print()
        End If


        ' Same as JRP 3 or 6, with PrintDocument24 after PrintDocument35, so the body ends at 26.
        If JRP = 9 Then '非定常複合
            BPNON = 5
            PrintDocument4.Print()
            BPNON = 6
            PrintDocument25.Print()
            BPNON = 7
            PrintDocument5.Print()
            BPNON = 8
            PrintDocument6.Print()
            BPNON = 9
            PrintDocument7.Print()
            BPNON = 10
            PrintDocument35.Print()
            BPNON = 11
            PrintDocument24.Print()
            BPNON = 12
            PrintDocument8.Print()
            BPNON = 13
            PrintDocument19.Print()
            BPNON = 14
            PrintDocument9.Print()
            BPNON = 15
            PrintDocument10.Print()
            BPNON = 16
            PrintDocument11.Print()
            BPNON = 17
            PrintDocument12.Print()
            BPNON = 18
            PrintDocument20.Print()
            BPNON = 19
            PrintDocument13.Print()
            BPNON = 20
            PrintDocument21.Print()
            BPNON = 21
            PrintDocument14.Print()
            BPNON = 22
            PrintDocument15.Print()
            BPNON = 23
            PrintDocument22.Print()
            BPNON = 24
            PrintDocument16.Print()
            BPNON = 25
            PrintDocument17.Print()
            BPNON = 26
            PrintDocument18.Print()
        End If


        ' Appendix pages print only when SE(0) is 1. Each inner branch tests JRP again. For a JRP
        ' outside 1 to 9, neither the body nor the appendix prints, and the run stops after page
        ' 4.
        If SE(0) = 1 Then
            ' When SE(6) and SE(7) sum to zero, the appendix has eight documents and leaves out
            ' PrintDocument28. Otherwise the Else part prints nine.
            If SE(6) + SE(7) = 0 Then

                ' Appendix numbering continues from the last body page of the same JRP. JRP 1 or 4
                ' ended at 21, so this starts at 22. The other branches below start at 23, 26, 23,
                ' 24 and 27 for the same reason.
                If JRP = 1 Or JRP = 4 Then
                    BPNON = 22
                    PrintDocument26.Print()
                    BPNON = 23
                    PrintDocument32.Print()
                    BPNON = 24
                    PrintDocument27.Print()
                    BPNON = 25
                    PrintDocument29.Print()
                    BPNON = 26
                    PrintDocument33.Print()
                    BPNON = 27
                    PrintDocument30.Print()
                    BPNON = 28
                    PrintDocument34.Print()
                    BPNON = 29
                    PrintDocument31.Print()
                End If
                If JRP = 2 Or JRP = 5 Then
                    BPNON = 23
                    PrintDocument26.Print()
                    BPNON = 24
                    PrintDocument32.Print()
                    BPNON = 25
                    PrintDocument27.Print()
                    BPNON = 26
                    PrintDocument29.Print()
                    BPNON = 27
                    PrintDocument33.Print()
                    BPNON = 28
                    PrintDocument30.Print()
                    BPNON = 29
                    PrintDocument34.Print()
                    BPNON = 30
                    PrintDocument31.Print()
                End If

                If JRP = 3 Or JRP = 6 Then
                    BPNON = 26
                    PrintDocument26.Print()
                    BPNON = 27
                    PrintDocument32.Print()
                    BPNON = 28
                    PrintDocument27.Print()
                    BPNON = 29
                    PrintDocument29.Print()
                    BPNON = 30
                    PrintDocument33.Print()
                    BPNON = 31
                    PrintDocument30.Print()
                    BPNON = 32
                    PrintDocument34.Print()
                    BPNON = 33
                    PrintDocument31.Print()
                End If

                If JRP = 7 Then
                    BPNON = 23
                    PrintDocument26.Print()
                    BPNON = 24
                    PrintDocument32.Print()
                    BPNON = 25
                    PrintDocument27.Print()
                    BPNON = 26
                    PrintDocument29.Print()
                    BPNON = 27
                    PrintDocument33.Print()
                    BPNON = 28
                    PrintDocument30.Print()
                    BPNON = 29
                    PrintDocument34.Print()
                    BPNON = 30
                    PrintDocument31.Print()
                End If
                If JRP = 8 Then
                    BPNON = 24
                    PrintDocument26.Print()
                    BPNON = 25
                    PrintDocument32.Print()
                    BPNON = 26
                    PrintDocument27.Print()
                    BPNON = 27
                    PrintDocument29.Print()
                    BPNON = 28
                    PrintDocument33.Print()
                    BPNON = 29
                    PrintDocument30.Print()
                    BPNON = 30
                    PrintDocument34.Print()
                    BPNON = 31
                    PrintDocument31.Print()
                End If
                If JRP = 9 Then
                    BPNON = 27
                    PrintDocument26.Print()
                    BPNON = 28
                    PrintDocument32.Print()
                    BPNON = 29
                    PrintDocument27.Print()
                    BPNON = 30
                    PrintDocument29.Print()
                    BPNON = 31
                    PrintDocument33.Print()
                    BPNON = 32
                    PrintDocument30.Print()
                    BPNON = 33
                    PrintDocument34.Print()
                    BPNON = 34
                    PrintDocument31.Print()
                End If

            Else

                ' PrintDocument28 goes after PrintDocument27, and every later number moves up by
                ' one. For example, JRP 2 with SE(0)=1 and SE(6)+SE(7) nonzero gives body pages 5
                ' to 22, then appendix pages 23 to 31, for 31 pages in all.
                If JRP = 1 Or JRP = 4 Then
                    BPNON = 22
                    PrintDocument26.Print()
                    BPNON = 23
                    PrintDocument32.Print()
                    BPNON = 24
                    PrintDocument27.Print()
                    BPNON = 25
                    PrintDocument28.Print()
                    BPNON = 26
                    PrintDocument29.Print()
                    BPNON = 27
                    PrintDocument33.Print()
                    BPNON = 28
                    PrintDocument30.Print()
                    BPNON = 29
                    PrintDocument34.Print()
                    BPNON = 30
                    PrintDocument31.Print()
                End If
                If JRP = 2 Or JRP = 5 Then
                    BPNON = 23
                    PrintDocument26.Print()
                    BPNON = 24
                    PrintDocument32.Print()
                    BPNON = 25
                    PrintDocument27.Print()
                    BPNON = 26
                    PrintDocument28.Print()
                    BPNON = 27
                    PrintDocument29.Print()
                    BPNON = 28
                    PrintDocument33.Print()
                    BPNON = 29
                    PrintDocument30.Print()
                    BPNON = 30
                    PrintDocument34.Print()
                    BPNON = 31
                    PrintDocument31.Print()
                End If

                If JRP = 3 Or JRP = 6 Then
                    BPNON = 26
                    PrintDocument26.Print()
                    BPNON = 27
                    PrintDocument32.Print()
                    BPNON = 28
                    PrintDocument27.Print()
                    BPNON = 29
                    PrintDocument28.Print()
                    BPNON = 30
                    PrintDocument29.Print()
                    BPNON = 31
                    PrintDocument33.Print()
                    BPNON = 32
                    PrintDocument30.Print()
                    BPNON = 33
                    PrintDocument34.Print()
                    BPNON = 34
                    PrintDocument31.Print()
                End If

                If JRP = 7 Then
                    BPNON = 23
                    PrintDocument26.Print()
                    BPNON = 24
                    PrintDocument32.Print()
                    BPNON = 25
                    PrintDocument27.Print()
                    BPNON = 26
                    PrintDocument28.Print()
                    BPNON = 27
                    PrintDocument29.Print()
                    BPNON = 28
                    PrintDocument33.Print()
                    BPNON = 29
                    PrintDocument30.Print()
                    BPNON = 30
                    PrintDocument34.Print()
                    BPNON = 31
                    PrintDocument31.Print()
                End If

                If JRP = 8 Then
                    BPNON = 24
                    PrintDocument26.Print()
                    BPNON = 25
                    PrintDocument32.Print()
                    BPNON = 26
                    PrintDocument27.Print()
                    BPNON = 27
                    PrintDocument28.Print()
                    BPNON = 28
                    PrintDocument29.Print()
                    BPNON = 29
                    PrintDocument33.Print()
                    BPNON = 30
                    PrintDocument30.Print()
                    BPNON = 31
                    PrintDocument34.Print()
                    BPNON = 32
                    PrintDocument31.Print()
                End If

                If JRP = 9 Then
                    BPNON = 27
                    PrintDocument26.Print()
                    BPNON = 28
                    PrintDocument32.Print()
                    BPNON = 29
                    PrintDocument27.Print()
                    BPNON = 30
                    PrintDocument28.Print()
                    BPNON = 31
                    PrintDocument29.Print()
                    BPNON = 32
                    PrintDocument33.Print()
                    BPNON = 33
                    PrintDocument30.Print()
                    BPNON = 34
                    PrintDocument34.Print()
                    BPNON = 35
                    PrintDocument31.Print()
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws the plan outline on the Graphics it is given. It computes the scale first, then draws
    ''' the axes, then each vertex with its index and coordinates. WELL, CENTER and POINT use the
    ''' same origin and scale.
    ''' </summary>
    Private Sub PLAN(ByVal PL As Drawing.Graphics)
        Dim LINEX As Pen       '線

        ' SSCALE must be current before any point is converted. This call also serves the later
        ' WELL, CENTER and POINT drawings.
        GraphicsCALC()
        With PL
            LINEX = New Pen(Color.Black)
            LINEX.DashStyle = Drawing.Drawing2D.DashStyle.DashDot
            ' Both axes overhang the origin by 4 px. The X axis runs PLANX1 px to the right and
            ' the Y axis runs PLANY1 px upward.
            .DrawLine(LINEX, PLANX - 4, PLANY, PLANX + PLANX1, PLANY)       'X軸
            .DrawLine(LINEX, PLANX, PLANY - PLANY1, PLANX, PLANY + 4)       'Y軸
            LINEX.Dispose()
            .DrawString("X", FONTAP, Brushes.Black, PLANX + PLANX1 - 8, PLANY + 8)
            .DrawString("Y", FONTAP, Brushes.Black, PLANX - 12, PLANY - PLANY1 + 8)

            ' Walks the D(5) outline vertices in order. Zero vertices draw nothing, and a single
            ' vertex gets a zero-length edge back to itself.
            For I = 0 To D(5) - 1
                X1 = PLANX + X(0, I) * SSCALE
                ' Screen Y grows downward, so plan Y is subtracted. With PLANX 100, PLANY 400 and
                ' SSCALE 2, the point (10,5) lands at (120,390).
                Y1 = PLANY - Y(0, I) * SSCALE
                ' The last vertex connects back to vertex 0, which closes the polygon.
                If I = D(5) - 1 Then
                    X2 = PLANX + X(0, 0) * SSCALE
                    Y2 = PLANY - Y(0, 0) * SSCALE
                Else
                    X2 = PLANX + X(0, I + 1) * SSCALE
                    Y2 = PLANY - Y(0, I + 1) * SSCALE
                End If
                ' Uses plain concatenation, so the label reads like "1(10,5)", with none of the
                ' leading spaces that Str adds in WELL and POINT.
                TBNO = (I + 1) & "(" & X(0, I) & "," & Y(0, I) & ")"
                .DrawEllipse(Pens.Black, X1 - 3, Y1 - 3, 6, 6)
                .DrawLine(Pens.Black, X1, Y1, X2, Y2)
                .DrawString(TBNO, FONTAP, Brushes.Black, X1, Y1)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Finds the largest outline X and Y and picks a single scale that fits both into PLANSIZEX
    ''' pixels, which keeps the proportions.
    ''' </summary>
    Private Sub GraphicsCALC()
        XMAX = 0
        YMAX = 0
        ' The maxima start at 0, so only positive coordinates raise them.
        For I = 0 To D(5) - 1
            If XMAX < X(0, I) Then XMAX = X(0, I)
            If YMAX < Y(0, I) Then YMAX = Y(0, I)
        Next
        SSCALE = 1
        XSCALE = PLANSIZEX / XMAX
        YSCALE = PLANSIZEX / YMAX
        ' Takes the smaller ratio. With PLANSIZEX 300, XMAX 60 and YMAX 30, the ratios are 5 and
        ' 10, so SSCALE is 5. Then 60 maps to 300 px and 30 maps to 150 px.
        If XSCALE > YSCALE Then
            SSCALE = YSCALE
        Else
            SSCALE = XSCALE
        End If

    End Sub

    ''' <summary>
    ''' Builds a fixed section layout: a centre line at x 380 and a base at y 900, with widths from
    ''' SVIEW(5) and SVIEW(6) and depths from SVIEW(1) to SVIEW(4) and SVIEW(7). It stores the
    ''' result in VIEWX and VIEWY.
    ''' </summary>
    Private Sub GraphicsCALCSUII()
        XMAX = SVIEW(6)
        YMAX = SVIEW(1) + SVIEW(2)
        XSSCALE = 1
        YSSCALE = 1
        ' Unlike GraphicsCALC, the horizontal and vertical scales are separate. SVIEW(6) spans 260
        ' px on each side of the centre, and SVIEW(1)+SVIEW(2) spans 300 px of height.
        XSCALE = 260 / XMAX
        YSCALE = 300 / YMAX
        VIEWX(0) = 380
        VIEWY(0) = 900
        VIEWX(1) = 100
        ' Because XSCALE is 260/SVIEW(6), VIEWX(2) always works out to 120 and VIEWX(7) to 640,
        ' whatever SVIEW(6) holds.
        VIEWX(2) = VIEWX(0) - SVIEW(6) * XSCALE
        VIEWX(3) = 220
        VIEWX(4) = VIEWX(0) - SVIEW(5) * XSCALE
        ' Keeps the inner pair at least 5 px either side of the centre. With SVIEW(6) 20, XSCALE
        ' is 13, and SVIEW(5) 0.2 gives only 2.6 px, so VIEWX(4) becomes 375 and VIEWX(5) becomes
        ' 385.
        If VIEWX(4) > VIEWX(0) - 5 Then VIEWX(4) = VIEWX(0) - 5
        VIEWX(5) = VIEWX(0) + SVIEW(5) * XSCALE
        If VIEWX(5) < VIEWX(0) + 5 Then VIEWX(5) = VIEWX(0) + 5
        VIEWX(6) = 500
        VIEWX(7) = VIEWX(0) + SVIEW(6) * XSCALE
        VIEWX(8) = 640
        VIEWX(9) = 680
        VIEWX(10) = 660
        VIEWX(11) = 700
        VIEWX(12) = 720
        ' Always 900 - 300 = 600. This top line is the origin that the later depths are measured
        ' down from.
        VIEWY(1) = VIEWY(0) - (SVIEW(1) + SVIEW(2)) * YSCALE
        VIEWY(2) = VIEWY(1) + SVIEW(1) * YSCALE
        ' Depths add to the top line. With SVIEW(1) 2 and SVIEW(2) 8, YSCALE is 30. Then SVIEW(3)
        ' 5 puts VIEWY(2) at 660 and VIEWY(3) at 600 + 7*30 = 810.
        VIEWY(3) = VIEWY(1) + (SVIEW(1) + SVIEW(3)) * YSCALE
        VIEWY(4) = VIEWY(1) - 40
        VIEWY(5) = VIEWY(1) + (SVIEW(1) + SVIEW(4)) * YSCALE
        VIEWY(6) = VIEWY(5)
        VIEWY(7) = VIEWY(0) + 40
        VIEWY(8) = VIEWY(1) + SVIEW(7) * YSCALE
    End Sub
    ''' <summary>
    ''' Marks the D(13) points in row 1 of X and Y with 12 px circles and numbered labels, using the
    ''' SSCALE and origin left by PLAN.
    ''' </summary>
    Private Sub WELL(ByVal WL As Drawing.Graphics)

        With WL
            For I = 0 To D(13) - 1
                X1 = PLANX + X(1, I) * SSCALE
                Y1 = PLANY - Y(1, I) * SSCALE
                .DrawEllipse(Pens.Black, X1 - 6, Y1 - 6, 12, 12)
                ' A point with Y = 0 sits on the X axis line, so its label goes 16 px above the
                ' point instead of 8.
                If Y(1, I) = 0 Then
                    Y2 = Y1 - 16
                Else
                    Y2 = Y1 - 8
                End If
                ' Str keeps a leading space for the sign of non-negative numbers, so a label reads
                ' like "No. 1 ( 10, 5)".
                TBNO = "No." & Str(I + 1) & " (" & Str(X(1, I)) & "," & Str(Y(1, I)) & ")"
                .DrawString(TBNO, FONTAP, Brushes.Black, X1 + 4, Y2)
            Next
            ' A legend, drawn once below the right end of the X axis, that labels these circles as
            ' well positions.
            .DrawString("○No.XX:ウエル位置", FONTAP, Brushes.Black, PLANX + PLANX1 - 150, PLANY + 28)
        End With
    End Sub


    ''' <summary>
    ''' Draws a 16 px X-shaped mark at the planned drainage point, scaled like the outline.
    ''' </summary>
    Private Sub CENTER(ByVal CE As Drawing.Graphics)

        With CE
            X1 = PLANX + Z(1) * SSCALE
            Y1 = PLANY - Z(2) * SSCALE
            .DrawLine(Pens.Black, X1 - 8, Y1 + 8, X1 + 8, Y1 - 8)
            .DrawLine(Pens.Black, X1 - 8, Y1 - 8, X1 + 8, Y1 + 8)
            ' The mark is placed from Z(1) and Z(2), but the text prints PR(71) and PR(72). The
            ' label matches the mark only while these hold the same coordinates.
            TBNO = "Ｐ：排水計画位置 (" & PR(71) & "," & PR(72) & ")"
            .DrawString(TBNO, FONTAP, Brushes.Black, X1, Y1 - 24)
        End With
    End Sub

    ''' <summary>
    ''' Same drawing as WELL, but for the D(16) points in row 2 of X and Y, and with no legend.
    ''' </summary>
    Private Sub POINT(ByVal PT As Drawing.Graphics)

        With PT
            For I = 0 To D(16) - 1
                X1 = PLANX + X(2, I) * SSCALE
                Y1 = PLANY - Y(2, I) * SSCALE
                .DrawEllipse(Pens.Black, X1 - 6, Y1 - 6, 12, 12)
                ' As in WELL, a label on the X axis is lifted 16 px instead of 8.
                If Y(2, I) = 0 Then
                    Y2 = Y1 - 16
                Else
                    Y2 = Y1 - 8
                End If
                TBNO = "No." & Str(I + 1) & " (" & Str(X(2, I)) & "," & Str(Y(2, I)) & ")"
                .DrawString(TBNO, FONTAP, Brushes.Black, X1 + 4, Y2)
            Next
        End With
    End Sub


End Class
