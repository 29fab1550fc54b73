''' <summary>
''' レコード 140〜195 の SE を読み、SE(0) = 1（Form20 の OK 済み）のときだけ、揚水ポンプ揚程とスクリーンの流入速度・揚水量を計算して表示する。SE(44) と
''' SE(50) は入力が 0 のとき式で算定し、それ以外は読んだ値を使う。OK は計算結果のレコードだけを書き、判定の文言は書かない。
''' </summary>
Public Class Form21
    '
    ' 設備の設計の計算。設備設計（Form20）の入力 SE(N)（レコード 140 + N）から、印刷
    ' （§4.設備設計）の式で計算し、TextBox21NN（NN = N）に表示する。
    ' OK で計算結果を書き込む。
    '
    Private ReadOnly SENO() As Integer = {2, 44, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 28, 1, 35, 50, 40, 53}

    Private Sub Form21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim UC2 As Double
        Me.Text = "設備の設計 （" & FilenameDir & "）"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 55
            FileGet(filenum, SE(I), I + 140)
        Next I
        FileClose(filenum)
        ' Load の中で Close して Exit Sub するので、以降の計算は行わない。
        If SE(0) <> 1 Then
            Msg = MsgBox("設備設計データが未入力です", 48, "データ入力不足")
            Me.Close()
            Exit Sub
        End If
        '
        ' 揚水ポンプ揚程の照査（g ＝ 9.8）
        '
        SE(2) = SE(53) / (60 * (Math.PI * SE(4) ^ 2 / 4))          '管内流速 Ｖ ＝ qb / 60 × (π・Ｄ2／４)
        If SE(10) = 0 Then
            ' 例：D = 0.1 のとき (0.02 + 0.005) × 1.5 = 0.0375。
            SE(44) = (0.02 + 0.0005 / SE(4)) * 1.5                  'ｆ0 ＝ (0.02＋0.0005／D)×α、α ＝ 1.5
        End If
        SE(15) = SE(44) * (1 / SE(4)) * SE(2) ^ 2 / (2 * 9.8)       'hf0（L0 ＝ 1ｍ）
        SE(20) = SE(15) * (SE(41) + SE(5))                          'Hf0 ＝ hf0 × ( SH ＋ Ls )
        ' エルボ(90°)、エルボ(45°)、スリース弁、チャッキ弁：hf ＝ ｆ・V2／2g、Hf ＝ hf × n
        For I = 1 To 4
            SE(15 + I) = SE(44 + I) * SE(2) ^ 2 / (2 * 9.8)
            SE(20 + I) = SE(15 + I) * SE(5 + I)
        Next I
        SE(25) = SE(20) + SE(21) + SE(22) + SE(23) + SE(24)         'ΣHf
        ' このＨを、後でポンプ揚程 SE(28) と比べて判定する。
        SE(26) = SE(41) + SE(42) + SE(25)                           'Ｈ ＝ SH + DH + ΣHf
        '
        ' スクリーンの流入速度と揚水量
        '
        SE(1) = (SE(33) / 100) * (SE(34) / 100) * Math.PI * SE(32) * SE(30)    'Ａ ＝ Ｋ・Ｐ・π・Ｄ1・Ｌ1
        SE(35) = (SE(53) / 60) / SE(1)                              'Ｖ ＝ ( qb/60 ) / Ａ
        If SE(37) = 0 Then
            ' 岩垣公式（ｕc2 cm2/sec2、ｄ cm）。場合分けは印刷（GOPRI.PipeHeadAndCriticalVelocity.vb）と同じ Select Case
            Select Case SE(36)
                Case Is <= 0.0065
                    UC2 = 226 * SE(36)
                Case 0.0065 To 0.0565
                    UC2 = 8.41 * SE(36) ^ 0.34375
                Case 0.0565 To 0.118
                    UC2 = 55 * SE(36)
                Case 0.118 To 0.303
                    UC2 = 134.6 * SE(36) ^ 0.96875
                Case Is >= 0.303
                    UC2 = 80.9 * SE(36)
            End Select
            SE(50) = Math.Sqrt(UC2) / 100                           'cm/sec → ｍ/sec
        End If
        ' 毎秒の Ａ・ｕc を 60 倍し、qb と同じ毎分の量として SE(53) と比べる。
        SE(40) = SE(1) * SE(50) * 60                                'Qp ＝ Ａ・ｕc × 60
        '
        ' 表示（判定は印刷の文言）
        '
        For Each N As Integer In SENO
            TextBoxSE(N).Text = Format(SE(N), Form20.FormatSE(N))
        Next
        If SE(26) > SE(28) Then TextBox2197.Text = "ＮＧ" Else TextBox2197.Text = "ＯＫ"
        If SE(35) > SE(50) Then TextBox2198.Text = "見直しが必要" Else TextBox2198.Text = "問題無い"
        If SE(40) > SE(53) Then TextBox2199.Text = "問題無い" Else TextBox2199.Text = "見直しが必要"
    End Sub

    Private Sub Button2101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2101.Click
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' SE(44)、SE(50) は入力値のときは読んだ値をそのまま書き戻す
        For Each N As Integer In {1, 2, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 35, 40, 44, 50}
            FilePut(filenum, SE(N), N + 140)
        Next
        FileClose(filenum)
        Me.Close()
    End Sub

    Private Sub Button2102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2102.Click
        ' 何も書かないが、共有配列 SE は計算後の値のまま残る。
        Me.Close()
    End Sub

    Private Function TextBoxSE(ByVal N As Integer) As TextBox
        Return CType(Me.Controls.Find("TextBox21" & Format(N, "00"), True)(0), TextBox)
    End Function

End Class
