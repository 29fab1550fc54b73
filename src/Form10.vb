Public Class Form10

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "群井戸または単一井戸の水位低下量 （" & FilenameDir & "）"

        '計算関連データの読込
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        For I = 0 To 10
            J = I + 3
            FileGet(filenum, D(I), J)
        Next I
        For I = 0 To 11
            FileGet(filenum, C(I), I + 38)
        Next I
        For I = 0 To 13
            FileGet(filenum, U(I), I + 50)
        Next I
        ' C(12) to C(32) are records 118 to 138, U(14) to U(36) are records 248 to 270.
        For I = 12 To 32
            FileGet(filenum, C(I), I + 106)
        Next I
        For I = 14 To 36
            FileGet(filenum, U(I), I + 234)
        Next I
        FileGet(filenum, HTAN(3), 88)
        FileGet(filenum, DWCL, 82)
        ' D(13), the wells and the virtual-well centre D(21)/D(22).
        Call Form18.KEIKAKUGET()
        FileGet(filenum, FORU, 289)
        FileGet(filenum, IDO, 291)
        FileGet(filenum, GKAN, 296)
        FileGet(filenum, TEKIYOU, 299)
        FileGet(filenum, GUN, 301)
        FileGet(filenum, SYUSEI, 316)
        FileGet(filenum, KANNYU, 317)
        FileGet(filenum, SISUI, 319)
        FileGet(filenum, MIKAKER, 324)
        FileGet(filenum, T(19), 399)
        FileClose(filenum)

        TabPage1001.Enabled = (D(0) = 1 Or D(0) = 3)
        TabPage1002.Enabled = (D(0) = 2 Or D(0) = 3)
        If D(0) = 2 Then TabControl1001.SelectedIndex = 1
        RadioButton1001.Checked = (DWCL = 1)
        RadioButton1002.Checked = (DWCL <> 1)
    End Sub

    Private Sub Button1002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1002.Click
        Me.Close()
    End Sub

#Region "計算処理"
    ''' <summary>
    ''' Runs the steady and/or unsteady distribution as D(0) selects and writes it to savefile.
    ''' </summary>
    Private Sub Button1003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1003.Click
        TextBoxCls()
        If D(13) < 1 Or D(10) <= 0 Then
            MsgBox("ディープウエル設置位置・仮想井戸半径が未入力です", 48, "データ入力不足")
            Exit Sub
        End If
        If RadioButton1001.Checked Then DWCL = 1 Else DWCL = 2
        TEIKA = 0

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, DWCL, 82)
        If D(0) = 1 Or D(0) = 3 Then FORM10TEIZYOU()
        If D(0) = 2 Or D(0) = 3 Then FORM10HITEIZYOU()
        ' TEIKA is read back as an Integer (Form1, GOPRI), so the Integer global is written.
        FilePut(filenum, TEIKA, 282)
        FilePut(filenum, LDWL, 288)
        FileClose(filenum)
    End Sub
#End Region

#Region "定常状態の計算"
    ''' <summary>
    ''' Section 4, steady: 40 rows in equal steps from x = r (C(12)) to x = R (C(13)) with the
    ''' formula GOPRI.DrawdownDistribution prints for GUN and TEKIYOU; Q is Qw (C(26)) or Qo·f (C(19), HTAN(3)).
    ''' </summary>
    Private Sub FORM10TEIZYOU()
        If DWCL = 1 Then
            Q = C(26)
        ElseIf GUN = 1 Then
            Q = C(19)
        Else
            Q = HTAN(3)
        End If
        C(23) = C(4)
        C(27) = C(12)
        C(28) = C(13)
        ' The bottom the Sx' legend names: the aquifer bottom H for single TEKIYOU 3, group
        ' TEKIYOU 1 and 3 and a fully penetrating well (IDO 1), otherwise the well bottom
        ' (GOPRI.SectionViewAndPlannedLevelRate SVIEW(7) - C(1)).
        If TEKIYOU = 3 Or (GUN = 1 And TEKIYOU = 1) Or IDO = 1 Then
            H0 = C(2)
        ElseIf C(0) = 1 Then
            H0 = C(2) - C(3) + KANNYU
        Else
            H0 = KANNYU
        End If

        For I = 0 To 39
            L(0, I) = C(27) + (C(28) - C(27)) * I / 39
            SX(0, I) = TEIZYOUSX(L(0, I), C(28), I)
        Next I
        ' With a cut-off wall the wall row is the drawdown inside the wall (R') at x = r.
        LDWL4 = 0
        If SISUI = 1 Then LDWL4 = TEIZYOUSX(L(0, 0), MIKAKER, 0)
        LDWL = LDWL4
        C(24) = SX(0, 0)

        TextBox1001.Text = HYOUJI(0)

        For I = 0 To 39
            FilePut(filenum, L(0, I), 400 + I)
            FilePut(filenum, SX(0, I), 440 + I)
            FilePut(filenum, SIGLX(I), 640 + I)
        Next I
        For I = 23 To 28
            FilePut(filenum, C(I), I + 106)
        Next I
        FilePut(filenum, LDWL4, 287)
    End Sub

    ''' <summary>
    ''' The drawdown at distance X1 from the centre with radius RR; a value past the bottom H0
    ''' (or with a negative term under the root) is held at H0 and sets TEIKA.
    ''' </summary>
    Private Function TEIZYOUSX(ByVal X1 As Double, ByVal RR As Double, ByVal N As Integer) As Double
        If GUN = 1 Then
            ' The point lies at (D(21) + x, D(22)); L22 is the product of its distances to the wells.
            L22 = 1.0#
            For I1 = 0 To D(13) - 1
                L11 = Math.Sqrt(((D(21) + X1 - X(1, I1)) ^ 2) + ((D(22) - Y(1, I1)) ^ 2))
                If L11 > 0 Then L22 = L22 * L11
            Next I1
            SIGLX(N) = L22
            A = GUNSX(Q, RR, L22, TEKIYOU <= 2)
        Else
            Select Case TEKIYOU
                Case 1
                    A = Q / (2 * Math.PI * C(8) * C(3)) * Math.Log(RR / X1)
                Case 2
                    A = Q / (2 * Math.PI * C(8) * C(3) * GKAN) * Math.Log(RR / X1)
                Case 3
                    A = C(2) - Math.Sqrt(C(2) ^ 2 - Q / (Math.PI * C(8)) * Math.Log(RR / X1))
                Case 4
                    A = C(2) - Math.Sqrt(C(2) ^ 2 - Q * Math.Log(RR / X1) / (Math.PI * C(8) * FORU))
            End Select
        End If
        If Not (A <= H0) Then A = H0 : TEIKA = 1
        Return A
    End Function

    ''' <summary>
    ''' The group formula of GOPRI.DrawdownDistribution and GOPRI.DrawdownAtWellWalls: QQ/(2π·k·B)·{ln RR − (1/nd)·ln PX}·Γ when
    ''' HIATU, otherwise H − √(H² − QQ/(π·k)·{…}·Γ); Γ (SYUSEI) applies when IDO is 2 or 3.
    ''' Form11 uses it for the drawdown at each well.
    ''' </summary>
    Friend Shared Function GUNSX(ByVal QQ As Double, ByVal RR As Double, ByVal PX As Double, ByVal HIATU As Boolean) As Double
        Q11 = Math.Log(RR) - Math.Log(PX) / D(13)
        If IDO = 2 Or IDO = 3 Then Q11 = Q11 * SYUSEI
        If HIATU Then Return QQ / (2 * Math.PI * C(8) * C(3)) * Q11
        Return C(2) - Math.Sqrt(C(2) ^ 2 - QQ / (Math.PI * C(8)) * Q11)
    End Function
