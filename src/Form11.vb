Public Class Form11

    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "ウエル外壁での地下水位低下量（群井） （" & FilenameDir & "）"

        '計算関連データの読込
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        For I = 0 To 11
            FileGet(filenum, C(I), I + 38)
        Next I
        For I = 0 To 13
            FileGet(filenum, U(I), I + 50)
        Next I
        FileGet(filenum, C(13), 119)
        ' D(13) and the wells; W(1,i) are their distances from P.
        Call Form18.KEIKAKUGET()
        For I = 0 To 39
            FileGet(filenum, W(1, I), 600 + I)
        Next I
        FileGet(filenum, IDO, 291)
        FileGet(filenum, SYUSEI, 316)
        FileGet(filenum, SISUI, 319)
        FileGet(filenum, MIKAKER, 324)
        FileGet(filenum, T(19), 399)
        FileGet(filenum, U(39), 707)
        FileGet(filenum, T(51), 710)
        FileClose(filenum)

        TabPage1101.Enabled = (D(0) = 1 Or D(0) = 3)
        TabPage1102.Enabled = (D(0) = 2 Or D(0) = 3)
        If D(0) = 2 Then TabControl1101.SelectedIndex = 1
    End Sub

    Private Sub Button1102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1102.Click
        Me.Close()
    End Sub

#Region "計算処理"
    ''' <summary>
    ''' Runs the steady and/or unsteady calculation as D(0) selects and writes it to savefile.
    ''' </summary>
    Private Sub Button1103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1103.Click
        TextBox1101.Text = ""
        TextBox1102.Text = ""
        If D(13) < 1 Then
            MsgBox("ディープウエル設置位置が未入力です", 48, "データ入力不足")
            Exit Sub
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        If D(0) = 1 Or D(0) = 3 Then FORM11TEIZYOU()
        If D(0) = 2 Or D(0) = 3 Then FORM11HITEIZYOU()
        FileClose(filenum)
    End Sub

    ''' <summary>The distance between well N1 and well N2.</summary>
    Private Function KYORI(ByVal N1 As Integer, ByVal N2 As Integer) As Double
        Return Math.Sqrt(((X(1, N1) - X(1, N2)) ^ 2) + ((Y(1, N1) - Y(1, N2)) ^ 2))
    End Function
#End Region

#Region "定常状態の計算"
    ''' <summary>
    ''' Sections 5 and 6, steady: Qb of the group formula (the expression of Form9.Steady), qb = f·Qb/nd
    ''' and, for each well, x1·…·xn-1·rw, Sx, Hx = H − Sx, Lw and qo.
    ''' </summary>
    Private Sub FORM11TEIZYOU()
        If SISUI = 1 Then A = MIKAKER Else A = C(13)
        If C(0) = 1 Then
            C(29) = 2 * Math.PI * C(8) * C(3) * C(4) / (Math.Log(A) - 1 / D(13) * Math.Log(T(51)))
        Else
            C(29) = Math.PI * C(8) * (C(2) ^ 2 - (C(2) - C(4)) ^ 2) / (Math.Log(A) - 1 / D(13) * Math.Log(T(51)))
        End If
        If IDO = 2 Or IDO = 3 Then C(29) = C(29) / SYUSEI
        C(30) = C(4)
        C(31) = C(6)
        C(32) = C(10) * C(29) / D(13)
        C(33) = C(32)

        Dim TXT As String = "Qb = " & Format(C(29), "###,##0.000") & " m3/min   qb = " & Format(C(32), "###,##0.000") & " m3/min" _
            & vbCrLf & "番号" & vbTab & "Ｘ(m)" & vbTab & "Ｙ(m)" & vbTab & "Ｈｘ(m)" & vbTab & "Ｓｘ(m)" & vbTab & "Ｌｗ(m)" & vbTab & "ｑo(m3/min)"
        For I = 0 To D(13) - 1
            W(0, I) = C(5)
            For I1 = 0 To D(13) - 1
                If I1 <> I And KYORI(I, I1) > 0 Then W(0, I) = W(0, I) * KYORI(I, I1)
            Next I1
            K(I, 0) = I + 1
            K(I, 2) = Form10.GUNSX(C(29), A, W(0, I), C(0) = 1)
            K(I, 1) = C(2) - K(I, 2)
            ' Lw: the filter below the water level in the well; all of FL when confined.
            If C(0) = 1 Then K(I, 3) = C(6) Else K(I, 3) = Math.Min(C(6), K(I, 1))
            K(I, 4) = 2 * Math.PI * K(I, 3) * C(5) * (Math.Sqrt(C(8) / 60) / 15) * 60 * C(7)
            TXT = TXT & vbCrLf & Format(I + 1, "#0") & vbTab & Format(X(1, I), "###,##0.000") & vbTab & Format(Y(1, I), "###,##0.000")
            For I1 = 1 To 4
                TXT = TXT & vbTab & Format(K(I, I1), "###,##0.000")
            Next I1
            FilePut(filenum, W(0, I), 560 + I)
            For I1 = 0 To 4
                FilePut(filenum, K(I, I1), 801 + 5 * I + I1)
            Next I1
        Next I
        TextBox1101.Text = TXT

        For I = 29 To 32
            FilePut(filenum, C(I), I + 106)
        Next I
        FilePut(filenum, C(33), 704)
    End Sub
