Partial Public Class Form12
    Inherits System.Windows.Forms.Form

#Region "フォームロード"
    Private Sub Form12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When NEWF is 999 the handler returns before the picture box and text boxes are cleared
        ' and before savefile is opened, so no variable is reloaded from the file.
        If NEWF = 999 Then Exit Sub

        PictureBoxCls()

        '読込開始（データファイル読込）
        filenum = FreeFile()
        ' The file is opened in Random mode, so every FileGet below reads a fixed 1-based record
        ' number, and the reads may come in any order. Each target variable must have the same
        ' type and length that was used when the record was written, or the bytes land in the
        ' wrong shape. FreeFile returns the next unused number, which is why it is taken right
        ' before this open.
        FileOpen(filenum, savefile, OpenMode.Random)


        FileGet(filenum, TITLE, 1L)     'タイトル 
        FileGet(filenum, PONP, 2L)      'ポンプ口径
        FileGet(filenum, SISUI, 319L)    '試験 上段に水位条件選択
        FileGet(filenum, KEISU(12), 320L)   '井戸係数算定法選択
        FileGet(filenum, KEISU(13), 321L)   '帯水層係数算定法選択
        FileGet(filenum, KEISU(14), 322L)   '水利権算定法選択
        FileGet(filenum, EIKYOUR, 323L)  '水位低下量の影響半径選択
        FileGet(filenum, MIKAKER, 324L) '水位低下量の影響半径算定値
        FileGet(filenum, MIKAKE, 325L) '任意の水位低下量

        Text = "任意位置での水位低下量 （" & FilenameDir & "）"



        '試験の Index
        '上段に水位条件
        For I = 0 To 10
            ' D(0) to D(10) come from records 3 to 13.
            J = I + 3
            FileGet(filenum, D(I), J)
        Next

        '観測孔諸元
        J = 14
        For I = 0 To 11
            FileGet(filenum, X(0, I), J)  '観側孔の水中表面積(平均流速の計算用）
            FileGet(filenum, Y(0, I), J + 1) '観側孔のケーシングの内径(平均流速の計算用）
            J = J + 2
        Next


        '試験の Index
        '下段に試験概要
        For I = 0 To 11
            ' C(0) to C(11) come from records 38 to 49.
            J = I + 38
            FileGet(filenum, C(I), J)
        Next

        '試験の Index
        '最適関数の諸定数その他
        For I = 0 To 13
            ' U(0) to U(13) come from records 50 to 63.
            J = I + 50
            FileGet(filenum, U(I), J)
        Next

        '試験の Index
        '第１８回～３９回
        For I = 11 To 15
            ' D(11) to D(15) come from records 64 to 68, directly after the U block.
            J = I + 53
            FileGet(filenum, D(I), J)
        Next


        '平均流速の計算
        J = 720
        For I = 0 To 39
            FileGet(filenum, X(1, I), J)  '観側孔の水中表面積(平均流速の計算用）
            FileGet(filenum, Y(1, I), J + 1) '観側孔のケーシングの内径(平均流速の計算用）
            J = J + 2
        Next
        ' D(16) is the number of water-level rows the display fills on both tabs. It comes from
        ' record 93, apart from the D(11) to D(15) block.
        FileGet(filenum, D(16), 93L)
        ' The check points X(2,·)/Y(2,·) (records 94 to 117), which GraphicsCALC draws.
        J = 94
        For I = 0 To 11
            FileGet(filenum, X(2, I), J)
            FileGet(filenum, Y(2, I), J + 1)
            J = J + 2
        Next
        FileGet(filenum, D(21), 708L)
        FileGet(filenum, D(22), 709L)

        '試験の Index
        '動水位測定（データ入力）
        For I = 12 To 32
            ' C(12) to C(32) come from records 118 to 138; C(34) sits apart at record 199.
            J = I + 106
            FileGet(filenum, C(I), J)
        Next
        FileGet(filenum, C(34), 199L)

        '試験の Index
        '動水位測定（水位測定結果）
        J = 200
        ' F(I, I1) comes from record 200 + 4*I + I1. So F(0,0) is record 200, F(2,3) is record 211
        ' and F(11,3) is record 247; record 248 onwards belongs to U.
        For I = 0 To 11
            For I1 = 0 To 3
                FileGet(filenum, F(I, I1), J)
                J = J + 1
            Next
        Next


        '試験の Index
        '動水位測定（最適関数の諸定数その他）
        For I = 14 To 36
            ' U(14) to U(36) come from records 248 to 270, directly after the F block; U(37) sits
            ' apart at record 331.
            J = I + 234
            FileGet(filenum, U(I), J)
        Next
        FileGet(filenum, U(37), 331L)

        '試験の Index
        '回復水位測定（水位測定結果）
        J = 332
        For I = 0 To 11
            For I1 = 0 To 3
                FileGet(filenum, H(I, I1), J)
                J = J + 1
            Next
        Next

        '試験の Index
        '動水位測定（流量測定結果）
        J = 600
        ' W(1,0) to W(1,39) come from records 600 to 639.
        For I = 0 To 39
            FileGet(filenum, W(1, I), J)
            J = J + 1
        Next


        ' Each value from here on is a single record at a fixed number. Changing a number here
        ' without changing the writer shifts the value into a different field.
        FileGet(filenum, SE(0), 140L)           '任意の計算対象地点
        FileGet(filenum, MODEL, 290L)        '若い井戸番号
        FileGet(filenum, IDO, 291L)            '若い井戸緯度
        FileGet(filenum, FUTO, 292L)        '若い井戸経度
        FileGet(filenum, NAISUI, 293L)      '若い井戸孔内水位
        FileGet(filenum, SOKO, 294L)          '若い井戸設置地盤高
        FileGet(filenum, LL, 295L)                '若い井戸揚水量
        FileGet(filenum, GKAN, 296L)        '若い井戸試験水位低下量
        FileGet(filenum, RAMDA1, 297L)      '若い井戸透水係数
        FileGet(filenum, RAMDA2, 298L)      '若い井戸貯留係数
        FileGet(filenum, TEKIYOU, 299L)   '若い井戸井戸定数の適用範囲
        FileGet(filenum, TIKA, 300L)            '若い井戸井戸定数
        FileGet(filenum, GUN, 301L)              '若い井戸帯水層定数
        FileGet(filenum, TOUSUI, 302L)       '若い井戸帯水層厚
        FileGet(filenum, KANZAN, 303L)       '若い井戸完全井・不完全井の判定
        FileGet(filenum, CQW, 315L)             '若い井戸単位時間・水位低下量当たり揚水量
        FileGet(filenum, SYUSEI, 316L)       '若い井戸任意の円周


        '井戸形状
        FileGet(filenum, T(14), 380L)        'ケーシング内径
        FileGet(filenum, T(15), 381L)       '芯管内径
        FileGet(filenum, T(16), 382L)       'ポンプの設置深度

        'フィルター諸元
        FileGet(filenum, T(12), 396L)
        ' The T index and the record number do not move in step: T(12) is record 396, while T(17)
        ' to T(19) are records 397 to 399.
        FileGet(filenum, T(17), 397L)
        FileGet(filenum, T(18), 398L)
        FileGet(filenum, T(19), 399L)

        ' The file is closed once every record is read. Everything after this works only on the
        ' values already held in the variables.
        FileClose(filenum)

        ' Only D(0) = 1 keeps the first tab enabled. The values 2, 3 and any other value disable
        ' the first tab and select the second, even though D(0) = 3 also fills the first tab's
        ' boxes below.
        If D(0) = 1 Then
            TabPage1202.Enabled = False
            TabControl11201.SelectedIndex = 0
        Else
            TabPage1201.Enabled = False
            TabControl11201.SelectedIndex = 1
        End If

        ' This runs after the tab choice and before the fill. Boxes for rows past the D(16)
        ' cutoff, or for a section that D(0) does not select, keep whatever state TextBoxCls
        ' leaves them in.
        TextBoxCls()
        '上段に水位条件
        If D(0) = 1 Or D(0) = 3 Then
            ' "###,##0.000" gives a thousands separator and three decimals, so 1234.5 shows as
            ' "1,234.500". The separator and the decimal mark follow the current culture.
            TextBox1201.Text = Format$(C(34), "###,##0.000")  '試験時間
            ' "#0" shows a rounded whole number with at least one digit, so 3.6 shows as "4" and 0
            ' shows as "0".
            TextBox1202.Text = Format$(F(0, 0), "#0")               '試験の Index
            TextBox1203.Text = Format$(F(0, 1), "###,##0.000") '深度
            TextBox1204.Text = Format$(F(0, 2), "###,##0.000") '深度
            TextBox1205.Text = Format$(F(0, 3), "###,##0.000") 'スライド量

            ' Row 0 is always filled, and each further row k is filled only while D(16) is not k,
            ' so D(16) = 4 fills rows 0 to 3. A value of 0 or 1 fills row 0 only, and 12 and above
            ' never stops the chain, so all 12 rows are shown.
            If D(16) > 1 Then
                TextBox1206.Text = Format$(F(1, 0), "#0")               '試験の Index
                TextBox1207.Text = Format$(F(1, 1), "###,##0.000") '深度
                TextBox1208.Text = Format$(F(1, 2), "###,##0.000") '深度
                TextBox1209.Text = Format$(F(1, 3), "###,##0.000") 'スライド量

                If D(16) <> 2 Then
                    TextBox1210.Text = Format$(F(2, 0), "#0")               '試験の Index
                    TextBox1211.Text = Format$(F(2, 1), "###,##0.000") '深度
                    TextBox1212.Text = Format$(F(2, 2), "###,##0.000") '深度
                    TextBox1213.Text = Format$(F(2, 3), "###,##0.000") 'スライド量

                    If D(16) <> 3 Then
                        TextBox1214.Text = Format$(F(3, 0), "#0")               '試験の Index
                        TextBox1215.Text = Format$(F(3, 1), "###,##0.000") '深度
                        TextBox1216.Text = Format$(F(3, 2), "###,##0.000") '深度
                        TextBox1217.Text = Format$(F(3, 3), "###,##0.000") 'スライド量

                        If D(16) <> 4 Then
                            TextBox1218.Text = Format$(F(4, 0), "#0")               '試験の Index
                            TextBox1219.Text = Format$(F(4, 1), "###,##0.000") '深度
                            TextBox1220.Text = Format$(F(4, 2), "###,##0.000") '深度
                            TextBox1221.Text = Format$(F(4, 3), "###,##0.000") 'スライド量

                            If D(16) <> 5 Then
                                TextBox1222.Text = Format$(F(5, 0), "#0")               '試験の Index
                                TextBox1223.Text = Format$(F(5, 1), "###,##0.000") '深度
                                TextBox1224.Text = Format$(F(5, 2), "###,##0.000") '深度
                                TextBox1225.Text = Format$(F(5, 3), "###,##0.000") 'スライド量

                                If D(16) <> 6 Then
                                    TextBox1226.Text = Format$(F(6, 0), "#0")               '試験の Index
                                    TextBox1227.Text = Format$(F(6, 1), "###,##0.000") '深度
                                    TextBox1228.Text = Format$(F(6, 2), "###,##0.000") '深度
                                    TextBox1229.Text = Format$(F(6, 3), "###,##0.000") 'スライド量

                                    If D(16) <> 7 Then
                                        TextBox1230.Text = Format$(F(7, 0), "#0")               '試験の Index
                                        TextBox1231.Text = Format$(F(7, 1), "###,##0.000") '深度
                                        TextBox1232.Text = Format$(F(7, 2), "###,##0.000") '深度
                                        TextBox1233.Text = Format$(F(7, 3), "###,##0.000") 'スライド量

                                        If D(16) <> 8 Then
                                            TextBox1234.Text = Format$(F(8, 0), "#0")               '試験の Index
                                            TextBox1235.Text = Format$(F(8, 1), "###,##0.000") '深度
                                            TextBox1236.Text = Format$(F(8, 2), "###,##0.000") '深度
                                            TextBox1237.Text = Format$(F(8, 3), "###,##0.000") 'スライド量

                                            If D(16) <> 9 Then
                                                TextBox1238.Text = Format$(F(9, 0), "#0")               '試験の Index
                                                TextBox1239.Text = Format$(F(9, 1), "###,##0.000") '深度
                                                TextBox1240.Text = Format$(F(9, 2), "###,##0.000") '深度
                                                TextBox1241.Text = Format$(F(9, 3), "###,##0.000") 'スライド量

                                                If D(16) <> 10 Then
                                                    TextBox1242.Text = Format$(F(10, 0), "#0")               '試験の Index
                                                    TextBox1243.Text = Format$(F(10, 1), "###,##0.000") '深度
                                                    TextBox1244.Text = Format$(F(10, 2), "###,##0.000") '深度
                                                    TextBox1245.Text = Format$(F(10, 3), "###,##0.000") 'スライド量

                                                    If D(16) <> 11 Then
                                                        TextBox1246.Text = Format$(F(11, 0), "#0")               '試験の Index
                                                        TextBox1247.Text = Format$(F(11, 1), "###,##0.000") '深度
                                                        TextBox1248.Text = Format$(F(11, 2), "###,##0.000") '深度
                                                        TextBox1249.Text = Format$(F(11, 3), "###,##0.000") 'スライド量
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

        End If

        '下段に試験概要
        If D(0) = 2 Or D(0) = 3 Then
            TextBox1250.Text = Format$(U(37), "###,##0.000")  '試験時間
            TextBox1251.Text = Format$(H(0, 0), "#0")               '試験の Index
            TextBox1252.Text = Format$(H(0, 1), "###,##0.000") '深度
            TextBox1253.Text = Format$(H(0, 2), "###,##0.000") '深度
            TextBox1254.Text = Format$(H(0, 3), "###,##0.000") 'スライド量

            ' The same row cutoff as the upper section, applied to the H rows: D(16) = 0 or 1 shows
            ' only row 0, and D(16) = 12 or more shows rows 0 to 11.
            If D(16) > 1 Then
                TextBox1255.Text = Format$(H(1, 0), "#0")               '試験の Index
                TextBox1256.Text = Format$(H(1, 1), "###,##0.000") '深度
                TextBox1257.Text = Format$(H(1, 2), "###,##0.000") '深度
                TextBox1258.Text = Format$(H(1, 3), "###,##0.000") 'スライド量

                If D(16) <> 2 Then
                    TextBox1259.Text = Format$(H(2, 0), "#0")               '試験の Index
                    TextBox1260.Text = Format$(H(2, 1), "###,##0.000") '深度
                    TextBox1261.Text = Format$(H(2, 2), "###,##0.000") '深度
                    TextBox1262.Text = Format$(H(2, 3), "###,##0.000") 'スライド量

                    If D(16) <> 3 Then
                        TextBox1263.Text = Format$(H(3, 0), "#0")               '試験の Index
                        TextBox1264.Text = Format$(H(3, 1), "###,##0.000") '深度
                        TextBox1265.Text = Format$(H(3, 2), "###,##0.000") '深度
                        TextBox1266.Text = Format$(H(3, 3), "###,##0.000") 'スライド量

                        If D(16) <> 4 Then
                            TextBox1267.Text = Format$(H(4, 0), "#0")               '試験の Index
                            TextBox1268.Text = Format$(H(4, 1), "###,##0.000") '深度
                            TextBox1269.Text = Format$(H(4, 2), "###,##0.000") '深度
                            TextBox1270.Text = Format$(H(4, 3), "###,##0.000") 'スライド量

                            If D(16) <> 5 Then
                                TextBox1271.Text = Format$(H(5, 0), "#0")               '試験の Index
                                TextBox1272.Text = Format$(H(5, 1), "###,##0.000") '深度
                                TextBox1273.Text = Format$(H(5, 2), "###,##0.000") '深度
                                TextBox1274.Text = Format$(H(5, 3), "###,##0.000") 'スライド量

                                If D(16) <> 6 Then
                                    TextBox1275.Text = Format$(H(6, 0), "#0")               '試験の Index
                                    TextBox1276.Text = Format$(H(6, 1), "###,##0.000") '深度
                                    TextBox1277.Text = Format$(H(6, 2), "###,##0.000") '深度
                                    TextBox1278.Text = Format$(H(6, 3), "###,##0.000") 'スライド量

                                    If D(16) <> 7 Then
                                        TextBox1279.Text = Format$(H(7, 0), "#0")               '試験の Index
                                        TextBox1280.Text = Format$(H(7, 1), "###,##0.000") '深度
                                        TextBox1281.Text = Format$(H(7, 2), "###,##0.000") '深度
                                        TextBox1282.Text = Format$(H(7, 3), "###,##0.000") 'スライド量

                                        If D(16) <> 8 Then
                                            TextBox1283.Text = Format$(H(8, 0), "#0")               '試験の Index
                                            TextBox1284.Text = Format$(H(8, 1), "###,##0.000") '深度
                                            TextBox1285.Text = Format$(H(8, 2), "###,##0.000") '深度
                                            TextBox1286.Text = Format$(H(8, 3), "###,##0.000") 'スライド量

                                            If D(16) <> 9 Then
                                                TextBox1287.Text = Format$(H(9, 0), "#0")               '試験の Index
                                                TextBox1288.Text = Format$(H(9, 1), "###,##0.000") '深度
                                                TextBox1289.Text = Format$(H(9, 2), "###,##0.000") '深度
                                                TextBox1290.Text = Format$(H(9, 3), "###,##0.000") 'スライド量

                                                If D(16) <> 10 Then
                                                    TextBox1291.Text = Format$(H(10, 0), "#0")               '試験の Index
                                                    TextBox1292.Text = Format$(H(10, 1), "###,##0.000") '深度
                                                    TextBox1293.Text = Format$(H(10, 2), "###,##0.000") '深度
                                                    TextBox1294.Text = Format$(H(10, 3), "###,##0.000") 'スライド量

                                                    If D(16) <> 11 Then
                                                        TextBox1295.Text = Format$(H(11, 0), "#0")               '試験の Index
                                                        TextBox1296.Text = Format$(H(11, 1), "###,##0.000") '深度
                                                        TextBox1297.Text = Format$(H(11, 2), "###,##0.000") '深度
                                                        TextBox1298.Text = Format$(H(11, 3), "###,##0.000") 'スライド量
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

        End If

    End Sub