#End Region

#Region "非定常状態の計算"
    ''' <summary>
    ''' Section 4, unsteady: Sx = 0.0796·Q·W(u)/T with u = x²·s/(4T·t), from x = r (U(14)) to
    ''' x = R (U(15)); Q is Qw (U(30)) or Qo·f (U(21)).
    ''' </summary>
    Private Sub FORM10HITEIZYOU()
        If DWCL = 1 Then Q = U(30) Else Q = U(21)
        U(27) = U(2)
        U(31) = U(14)
        U(32) = U(15)
        For I = 0 To 39
            L(1, I) = U(31) + (U(32) - U(31)) * I / 39
            U1 = (L(1, I) ^ 2) * U(8) / (4 * T(19) * U(9))
            SX(1, I) = 0.0796 * Q * Math.Log(2.25 / (4 * U1)) / T(19)
        Next I
        U(28) = SX(1, 0)
        LDWL = SX(1, 0)

        TextBox1002.Text = HYOUJI(1)

        For I = 0 To 39
            FilePut(filenum, L(1, I), 480 + I)
            FilePut(filenum, SX(1, I), 520 + I)
        Next I
        For I = 27 To 32
            FilePut(filenum, U(I), I + 234)
        Next I
    End Sub
#End Region

#Region "表示"
    ''' <summary>The table of case N (0 steady, 1 unsteady) as the tab shows it.</summary>
    Private Function HYOUJI(ByVal N As Integer) As String
        Dim TXT As String = "Q = " & Format(Q, "###,##0.000") & " m3/min" & vbCrLf & "番号" & vbTab & "距離Ｘ(m)" & vbTab & "水位低下量Ｓｘ(m)"
        If N = 0 And GUN = 1 Then TXT = TXT & vbTab & "Xi・X2・・Xn"
        If N = 0 And SISUI = 1 Then TXT = TXT & vbCrLf & "止水壁" & vbTab & Format(L(0, 0), "###,##0.000") & vbTab & Format(LDWL4, "###,##0.000")
        For I = 0 To 39
            TXT = TXT & vbCrLf & Format(I + 1, "#0") & vbTab & Format(L(N, I), "###,##0.000") & vbTab & Format(SX(N, I), "###,##0.000")
            If N = 0 And GUN = 1 Then TXT = TXT & vbTab & Format(SIGLX(I), "0.00000e+00")
        Next I
        Return TXT
    End Function

    Private Sub TextBoxCls()
        TextBox1001.Text = ""
        TextBox1002.Text = ""
    End Sub
#End Region

End Class