#End Region

#Region "非定常状態の計算"
    ''' <summary>
    ''' The per-well rate Qbi = T·S/nd/(0.0796·Wi(u)) of Form9.Unsteady (without f), u taken at each
    ''' well's distance W(1,i) from P. Form12 takes the same rates for its check points.
    ''' </summary>
    Friend Shared Function QBIKEISAN() As Double()
        Dim QBI(39) As Double
        For I = 0 To D(13) - 1
            U1 = (W(1, I) ^ 2) * U(8) / (4 * T(19) * U(9))
            QBI(I) = T(19) * U(2) / D(13) / (0.0796 * Math.Log(2.25 / (4 * U1)))
        Next I
        Return QBI
    End Function

    ''' <summary>
    ''' Sections 5 and 6, unsteady: Qbi = T·S/nd/(0.0796·Wi(u)) at each well's distance from P,
    ''' ΣQbi, qb = f·ΣQbi/nd and, for each well, Sx = Σ 0.0796·Qbi·Wi(u)/T (rw for itself),
    ''' Hx, Lw and qo = T·Sx/(0.0796·W(u))·ξ.
    ''' </summary>
    Private Sub FORM11HITEIZYOU()
        Dim QBI() As Double = QBIKEISAN()
        U(33) = 0
        For I = 0 To D(13) - 1
            U(33) = U(33) + QBI(I)
        Next I
        U(34) = U(2)
        U(35) = U(5)
        U(38) = U(10) * U(33) / D(13)
        U(36) = U(38)
        U1 = (U(3) ^ 2) * U(8) / (4 * T(19) * U(9))
        Q11 = Math.Log(2.25 / (4 * U1))

        Dim TXT As String = "ΣQbi = " & Format(U(33), "###,##0.000") & " m3/min   qb = " & Format(U(38), "###,##0.000") & " m3/min" _
            & vbCrLf & "番号" & vbTab & "Ｘ(m)" & vbTab & "Ｙ(m)" & vbTab & "Ｈｘ(m)" & vbTab & "Ｓｘ(m)" & vbTab & "Ｌｗ(m)" & vbTab & "ｑo(m3/min)"
        For I = 0 To D(13) - 1
            A = 0
            For I1 = 0 To D(13) - 1
                If I1 = I Then L11 = U(3) Else L11 = KYORI(I, I1)
                U1 = (L11 ^ 2) * U(8) / (4 * T(19) * U(9))
                A = A + 0.0796 * QBI(I1) * Math.Log(2.25 / (4 * U1)) / T(19)
            Next I1
            G(I, 0) = I + 1
            G(I, 2) = A
            G(I, 1) = U(1) - A
            If U(39) = 1 Then G(I, 3) = U(5) Else G(I, 3) = Math.Min(U(5), G(I, 1))
            G(I, 4) = T(19) * A / (0.0796 * Q11) * U(6)
            TXT = TXT & vbCrLf & Format(I + 1, "#0") & vbTab & Format(X(1, I), "###,##0.000") & vbTab & Format(Y(1, I), "###,##0.000")
            For I1 = 1 To 4
                TXT = TXT & vbTab & Format(G(I, I1), "###,##0.000")
            Next I1
            For I1 = 0 To 4
                FilePut(filenum, G(I, I1), 1001 + 5 * I + I1)
            Next I1
        Next I
        TextBox1102.Text = TXT

        For I = 33 To 36
            FilePut(filenum, U(I), I + 234)
        Next I
        FilePut(filenum, U(38), 705)
    End Sub
#End Region

End Class
