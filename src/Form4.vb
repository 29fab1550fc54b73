' Loads a project's saved settings from the random-access file named by savefile into shared
' globals and shows them in this form's labels and text boxes. On load it first prepares a white
' drawing bitmap. If base data is missing it sends the user to Form2 instead. Otherwise it reads
' fixed record numbers, closes the file and, unless NEWF marks a new project, formats the values
' for display. The stored case code TEKIYOU, unit code TOUSUI, cutoff-wall flag SISUI and well
' rows in DT decide which inputs are shown, greyed or hidden. CBTProc is a CBT hook callback that
' moves the next window activated on the thread beside this form and then removes itself.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（API関数のメモリ定数や処理結果の戻り値の解釈など）
    '
    Public Const GWL_HINSTANCE As Integer = (-6)
    ''' <summary>
    ''' Hook type id for SetWindowsHookEx that installs a computer-based-training hook, which is
    ''' called before windows are activated, created or moved.
    ''' </summary>
    Private Const WH_CBT As Integer = 5
    ''' <summary>
    ''' Code passed to a CBT hook as nCode when a window is about to be activated; wParam then holds
    ''' that window's handle.
    ''' </summary>
    Private Const HCBT_ACTIVATE As Integer = 5
    ''' <summary>
    ''' SetWindowPos flags, combined with Or in CBTProc: keep the current size, keep the z-order and
    ''' do not activate the window.
    ''' </summary>
    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOZORDER As Integer = &H4
    Private Const SWP_NOACTIVATE As Integer = &H10
    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（変数の定義など）
    '
    Dim intHookProcHandle As Integer
    ''' <summary>
    ''' A delegate kept in this field stays reachable while native code may still call it through
    ''' the hook.
    ''' </summary>
    Private CBTProcDelegate As tagCBTProc

    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（API関数の定義）
    '
    Public Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    Public Declare Function GetCurrentThreadId Lib "kernel32.dll" () As Integer
    ''' <summary>
    ''' Signature of the CBT hook callback; CBTProc matches it.
    ''' </summary>
    Public Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' Returns the hook handle as an Integer, and that type is what UnhookWindowsHookEx accepts.
    ''' </summary>
    Public Declare Function SetWindowsHookEx Lib "user32.dll" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As Integer
    Public Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Integer
    Public Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal hhk As Integer) As Integer

    Friend WithEvents Label408 As System.Windows.Forms.Label
    Friend WithEvents TextBox408 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox409 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox410 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox403 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox402 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox401 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox405 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox406 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox407 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox404 As System.Windows.Forms.TextBox
    Friend WithEvents Radio402 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio401 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox402 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' Order matters: the bitmap must exist before PictureBoxCls draws on it, and the file must be
    ''' closed before the display code runs, which only uses the globals just read.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Graphics()
        Call GraphicsRedraw1()
        ' The globals NEW4 and NEW2 flag whether base data exists. The prompt shows only when NEW4
        ' is 999 and NEW2 is not 9999.
        If NEW4 = 999 And NEW2 <> 9999 Then
            ' Style 0 shows only an OK button, so the check below follows the usual dismissal.
            Msg = MsgBox("基本データが未入力です", 0, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                ' The result is set before Form2 opens modally, and Return skips all file reading
                ' for this form.
                Me.DialogResult = DialogResult.OK
                Dim f As New Form2
                f.ShowDialog()
                Return
            End If
        End If

        Call PictureBoxCls()
        Call TextBoxCls()
        ' FreeFile picks an unused file number so that FileGet and FileClose address this file
        ' only.
        filenum = FreeFile()
        ' Random mode reads whole records by record number. The records read below are 3, 38–49,
        ' 80–81, 140, 290–326, 708–709, 1201–1230 and 1730–1740.
        FileOpen(filenum, savefile, OpenMode.Random, , , )
        ''属性データの読込み
        FileGet(filenum, D(0), 3)
        ' C(0) to C(11) come from records 38 to 49; for example C(3) is at record 41.
        For I = 0 To 11
            J = I + 38
            FileGet(filenum, C(I), J)
        Next I
        FileGet(filenum, D(21), 708)
        FileGet(filenum, D(22), 709)
        FileGet(filenum, SANTEI, 80)
        FileGet(filenum, EIKYO, 81)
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
        FileGet(filenum, KANNYU, 317)
        FileGet(filenum, SISUI, 319)
        FileGet(filenum, KEISU(12), 320)
        FileGet(filenum, KEISU(13), 321)
        FileGet(filenum, KEISU(14), 322)
        FileGet(filenum, EIKYOUR, 323)
        FileGet(filenum, MIKAKER, 324)
        FileGet(filenum, MIKAKE, 325)
        FileGet(filenum, KEISU(15), 326)
        ' The title shows the project file name from FilenameDir.
        Me.Text = "地下水状態・定常状態 （" + FilenameDir + "）"

        '実行ファイルデータの読込み
        J = 304
        ' KEISU(1) to KEISU(11) come from records 304 to 314. KEISU(12) to KEISU(15) were read
        ' above from 320–322 and 326.
        For I = 1 To 11
            FileGet(filenum, KEISU(I), J)
            J = J + 1
        Next I

        ' Each well takes two consecutive records, so DT(I, I1) sits at record 1201 + 2*I + I1.
        ' For example DT(3, 1) is at 1208, and the last, DT(9, 1), is at 1220.
        J = 1201 '井戸データの読込み
        For I = 0 To 9
            For I1 = 0 To 1
                FileGet(filenum, DT(I, I1), J)
                J = J + 1
            Next I1
        Next I

        ' HK(0) to HK(9) follow directly at records 1221 to 1230.
        J = 1221 '不透水データの読込み
        For I = 0 To 9
            FileGet(filenum, HK(I), J)
            J = J + 1
        Next I

        ' HDW(0) to HDW(10) come from records 1730 to 1740.
        J = 1730 '透水係数より数値を読込み配列HDWに代入
        For I = 0 To 10
            FileGet(filenum, HDW(I), J)
            J = J + 1
        Next I

        FileClose(filenum)

        ' When NEWF is 999999 nothing is displayed; the values read stay only in the globals.
        If NEWF = 999999 Then
            '新規作成
        Else
            ''属性値を属性画面に表示
            If D(0) = 2 Then
                GroupBox402.Enabled = False
            End If
            ' C(0) picks the radio button. Code 1 sets SANTEIF4 to 0, code 2 copies SANTEI, and
            ' both take D4 from KEISU(1). Any other code leaves these unchanged.
            If C(0) = 1 Then
                Radio401.Checked = True
                TextBox403.ReadOnly = True
                SANTEIF4 = 0
                D4 = KEISU(1)
            ElseIf C(0) = 2 Then
                Radio402.Checked = True
                TextBox403.ReadOnly = True
                SANTEIF4 = SANTEI
                D4 = KEISU(1)
            End If
            ' Label14 starts empty so that a TEKIYOU outside the cases below leaves no old text.
            Label14.Text = ""
            ' GUN 2 selects the single-well wording and any other value the group-well wording.
            ' TEKIYOU 1 to 12 picks the aquifer case, and other values leave TextBox22 as it was.
            If GUN = 2 Then
                Select Case TEKIYOU
                    Case Is = 1
                        TextBox22.Text = "被圧地下水完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 2
                        TextBox22.Text = "被圧地下水不完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 3
                        TextBox22.Text = "不圧地下水完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 4
                        TextBox22.Text = "不圧地下水不完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 5
                        TextBox22.Text = "軸対称浸透被圧帯水層不完全貫入状態(井底からのみ排水)　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 6
                        TextBox22.Text = "断面２次元浸透被圧帯水層完全貫入状態　　　　　　　　　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 7
                        TextBox22.Text = "断面２次元浸透被圧帯水層不完全貫入状態　　　　　　　　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 8
                        TextBox22.Text = "断面２次元浸透不圧帯水層完全貫入状態　　　　　　　　　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 9
                        TextBox22.Text = "断面２次元浸透不圧帯水層不完全貫入状態　　　　　　　　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 10
                        TextBox22.Text = "断面２次元浸透不圧帯水層完全貫入状態(不透水層が深い)　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 11
                        TextBox22.Text = "軸対称被圧完全貫入状態(非定常)　　　　　　　　　　　　　　　掘削部全体の必要揚水量を単一井戸として計算"
                    Case Is = 12
                        TextBox22.Text = "軸対称不圧完全貫入状態(非定常)　　　　　　　　　　　　　　　掘削部全体の必要揚水量を単一井戸として計算"

                End Select
            Else
                Select Case TEKIYOU
                    Case Is = 1
                        TextBox22.Text = "被圧地下水完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 2
                        TextBox22.Text = "被圧地下水不完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 3
                        TextBox22.Text = "不圧地下水完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 4
                        TextBox22.Text = "不圧地下水不完全貫入状態" + vbCrLf + "掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 5
                        TextBox22.Text = "軸対称浸透被圧帯水層不完全貫入状態(井底からのみ排水)  　　　掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 6
                        TextBox22.Text = "断面２次元浸透被圧帯水層完全貫入状態  　　　　　　　　　　　掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 7
                        TextBox22.Text = "断面２次元浸透被圧帯水層不完全貫入状態  　　　　　　　　　　掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 8
                        TextBox22.Text = "断面２次元浸透不圧帯水層完全貫入状態  　　　　　　　　　　　掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 9
                        TextBox22.Text = "断面２次元浸透不圧帯水層不完全貫入状態  　　　　　　　　　　掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 10
                        TextBox22.Text = "断面２次元浸透不圧帯水層完全貫入状態(不透水層が深い) 　　　 掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 11
                        TextBox22.Text = "被圧帯水層完全貫入状態(非定常) 　　　　　　　　　　　　　　 掘削部全体の必要揚水量を群井戸として計算"
                    Case Is = 12
                        TextBox22.Text = "不圧帯水層完全貫入状態(非定常)  　　　　　　　　　　　　　　掘削部全体の必要揚水量を群井戸として計算"

                End Select
            End If

            ' The number format gives thousands separators and three decimals, e.g. 1234.5 shows
            ' as 1,234.500.
            TextBox403.Text = Format(C(3), "###,##0.000")

            ' The case code decides which extra lengths apply. Cases 1, 6, 11 and 3, 8, 12 grey
            ' out both TextBox23 and TextBox21.
            Select Case TEKIYOU
                Case Is = 1, 6, 11
                    Label20.Text = "――――――　"
                    TextBox23.BackColor = Color.DarkGray
                    TextBox23.Visible = True
                    TextBox21.BackColor = Color.DarkGray
                    TextBox21.Visible = True

                    Label14.Text = "――――――　"
                ' Cases 2 and 7 show the penetration length W from KANNYU and grey only TextBox21.
                Case Is = 2, 7

                    Label20.Text = "井戸の帯水層への貫入長 　　　　　　   W (m)"
                    TextBox23.Text = Format(KANNYU, "###,##0.000")
                    TextBox21.BackColor = Color.DarkGray
                    TextBox21.Visible = True

                    Label14.Text = "――――――　"
                Case Is = 3, 8, 12
                    Label20.Text = "――――――　"
                    TextBox23.BackColor = Color.DarkGray
                    TextBox23.Visible = True
                    TextBox21.BackColor = Color.DarkGray
                    TextBox21.Visible = True
                    Label14.Text = "――――――　"
                ' Cases 4, 5, 9 and 10 show both W from KANNYU and the well length t below the
                ' inner water level from NAISUI.
                Case Is = 4, 5, 9, 10
                    Label20.Text = "井戸の帯水層への貫入長 　　　　　　   W (m)"
                    TextBox23.Text = Format(KANNYU, "###,##0.000")

                    Label14.Text = "内水位以深の井戸の長さ 　　　 　　　  t (m)"
                    TextBox21.Text = Format(NAISUI, "###,##0.000")

            End Select
            ' TOUSUI 1 to 4 selects the unit in the labels: m/min, m/sec, cm/min or cm/sec. Other
            ' values leave the labels unchanged.
            If TOUSUI = 1 Then
                Label408.Text = "透水係数(加重平均値：層別データより)K(m/min)"
                Label6.Text = "透水係数  K(m/min)"
            ElseIf TOUSUI = 2 Then
                Label408.Text = "透水係数(加重平均値：層別データより)K(m/sec)"
                Label6.Text = "透水係数  K(m/sec)"
            ElseIf TOUSUI = 3 Then
                Label408.Text = "透水係数(加重平均値：層別データより)K(cm/min)"
                Label6.Text = "透水係数  K(cm/min)"
            ElseIf TOUSUI = 4 Then
                Label408.Text = "透水係数(加重平均値：層別データより)K(cm/sec)"
                Label6.Text = "透水係数  K(cm/sec)"
            End If
            TextBox401.Text = Format(C(1), "###,##0.000")
            TextBox402.Text = Format(C(2), "###,##0.000")
            TextBox403.Text = Format(C(3), "###,##0.000")
            TextBox404.Text = Format(C(4), "###,##0.000")
            TextBox405.Text = Format(C(5), "###,##0.000")
            TextBox406.Text = Format(C(6), "###,##0.000")
            TextBox407.Text = Format(C(7), "###,##0.000")
            ' Coefficients use ten decimals so that small values such as 0.0000012 stay visible.
            TextBox408.Text = Format(KEISU(11), "###,##0.0000000000")
            TextBox409.Text = Format(C(9), "###,##0.0000000000")
            TextBox410.Text = Format(C(10), "###,##0.000")

            ' Row 0 of DT and KEISU(1) are always shown.
            TextBox1.Text = Format(DT(0, 0), "###,##0.000")
            TextBox2.Text = Format(KEISU(1), "###,##0.0000000000")

            ' SISUI 1 shows the cutoff-wall fields: thickness d from KEISU(14), depth Lw from
            ' KEISU(15) and Kw from KEISU(12), with the unit taken from TOUSUI. Any other value
            ' hides all six of these controls.
            If SISUI = 1 Then
                Label22.Text = "止水壁の厚さ 　　　         　　　   ｄ (m)"
                TextBox25.Text = Format(KEISU(14), "###,##0.000")
                Label23.Text = "止水壁の深さ 　　　         　　　   Lw (m)"
                TextBox26.Text = Format(KEISU(15), "###,##0.000")
                If TOUSUI = 1 Then
                    Label21.Text = "透水係数                         Kw(m/min)"
                ElseIf TOUSUI = 2 Then
                    Label21.Text = "透水係数                         Kw(m/sec)"
                ElseIf TOUSUI = 3 Then
                    Label21.Text = "透水係数                         Kw(cm/min)"
                ElseIf TOUSUI = 4 Then
                    Label21.Text = "透水係数                         Kw(cm/sec)"
                End If
                TextBox24.Text = Format(KEISU(12), "###,##0.0000000000")
            Else
                TextBox25.Visible = False
                Label22.Visible = False
                TextBox26.Visible = False
                Label23.Visible = False
                TextBox24.Visible = False
                Label21.Visible = False
            End If

            ' Rows 1 to 9 show only when DT(n, 0) is positive, paired with KEISU(n + 1); e.g.
            ' DT(4, 0) goes with KEISU(5). Rows with 0 or negative values keep the text left by
            ' TextBoxCls.
            If DT(1, 0) > 0 Then
                TextBox3.Text = Format(DT(1, 0), "###,##0.000")
                TextBox4.Text = Format(KEISU(2), "###,##0.0000000000")
            End If
            If DT(2, 0) > 0 Then
                TextBox5.Text = Format(DT(2, 0), "###,##0.000")
                TextBox6.Text = Format(KEISU(3), "###,##0.0000000000")
            End If
            If DT(3, 0) > 0 Then
                TextBox7.Text = Format(DT(3, 0), "###,##0.000")
                TextBox8.Text = Format(KEISU(4), "###,##0.0000000000")
            End If
            If DT(4, 0) > 0 Then
                TextBox9.Text = Format(DT(4, 0), "###,##0.000")
                TextBox10.Text = Format(KEISU(5), "###,##0.0000000000")
            End If
            If DT(5, 0) > 0 Then
                TextBox11.Text = Format(DT(5, 0), "###,##0.000")
                TextBox12.Text = Format(KEISU(6), "###,##0.0000000000")
            End If
            If DT(6, 0) > 0 Then
                TextBox13.Text = Format(DT(6, 0), "###,##0.000")
                TextBox14.Text = Format(KEISU(7), "###,##0.0000000000")
            End If
            If DT(7, 0) > 0 Then
                TextBox15.Text = Format(DT(7, 0), "###,##0.000")
                TextBox16.Text = Format(KEISU(8), "###,##0.0000000000")
            End If
            If DT(8, 0) > 0 Then
                TextBox17.Text = Format(DT(8, 0), "###,##0.000")
                TextBox18.Text = Format(KEISU(9), "###,##0.0000000000")
            End If
            If DT(9, 0) > 0 Then
                TextBox19.Text = Format(DT(9, 0), "###,##0.000")
                TextBox20.Text = Format(KEISU(10), "###,##0.0000000000")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hook callback. On the first activation it sees, it moves the activated window and removes
    ''' the hook, so it acts only once per installation.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As Integer) As Integer
        Console.WriteLine(Me.Left)
        Console.WriteLine(Me.Top)
        Console.WriteLine(Me.Height)

        ' The target point is based on this form: 210 pixels left of its left edge, at half its
        ' height. For example Left 500, Top 100 and Height 400 give X 290 and Y 300. LINE19 and
        ' LINE20 are shared globals.
        LINE19 = Me.Left - 210
        LINE20 = Me.Top + Me.Height / 2

        ' Errors from the API calls are ignored so the callback always reaches its return value.
        On Error Resume Next
        If (nCode = HCBT_ACTIVATE) Then
            ' Moves only the position; the size flags make 0, 0 ignored, and the window keeps its
            ' z-order and activation.
            SetWindowPos(wParam, IntPtr.Zero, LINE19, LINE20, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            ' The hook is removed right after the first move, so later activations are not moved.
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' Returning 0 lets the activation go ahead.
        CBTProc = 0
        On Error GoTo 0
    End Function

    ''' <summary>
    ''' Prepares the drawing surface of PictureBox401: a white bitmap of the box's size.
    ''' </summary>
    Private Sub Graphics()
        ' A new Bitmap starts transparent, so PictureBoxCls fills it with white. This call must
        ' run before any code that draws on PictureBox401.Image.
        PictureBox401.Image = New Bitmap(PictureBox401.Width, PictureBox401.Height)
        Call PictureBoxCls()
    End Sub

    ''' <summary>
    ''' Redraws PictureBox401 from its bitmap.
    ''' </summary>
    Private Sub GraphicsRedraw1()
        PictureBox401.Refresh()
    End Sub

    ''' <summary>
    ''' Clears PictureBox401 to white.
    ''' </summary>
    Private Sub PictureBoxCls()
        ' Needs PictureBox401.Image to be set, which Graphics does. The Graphics object is
        ' disposed after the clear, and Refresh then shows the result.
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PictureBox401.Image)
        g.Clear(Color.White)
        g.Dispose()
        PictureBox401.Refresh()
    End Sub

    ''' <summary>
    ''' Clears every text box of the screen; all of them sit in GroupBox402.
    ''' </summary>
    Private Sub TextBoxCls()
        ' Only direct children of GroupBox402 are visited; text boxes inside nested containers are
        ' not cleared.
        For Each ctl As Control In GroupBox402.Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Clears the entry boxes after the user answers No to the confirmation, so the values are
    ''' entered again.
    ''' </summary>
    Private Sub TextBoxCls1()
        ' Does the same as TextBoxCls.
        Call TextBoxCls()
    End Sub

End Class
