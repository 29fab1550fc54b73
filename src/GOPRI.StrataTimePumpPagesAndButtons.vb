Imports System.Drawing.Printing

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Page 2, 地層: the layers entered with their thickness, bottom depth and permeability.
    ''' </summary>
    Private Sub PrintDocument23_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument23.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  　地層", FONTAP, Brushes.Black, 116, 100)
            LINEX(1) = 132 : LINEX(2) = 260 : LINEX(3) = 400 : LINEX(4) = 520 : LINEX(5) = 660
            .DrawString("地　層", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, 148, stringFormat01)
            .DrawString("層厚(ｍ)", FONTAP, Brushes.Black, (LINEX(2) + LINEX(3)) / 2, 148, stringFormat01)
            .DrawString("下端深度(ｍ)", FONTAP, Brushes.Black, (LINEX(3) + LINEX(4)) / 2, 148, stringFormat01)
            Select Case TOUSUI
                Case 1
                    PTEXT(22) = "透水係数(m /min)"
                Case 2
                    PTEXT(22) = "透水係数(m /sec)"
                Case 3
                    PTEXT(22) = "透水係数(cm /min)"
                Case Else
                    PTEXT(22) = "透水係数(cm /sec)"
            End Select
            .DrawString(PTEXT(22), FONTAP, Brushes.Black, (LINEX(4) + LINEX(5)) / 2, 148, stringFormat01)
            J5 = 180
            For I = 1 To HK(2)
                .DrawString("第" & I & "層", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, J5, stringFormat01)
                .DrawString(Format(DT(I - 1, 0), "###,##0.000"), FONTAP, Brushes.Black, LINEX(3) - 8, J5, stringFormat02)
                .DrawString(Format(HS(I - 1), "###,##0.000"), FONTAP, Brushes.Black, LINEX(4) - 8, J5, stringFormat02)
                .DrawString(PR(303 + I), FONTAP, Brushes.Black, LINEX(5) - 8, J5, stringFormat02)
                J5 = J5 + 32
            Next
            ' The last row is the weighted mean, KEISU(11).
            .DrawString("平　均", FONTAP, Brushes.Black, (LINEX(1) + LINEX(2)) / 2, J5, stringFormat01)
            .DrawString(PR(314), FONTAP, Brushes.Black, LINEX(5) - 8, J5, stringFormat02)
            For I = 140 To J5 + 24 Step 32
                .DrawLine(Pens.Black, LINEX(1), I, LINEX(5), I)
            Next
            For I = 1 To 5
                .DrawLine(Pens.Black, LINEX(I), 140, LINEX(I), J5 + 24)
            Next
        End With
    End Sub

    ''' <summary>
    ''' 8. 水位低下時間: the pumping time to the planned drawdown by Theis (Form9's HITEIZYOU).
    ''' </summary>
    Private Sub PrintDocument17_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument17.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("  8.　水位低下時間", FONTAP, Brushes.Black, 116, 100)
            If D(0) = 1 Then
                ' The time formula exists for the unsteady state only.
                .DrawString("       定常時（平衡状態）の計算のため省略する。", FONTAP, Brushes.Black, 116, 132)
            Else
                ' W(u) and u (records 383/382) and t = U(29) (record 263) come from the rate
                ' Form9 used last: U(21) (record 255) layer by layer, U(30) (record 264) otherwise.
                PTEXT(23) = PR(263)
                If EIKYO = 1 Then
                    PTEXT(24) = PR(255)
                Else
                    PTEXT(24) = PR(264)
                End If
                .DrawString("       Theisの式より、計画水位低下量に達するまでの揚水時間ｔを求める。", FONTAP, Brushes.Black, 116, 132)
                .DrawString("Ｗ(u)  ＝ 4π・ｋ・Ｂ・Ｓ／Ｑ ＝ " & PR(383), FONTAP, Brushes.Black, 188, 172)
                .DrawString("ｕ     ＝ exp( －Ｗ(u) － 0.5772 ) ＝ " & PR(382), FONTAP, Brushes.Black, 188, 204)
                .DrawString("ｔ     ＝ ｒ2・ｓ／( 4・ｋ・Ｂ・ｕ ) ＝ " & PTEXT(23) & " min", FONTAP, Brushes.Black, 188, 236)
                .DrawString("    ここに、", FONTAP, Brushes.Black, 116, 276)
                .DrawString("ｋ：透水係数 ＝ " & PR(57), FONTAP, Brushes.Black, 188, 304)
                .DrawString("Ｂ：帯水層厚 ＝ " & PR(398) & " ｍ", FONTAP, Brushes.Black, 188, 328)
                .DrawString("Ｓ：計画水位低下量 ＝ " & PR(52) & " ｍ", FONTAP, Brushes.Black, 188, 352)
                .DrawString("Ｑ：揚水量 ＝ " & PTEXT(24) & " m3/min", FONTAP, Brushes.Black, 188, 376)
                .DrawString("ｒ：仮想井戸半径 ＝ " & PR(396) & " ｍ", FONTAP, Brushes.Black, 188, 400)
                .DrawString("ｓ：貯留係数 ＝ " & PR(58), FONTAP, Brushes.Black, 188, 424)
            End If
        End With
    End Sub

    ''' <summary>
    ''' §3. 揚水ポンプ: the pump chosen in Form13 against the required rate qo.
    ''' </summary>
    Private Sub PrintDocument18_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument18.PrintPage
        PNO = PNO + 1
        PrintArea(e.Graphics)
        DateTime(e.Graphics)
        PageNomber(e.Graphics)
        PageFootor(e.Graphics)

        With e.Graphics
            .DrawString(Str(BPNON), FONTAP, Brushes.Black, 20, 1100)
            .DrawString("§3.　揚水ポンプ", FONTAP, Brushes.Black, 116, 100)
            ' qo is C(33) for the steady state, U(38) otherwise, as Form13 shows it.
            If D(0) = 1 Then
                PTEXT(25) = PR(704) : T1 = C(33)
            Else
                PTEXT(25) = PR(705) : T1 = U(38)
            End If
            .DrawString("必要揚水量　　ｑo ＝ " & PTEXT(25) & " m3/min", FONTAP, Brushes.Black, 188, 140)
            .DrawString("使用揚水ポンプ　　 " & PR(2), FONTAP, Brushes.Black, 188, 172)
            .DrawString("可能揚水量　　Ｑq ＝ " & PR(706) & " m3/min", FONTAP, Brushes.Black, 188, 204)
            If T1 > D(17) Then
                .DrawString("ｑo ＞ Ｑq　∴ＮＧ", FONTAP, Brushes.Black, 188, 244)
            Else
                .DrawString("ｑo ≦ Ｑq　∴ＯＫ", FONTAP, Brushes.Black, 188, 244)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The documents in the order Button1_Click prints them for the current JRP and SE, so
    ''' page n of the report is item n - 1.
    ''' </summary>
    Private Function PageDocuments() As ArrayList
        Dim PD As New ArrayList
        Dim G3 As Boolean = (JRP = 3 Or JRP = 6 Or JRP = 9)
        PD.AddRange(New PrintDocument() {PrintDocument1, PrintDocument23, PrintDocument2, PrintDocument3})
        If G3 Then PD.Add(PrintDocument4)
        PD.AddRange(New PrintDocument() {PrintDocument25, PrintDocument5, PrintDocument6, PrintDocument7, PrintDocument35})
        If JRP >= 7 Then PD.Add(PrintDocument24)
        PD.AddRange(New PrintDocument() {PrintDocument8, PrintDocument19, PrintDocument9, PrintDocument10, PrintDocument11, PrintDocument12})
        If G3 Then PD.Add(PrintDocument20)
        PD.Add(PrintDocument13)
        If G3 Then PD.Add(PrintDocument21)
        PD.AddRange(New PrintDocument() {PrintDocument14, PrintDocument15})
        If JRP <> 1 And JRP <> 4 And JRP <> 7 Then PD.Add(PrintDocument22)
        PD.AddRange(New PrintDocument() {PrintDocument16, PrintDocument17, PrintDocument18})
        If SE(0) = 1 Then
            PD.AddRange(New PrintDocument() {PrintDocument26, PrintDocument32, PrintDocument27})
            If SE(6) + SE(7) <> 0 Then PD.Add(PrintDocument28)
            PD.AddRange(New PrintDocument() {PrintDocument29, PrintDocument33, PrintDocument30, PrintDocument34, PrintDocument31})
        End If
        Return PD
    End Function

    ''' <summary>
    ''' 目次: previews the page of the chosen entry. The first three lines are the heading.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex < 3 Then Exit Sub
        ' Each entry is "page:title"; Val stops at the colon.
        BPNON = Val(ListBox1.Text)
        NumericUpDown1.Value = BPNON
        PrintPreviewControl1.Document = PageDocuments()(BPNON - 1)
        PageSet()
    End Sub

    ''' <summary>
    ''' 閉じる
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' プレビューページの印刷: prints the page in the preview, with its page number.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            PrintPreviewControl1.Document.PrintController = New StandardPrintController
            PrintPreviewControl1.Document.Print()
        Catch
            MsgBox("ErrorNo=999" & vbCrLf & "プリンターの電源が入っていないか接続されていません", vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' フォント設定 (FontDialog1, read by the first page into FONTST).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If FontDialog1.ShowDialog() = DialogResult.OK Then PageSet()
    End Sub

    ''' <summary>
    ''' ページ設定 of the previewed document.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        PageSetupDialog1.PageSettings = PPrintSetting
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            PrintPreviewControl1.Document.DefaultPageSettings = PPrintSetting
            PageSet()
        End If
    End Sub

    ''' <summary>
    ''' 入力 of the date, page-number and footer groups: the helpers read the controls as they
    ''' draw, so the preview is drawn again.
    ''' </summary>
    Private Sub ButtonA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA.Click, ButtonB.Click, ButtonC.Click
        PageSet()
    End Sub

    ''' <summary>
    ''' フォント設定 of the date.
    ''' </summary>
    Private Sub ButtonFA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFA.Click
        If FontDialogA.ShowDialog() = DialogResult.OK Then
            FONTA = FontDialogA.Font
            PageSet()
        End If
    End Sub

    ''' <summary>
    ''' フォント設定 of the page number.
    ''' </summary>
    Private Sub ButtonFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFB.Click
        If FontDialogB.ShowDialog() = DialogResult.OK Then
            FONTB = FontDialogB.Font
            PageSet()
        End If
    End Sub

    ''' <summary>
    ''' フォント設定 of the footer.
    ''' </summary>
    Private Sub ButtonFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFC.Click
        If FontDialogC.ShowDialog() = DialogResult.OK Then
            FONTC = FontDialogC.Font
            PageSet()
        End If
    End Sub

    ''' <summary>
    ''' The zoom: 自動 fits the page, otherwise the percentage chosen.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.Text = "自動" Then
            PrintPreviewControl1.AutoZoom = True
        Else
            PrintPreviewControl1.AutoZoom = False
            PrintPreviewControl1.Zoom = Val(ComboBox6.Text) / 100
        End If
    End Sub

    Private Sub ComboBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.Enter, ComboBoxA1.Enter, ComboBoxA2.Enter, ComboBoxB1.Enter, ComboBoxB2.Enter, ComboBoxC.Enter

    End Sub

    Private Sub GOPRI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, PrintPreviewControl1.Click

    End Sub

    ''' <summary>
    ''' Opens each option group while its check box is on (Load starts them closed).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GroupBoxA.Enabled = CheckBoxA.Checked
        GroupBoxA2.Enabled = CheckBoxA.Checked
        GroupBoxB.Enabled = CheckBoxB.Checked
        GroupBoxB2.Enabled = CheckBoxB.Checked
        GroupBoxC.Enabled = CheckBoxC.Checked
        GroupBoxC2.Enabled = CheckBoxC.Checked
        NumericUpDownAX.Enabled = CheckBoxAS.Checked
        NumericUpDownAY.Enabled = CheckBoxAS.Checked
        NumericUpDownBX.Enabled = CheckBoxBS.Checked
        NumericUpDownBY.Enabled = CheckBoxBS.Checked
        NumericUpDownCX.Enabled = CheckBoxCS.Checked
        NumericUpDownCY.Enabled = CheckBoxCS.Checked
    End Sub

End Class