#End Region

#Region "再計算・（任意位置での地下水位低下量）"
    ''' <summary>
    ''' This handler does not reopen savefile. The calculation sees the values loaded in
    ''' Form12_Load, unless they have been changed elsewhere since.
    ''' </summary>
    Private Sub Button1203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1203.Click
        TextBoxCls()
        ' Refresh repaints the picture box at once, before GraphicsCALC draws, rather than waiting
        ' for a later paint message.
        PictureBox1201.Refresh()

        GraphicsCALC()

        ' With D(0) = 3 both routines run, FORM12TEIZYOU first and FORM12HITEIZYOU second. With
        ' any value other than 1, 2 or 3 neither runs, and only what GraphicsCALC produced
        ' remains.
        If D(0) = 1 Or D(0) = 3 Then FORM12TEIZYOU()
        If D(0) = 2 Or D(0) = 3 Then FORM12HITEIZYOU()

    End Sub
#End Region

#Region "表示の初期化"
    ''' <summary>
    ''' Clears the result boxes TextBox1201 to 1298 on both pages. TextBox1 is the zoom caption and
    ''' stays.
    ''' </summary>
    Private Sub TextBoxCls()
        For Each page As TabPage In TabControl11201.TabPages
            For Each ctl As Control In page.Controls
                If TypeOf ctl Is TextBox Then ctl.Text = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears PictureBox1201 to a white bitmap of its size.
    ''' </summary>
    Private Sub PictureBoxCls()
        PictureBox1201.Image = New Bitmap(PictureBox1201.Width, PictureBox1201.Height)
        Dim g As Graphics = Graphics.FromImage(PictureBox1201.Image)
        g.Clear(Color.White)
        g.Dispose()
        PictureBox1201.Refresh()
    End Sub

    ''' <summary>
    ''' Computes the scale and draws the outline, wells and check points into PictureBox1201.
    ''' </summary>
    Private Sub GraphicsCALC()
        ' The zoom multiplies the picture box's designer size (295 × 370); 自動 (Val 0) fits it.
        Dim ZOOM As Double = Val(ComboBox6.Text) / 100
        If ZOOM = 0 Then ZOOM = 1
        PictureBox1201.Image = New Bitmap(CInt(295 * ZOOM), CInt(370 * ZOOM))
        PictureBox1201.Size = PictureBox1201.Image.Size
        PLANX = 20 : PLANY = PictureBox1201.Height - 20
        PLANSIZEX = PictureBox1201.Width - 80 : PLANSIZEY = PictureBox1201.Height - 80

        ' The scale as GOPRI's GraphicsCALC fits the outline X(0), Y(0), here with the wells X(1)
        ' and the check points X(2) as well, since all three are drawn: the smaller scale wins.
        XMAX = 0 : YMAX = 0
        For I = 0 To D(5) - 1
            If XMAX < X(0, I) Then XMAX = X(0, I)
            If YMAX < Y(0, I) Then YMAX = Y(0, I)
        Next
        For I = 0 To D(13) - 1
            If XMAX < X(1, I) Then XMAX = X(1, I)
            If YMAX < Y(1, I) Then YMAX = Y(1, I)
        Next
        For I = 0 To D(16) - 1
            If XMAX < X(2, I) Then XMAX = X(2, I)
            If YMAX < Y(2, I) Then YMAX = Y(2, I)
        Next
        ' With nothing to fit (the designer's first zoom text draws before any project is loaded)
        ' the scale stays 1, as GOPRI's starts.
        SSCALE = 1
        If XMAX > 0 And YMAX > 0 Then
            XSCALE = PLANSIZEX / XMAX
            YSCALE = PLANSIZEY / YMAX
            If XSCALE > YSCALE Then SSCALE = YSCALE Else SSCALE = XSCALE
        End If

        ' The outline (closed back to its first vertex), the wells (○) and the check points (×),
        ' plan Y pointing up, as GOPRI's PLAN, WELL and POINT draw them.
        Dim G As Graphics = Graphics.FromImage(PictureBox1201.Image)
        G.Clear(Color.White)
        For I = 0 To D(5) - 1
            I1 = (I + 1) Mod D(5)
            G.DrawLine(Pens.Black, CSng(PLANX + X(0, I) * SSCALE), CSng(PLANY - Y(0, I) * SSCALE), CSng(PLANX + X(0, I1) * SSCALE), CSng(PLANY - Y(0, I1) * SSCALE))
        Next
        For I = 0 To D(13) - 1
            X1 = PLANX + X(1, I) * SSCALE : Y1 = PLANY - Y(1, I) * SSCALE
            G.DrawEllipse(Pens.Black, X1 - 4, Y1 - 4, 8, 8)
            G.DrawString("No." & (I + 1), Font, Brushes.Black, X1 + 4, Y1 - 14)
        Next
        For I = 0 To D(16) - 1
            X1 = PLANX + X(2, I) * SSCALE : Y1 = PLANY - Y(2, I) * SSCALE
            G.DrawLine(Pens.Red, X1 - 4, Y1 - 4, X1 + 4, Y1 + 4)
            G.DrawLine(Pens.Red, X1 - 4, Y1 + 4, X1 + 4, Y1 - 4)
            G.DrawString(CStr(I + 1), Font, Brushes.Red, X1 + 4, Y1)
        Next
        G.Dispose()
        PictureBox1201.Refresh()
    End Sub
#End Region

#Region "ボタン・ズーム"
    ''' <summary>
    ''' OK returns to the calculation menu, as Form13's OK does; DialogResult closes this form.
    ''' The calculations have saved their own results.
    ''' </summary>
    Private Sub Button1201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1201.Click
        Dim F As New Form8
        F.Show()
    End Sub

    ''' <summary>
    ''' キャンセル: DialogResult closes the form.
    ''' </summary>
    Private Sub Button1202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1202.Click

    End Sub

    ''' <summary>
    ''' A zoom choice redraws the plan at that zoom.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        GraphicsCALC()
    End Sub

    Private Sub ComboBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.Enter

    End Sub

    ''' <summary>
    ''' GraphicsCALC draws into PictureBox1201.Image, which repaints itself, so the paints and the
    ''' page change have nothing to do; Form12_Load chooses the page D(0) allows.
    ''' </summary>
    Private Sub Form12_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub TabControl11201_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl11201.SelectedIndexChanged

    End Sub
#End Region

End Class
