''' <summary>
''' 設備設計の入力値 SE(N) をレコード 140 + N から読み、SENO に並ぶ項目だけを TextBox20NN に表示して、OK で検査してから書き戻す。Load は未入力の
''' qb（SE(53)）と qp（SE(49)）にポンプ選定の値を初期値として入れる。OK は SE(44) と SE(50) を式で算定する場合は飛ばし、割る数になる項目の 0
''' 以下を拒み、SE(0) = 1 を書いて Form21 の計算を可能にする。
''' </summary>
Public Class Form20
    '
    ' 設備設計の入力。SE(N) はレコード 140 + N、テキストボックスは TextBox20NN（NN = N）。
    ' 印刷（§4.設備設計）が読む入力項目。
    ' SE(44)（ｆ0）は SE(10) ≠ 0、SE(50)（ｕc）は SE(37) ≠ 0 のときだけ入力し、
    ' それ以外は設備の設計（Form21）が式で算定する。
    '
    Private ReadOnly SENO() As Integer = {3, 4, 5, 41, 42, 6, 7, 8, 9, 54, 49, 28, 53, 10, 44, 11, 45, 12, 46, 13, 47, 48, 43, 30, 31, 32, 33, 34, 36, 37, 50, 51}

    Private Sub Form20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "設備設計 （" & FilenameDir & "）"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' 表示しない SE（Form21 の計算結果など）も読み込むので、共有配列 SE 全体がファイルと一致する。
        For I = 0 To 55
            FileGet(filenum, SE(I), I + 140)
        Next I
        FileGet(filenum, D(0), 3)               '計算ケース
        FileGet(filenum, C(33), 704)            'ｑo（定常時）
        FileGet(filenum, U(38), 705)            'ｑo（非定常時）
        FileGet(filenum, D(17), 706)            '揚水ポンプの可能揚水量
        FileClose(filenum)
        ' qb, qp が未入力なら揚水ポンプの選定（Form13）と同じ値を初期値とする（D(0) = 1 だけが定常時）
        If SE(53) = 0 Then
            If D(0) = 1 Then SE(53) = C(33) Else SE(53) = U(38)
        End If
        ' 初期値は表示するだけで、OK を押すまでファイルには書かない。
        If SE(49) = 0 Then SE(49) = D(17)
        For Each N As Integer In SENO
            TextBoxSE(N).Text = Format(SE(N), FormatSE(N))
        Next
    End Sub

    Private Sub Button2001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2001.Click
        For Each N As Integer In SENO
            ' SENO では 10 が 44 より前、37 が 50 より前にあるので、この判定はこのクリックで入力した SE(10)、SE(37) を使う。
            If (N = 44 And SE(10) = 0) Or (N = 50 And SE(37) = 0) Then Continue For
            If Not IsNumeric(TextBoxSE(N).Text) Then
                MsgBox(LabelSE(N) & "は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            ' 途中の項目で中断しても、それより前の SE はメモリ上で更新済みだが、ファイルには何も書かない。
            SE(N) = CDbl(TextBoxSE(N).Text)
            ' 管径 D とスクリーンの流入面積 A ＝ K・P・π・D1・L1 は Form21 で割る数になる
            If SE(N) <= 0 And (N = 4 Or N = 30 Or N = 32 Or N = 33 Or N = 34) Then
                Msg = MsgBox(LabelSE(N) & "が0以下は不可です", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, LabelSE(N) & "入力ミス")
                Exit Sub
            End If
        Next
        ' Form21 は SE(0) が 1 でなければ計算しない。
        SE(0) = 1                               '§4.設備設計を印刷する
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, SE(0), 140)
        For Each N As Integer In SENO
            ' 算定値の SE(44)、SE(50) のレコードを入力欄の値で上書きしないよう、検査と同じ条件で飛ばす。
            If (N = 44 And SE(10) = 0) Or (N = 50 And SE(37) = 0) Then Continue For
            FilePut(filenum, SE(N), N + 140)
        Next
        FileClose(filenum)
        Me.Close()
    End Sub

    Private Sub Button2002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2002.Click
        Me.Close()
    End Sub

    Private Function TextBoxSE(ByVal N As Integer) As TextBox
        ' Format(N, "00") により、N = 4 は "TextBox2004" となる。第二引数 True で子コンテナ内も探す。
        Return CType(Me.Controls.Find("TextBox20" & Format(N, "00"), True)(0), TextBox)
    End Function

    Private Function LabelSE(ByVal N As Integer) As String
        ' 項目名はラベルの「（」または全角空白の前まで
        Return Trim(Split(Split(Me.Controls.Find("Label20" & Format(N, "00"), True)(0).Text, "（")(0), "　")(0))
    End Function

    ''' <summary>SE(N) の表示書式（印刷の PR(140 + N) と同じ、GOPRI.Load.vb）。Form21 も使う。</summary>
    Friend Shared Function FormatSE(ByVal N As Integer) As String
        ' Select Case は最初に一致した Case を使う。例：N = 10 は "#0"、N = 44 は "##,##0.00000"、N = 2 は Case Else
        ' の "###,##0.000"。
        Select Case N
            Case 6 To 13, 31, 37
                Return "#0"
            Case 1, 15 To 19, 35, 36, 44 To 48, 50, 53
                Return "##,##0.00000"
            Case 54
                Return "###0"
            Case Else
                Return "###,##0.000"
        End Select
    End Function

End Class
