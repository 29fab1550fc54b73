Imports System.Drawing.Printing
Imports System.IO

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The page frame, drawn when WAKUSEN = 1.
    ''' </summary>
    Private Sub PrintArea(ByVal g As System.Drawing.Graphics)
        ' 枠線有り (Button6) = 1; 2 leaves the page without a frame.
        If WAKUSEN = 1 Then
            g.DrawRectangle(Pens.Black, XXTOP, YYTOP, XXWIDTH, YYHEIGHT)
        End If
    End Sub

    ''' <summary>
    ''' The date stamp, set by the A group of controls.
    ''' </summary>
    Private Sub DateTime(ByVal g As System.Drawing.Graphics)
        ' The twin of PageNomber: same corners, offsets, underline and box, with FONTA.
        With g
            Dim DAX As Integer
            Dim DAY As Integer
            Dim STRINGAX As String
            Dim SF As StringFormat
            If CheckBoxAS.Checked = True Then
                AXXX = CInt(NumericUpDownAX.Text)
                AYYY = CInt(NumericUpDownAY.Text)
            Else
                AXXX = 0
                AYYY = 0
            End If

            If CheckBoxA.Checked = True Then     '日付を入れるか
                ' An empty format takes the first one of the list.
                If ComboBoxA1.Text = "" Then
                    STRINGAX = Format(DateTimePickerA.Value, "yyyy年M月dd日")
                Else
                    STRINGAX = Format(DateTimePickerA.Value, ComboBoxA1.Text)
                End If
                ' An empty position is drawn as 右上, as PageNomber does.
                Select Case ComboBoxA2.Text
                    Case "左上", "左下"
                        DAX = XXTOP + AXXX
                        SF = stringFormat03
                    Case Else
                        DAX = PAPERSIZEWIDTH - XXBOTTOM + AXXX
                        SF = stringFormat02
                End Select
                Select Case ComboBoxA2.Text
                    Case "右下", "左下"
                        DAY = YYTOP + YYHEIGHT + .MeasureString(STRINGAX, FONTA).Height * 2 - 10 + AYYY
                    Case Else
                        DAY = YYTOP - .MeasureString(STRINGAX, FONTA).Height * 2 + 10 + AYYY
                End Select
                .DrawString(STRINGAX, FONTA, Brushes.Black, DAX, DAY, SF)
                ' Right positions end the text at x, so underline and box start one width left.
                If SF Is stringFormat02 Then DAX = DAX - .MeasureString(STRINGAX, FONTA).Width
                If CheckBoxAU.Checked = True Then
                    .DrawLine(Pens.Black, DAX, DAY + .MeasureString(STRINGAX, FONTA).Height, DAX + .MeasureString(STRINGAX, FONTA).Width, DAY + .MeasureString(STRINGAX, FONTA).Height)
                End If
                If CheckBoxAB.Checked = True Then
                    .DrawRectangle(Pens.Black, DAX, DAY, .MeasureString(STRINGAX, FONTA).Width, .MeasureString(STRINGAX, FONTA).Height)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' The common parts of the 模式図 on page 1.
    ''' </summary>
    Private Sub VIEW(ByVal g As System.Drawing.Graphics)
        ' The figure sits between the table (bottom at most 684) and the caption at 1056:
        ' ground at 740, initial water level at 780, the well at x 396 and its drawdown.
        Dim DASH As New Pen(Color.Black)
        DASH.DashStyle = Drawing.Drawing2D.DashStyle.Dash
        With g
            .DrawLine(Pens.Black, 132, 740, 660, 740)
            .DrawString("GL", FONTAP, Brushes.Black, 136, 720)
            .DrawLine(DASH, 132, 780, 660, 780)
            .DrawString("▽初期水位", FONTAP, Brushes.Black, 136, 760)
            .DrawLine(Pens.Black, 132, 780, 388, 840)
            .DrawLine(Pens.Black, 660, 780, 404, 840)
            .DrawRectangle(Pens.Black, 388, 720, 16, 240)
            .DrawString("rw", FONTAP, Brushes.Black, 410, 940)
            .DrawLine(Pens.Black, 460, 780, 460, 840)
            .DrawString("Ｓ", FONTAP, Brushes.Black, 464, 800)
            .DrawLine(Pens.Black, 404, 900, 404, 960)
            .DrawString("FL", FONTAP, Brushes.Black, 340, 920)
            .DrawLine(Pens.Black, 132, 1000, 660, 1000)
        End With
        DASH.Dispose()
    End Sub

    ''' <summary>
    ''' The 模式図 of a confined aquifer.
    ''' </summary>
    Private Sub HIATU(ByVal g As System.Drawing.Graphics)
        ' The confined aquifer lies under an impermeable top at 860; B is its thickness.
        With g
            .DrawLine(Pens.Black, 132, 860, 660, 860)
            .DrawString("被圧帯水層", FONTAP, Brushes.Black, 160, 920)
            .DrawLine(Pens.Black, 600, 860, 600, 1000)
            .DrawString("Ｂ", FONTAP, Brushes.Black, 604, 920)
            .DrawLine(Pens.Black, 640, 780, 640, 1000)
            .DrawString("Ｈ", FONTAP, Brushes.Black, 644, 880)
        End With
    End Sub

    ''' <summary>
    ''' The 模式図 of an unconfined aquifer.
    ''' </summary>
    Private Sub FUATU(ByVal g As System.Drawing.Graphics)
        ' The unconfined aquifer reaches from the water level down to its bottom at 1000.
        With g
            .DrawString("不圧帯水層", FONTAP, Brushes.Black, 160, 920)
            .DrawLine(Pens.Black, 640, 780, 640, 1000)
            .DrawString("Ｈ", FONTAP, Brushes.Black, 644, 880)
        End With
    End Sub

    ''' <summary>
    ''' The frame of the drawdown table.
    ''' </summary>
    Private Sub SUIIHYOU(ByVal g As System.Drawing.Graphics)
        ' The caller prints the values; this draws the grid, header and the item, symbol and
        ' unit of each row, in page 1's table style.
        Dim ITEM() As String
        Dim SYM() As String
        If D(0) = 1 And SISUI = 1 Then
            ITEM = New String() {"影響半径", "見かけの影響半径", "仮想井戸半径", "帯水層厚", "計画水位", "必要水位降下量"}
            SYM = New String() {"R", "R'", "r", "Ｈ", "Ｓ", "SD"}
        Else
            ITEM = New String() {"影響半径", "仮想井戸半径", "帯水層厚", "計画水位", "必要水位降下量"}
            SYM = New String() {"R", "r", "Ｈ", "Ｓ", "SD"}
        End If
        With g
            .DrawString("項　　　　　　　　 目", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, LINEY(3), stringFormat01)
            .DrawString("記号", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, LINEY(3), stringFormat01)
            .DrawString("単位", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, LINEY(3), stringFormat01)
            .DrawString("数　 　 値", FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, LINEY(3), stringFormat01)
            For I = 0 To ITEM.Length - 1
                .DrawString(ITEM(I), FONTAP, Brushes.Black, LINEX(1) + 8, LINEY(4) + 32 * I)
                .DrawString(SYM(I), FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, LINEY(4) + 32 * I, stringFormat01)
                .DrawString("ｍ", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, LINEY(4) + 32 * I, stringFormat01)
            Next
            ' Header and rows at a pitch of 32: 5 rows end at LINEY(2), 6 rows one pitch lower.
            J3 = LINEY(2) + 32 * (ITEM.Length - 5)
            For I = LINEY(1) To J3 Step 32
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(5), I)
            Next
            For I = 1 To 5
                .DrawLine(Pens.Black, LINEX(I), LINEY(1), LINEX(I), J3)
            Next
        End With
    End Sub

    ''' <summary>
    ''' The drawdown section laid out by GraphicsCALCSUII.
    ''' </summary>
    Private Sub SUII(ByVal g As System.Drawing.Graphics)
        ' Ground, initial level, the cone from ±R down to the well at ±r, the planned level S,
        ' the aquifer bottom and the well, with the R, S, SD, H and 2r dimensions (PTEXT(17..21)).
        Dim DASH As New Pen(Color.Black)
        DASH.DashStyle = Drawing.Drawing2D.DashStyle.Dash
        With g
            .DrawLine(Pens.Black, VIEWX(1), VIEWY(1), VIEWX(10), VIEWY(1))
            .DrawString("GL", FONTAP, Brushes.Black, VIEWX(1), VIEWY(1) - 20)
            .DrawLine(DASH, VIEWX(1), VIEWY(2), VIEWX(10), VIEWY(2))
            .DrawLine(Pens.Black, VIEWX(2), VIEWY(2), VIEWX(4), VIEWY(5))
            .DrawLine(Pens.Black, VIEWX(7), VIEWY(2), VIEWX(5), VIEWY(6))
            .DrawLine(DASH, VIEWX(3), VIEWY(3), VIEWX(6), VIEWY(3))
            .DrawLine(Pens.Black, VIEWX(1), VIEWY(0), VIEWX(10), VIEWY(0))
            .DrawLine(Pens.Black, VIEWX(4), VIEWY(1), VIEWX(4), VIEWY(8))
            .DrawLine(Pens.Black, VIEWX(5), VIEWY(1), VIEWX(5), VIEWY(8))
            .DrawLine(Pens.Black, VIEWX(4), VIEWY(8), VIEWX(5), VIEWY(8))
            .DrawLine(Pens.Black, VIEWX(0), VIEWY(4), VIEWX(7), VIEWY(4))
            .DrawString(PTEXT(17), FONTAP, Brushes.Black, (VIEWX(0) + VIEWX(7)) / 2, VIEWY(4) - 20, stringFormat01)
            .DrawLine(Pens.Black, VIEWX(4), VIEWY(7), VIEWX(5), VIEWY(7))
            .DrawString(PTEXT(21), FONTAP, Brushes.Black, VIEWX(0), VIEWY(7) + 4, stringFormat01)
            .DrawLine(Pens.Black, VIEWX(8), VIEWY(2), VIEWX(8), VIEWY(3))
            .DrawString(PTEXT(18), FONTAP, Brushes.Black, VIEWX(8) - 4, (VIEWY(2) + VIEWY(3)) / 2, stringFormat02)
            .DrawLine(Pens.Black, VIEWX(9), VIEWY(2), VIEWX(9), VIEWY(5))
            .DrawString(PTEXT(19), FONTAP, Brushes.Black, VIEWX(12), (VIEWY(2) + VIEWY(5)) / 2)
            .DrawLine(Pens.Black, VIEWX(11), VIEWY(2), VIEWX(11), VIEWY(0))
            .DrawString(PTEXT(20), FONTAP, Brushes.Black, VIEWX(12), (VIEWY(5) + VIEWY(0)) / 2)
        End With
        DASH.Dispose()
    End Sub

    ''' <summary>
    ''' The figure file GRAPPATH at PLANX, PLANY.
    ''' </summary>
    Private Sub VIEW1(ByVal g As System.Drawing.Graphics)
        ' The figures ship beside the program; started elsewhere, the page goes without one.
        ' The file is opened as a stream: the path is built with "\", which the file functions
        ' accept here, and Image.FromFile would hand on to the image library as it is.
        If File.Exists(GRAPPATH) Then
            Dim FS As FileStream = File.OpenRead(GRAPPATH)
            Dim FIG As Image = Image.FromStream(FS)
            g.DrawImage(FIG, PLANX, PLANY)
            FIG.Dispose()
            FS.Close()
        End If
    End Sub

    ''' <summary>
    ''' The virtual-well circle.
    ''' </summary>
    Private Sub WELLRADIUS(ByVal g As System.Drawing.Graphics)
        ' The adopted radius D(10) round the centroid D(21), D(22), on PLAN's scale, with the
        ' centre marked in CENTER's style.
        With g
            X1 = PLANX + D(21) * SSCALE
            Y1 = PLANY - D(22) * SSCALE
            .DrawEllipse(Pens.Black, CSng(X1 - D(10) * SSCALE), CSng(Y1 - D(10) * SSCALE), CSng(D(10) * SSCALE * 2), CSng(D(10) * SSCALE * 2))
            .DrawLine(Pens.Black, X1 - 8, Y1 + 8, X1 + 8, Y1 - 8)
            .DrawLine(Pens.Black, X1 - 8, Y1 - 8, X1 + 8, Y1 + 8)
            TBNO = "Ｏ：仮想井戸中心 (" & PR(708) & "," & PR(709) & ")"
            .DrawString(TBNO, FONTAP, Brushes.Black, X1, Y1 - 24)
        End With
    End Sub

    ''' <summary>
    ''' The well figure below 必要な水位低下が得られる.
    ''' </summary>
    Private Sub WELLVIEW(ByVal g As System.Drawing.Graphics)
        ' The plan of the wells in the room left below Y5, sized as page 2-7 sizes its plan.
        PLANY1 = 1020 - Y5 - 40
        If PLANY1 < 100 Then Exit Sub
        If PLANY1 > 600 Then
            PLANY1 = 600 : PLANX1 = 500
            PLANSIZEX = 450
            PLANSIZEY = 450
        Else
            PLANX1 = CInt(500 * PLANY1 / 600)
            PLANSIZEX = CInt(450 * PLANY1 / 600)
            PLANSIZEY = CInt(450 * PLANY1 / 600)
        End If
        PLANX = 200 : PLANY = 1020
        PLAN(g)
        WELL(g)
    End Sub

    ''' <summary>
    ''' Re-applies the page and frame settings and refreshes the preview.
    ''' </summary>
    Private Sub PageSet()
        ' The preview draws its document again, so the frame, date, page number and footer
        ' follow the current choices.
        PrintPreviewControl1.InvalidatePreview()
    End Sub

End Class
