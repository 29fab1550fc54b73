' Displays the stored groundwater-state and unsteady-flow input for the current project, read from
' the project's random-access save file. On Load it prepares a white drawing bitmap. When NEW5 is
' 999 and NEW2 is not 9999, it reports that basic data are missing and opens Form2 instead.
' Otherwise it clears the boxes, reads fixed record numbers into shared arrays and variables, and
' fills labels and text boxes from them: U(39) picks the radio button and D4, TOUSUI picks the
' units, and TEKIYOU picks the case text. CBTProc and the Win32 declarations form a one-shot CBT
' hook that moves the next activated window beside this form.
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（API関数のメモリ定数や処理結果の戻り値の解釈など）
    '
    Public Const GWL_HINSTANCE As Integer = (-6)
    ''' <summary>
    ''' WH_CBT and HCBT_ACTIVATE are both 5 in Win32 but mean different things: the first selects
    ''' the hook type in SetWindowsHookEx, the second is the nCode the hook receives just before a
    ''' window is activated.
    ''' </summary>
    Private Const WH_CBT As Integer = 5
    Private Const HCBT_ACTIVATE As Integer = 5
    ''' <summary>
    ''' These flags are combined in CBTProc so SetWindowPos keeps the window's size and Z order and
    ''' does not activate it, applying only X and Y.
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
    ''' The delegate passed to SetWindowsHookEx must stay referenced, as in this field, for as long
    ''' as the hook is installed, or the garbage collector may free it while native code still calls
    ''' it.
    ''' </summary>
    Private CBTProcDelegate As tagCBTProc

    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（API関数の定義）
    '
    Public Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    Public Declare Function GetCurrentThreadId Lib "kernel32.dll" () As Integer
    Public Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' Given WH_CBT and the thread id from GetCurrentThreadId, the hook sees only windows of this
    ''' thread; the returned handle is kept in intHookProcHandle, and zero means failure.
    ''' </summary>
    Public Declare Function SetWindowsHookEx Lib "user32.dll" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As Integer
    Public Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Integer
    Public Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal hhk As Integer) As Integer

    Friend WithEvents Radio502 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio501 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox507 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox501 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox512 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox504 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox503 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox505 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox506 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox502 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox509 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox510 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox511 As System.Windows.Forms.TextBox
    Friend WithEvents Label508 As System.Windows.Forms.Label
    Friend WithEvents TextBox508 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox503 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Graphics must run before PictureBoxCls, which draws into PictureBox501.Image and would
        ' fail with no image there.
        Graphics()
        GraphicsRedraw1()

        ' Record 13 is read into D(10) in its own open and close before the NEW5 check.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(10), 13)
        FileClose(filenum)

        ' Only NEW5 = 999 together with NEW2 other than 9999 diverts to Form2, and Exit Sub then
        ' skips all reading and display below.
        If NEW5 = 999 Then
            If NEW2 <> 9999 Then
                Msg = MsgBox("基本データが未入力です", , "データ入力不足")
                ' An OK-only box returns Ok, so this branch runs whenever the box is dismissed.
                If Msg = MsgBoxResult.Ok Then
                    FileClose(filenum)
                    DialogResult = Windows.Forms.DialogResult.OK
                    ' Form2 is shown modally from inside this form's Load, so Load returns only
                    ' after Form2 is closed.
                    Dim F As New Form2
                    F.ShowDialog()
                    Exit Sub
                End If
            End If
        End If

        PictureBoxCls()
        ' Clearing first leaves blank every box the code below does not fill, such as layer rows
        ' without data.
        TextBoxCls()

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        ' U(I) comes from record I + 50, so U(0) to U(13) are records 50 to 63; U(39) is read
        ' separately from record 707.
        For I = 0 To 13
            J = I + 50
            FileGet(filenum, U(I), J)
        Next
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
        FileGet(filenum, T(18), 398)
        FileGet(filenum, T(19), 399)
        FileGet(filenum, U(39), 707)
        Me.Text = "地下水状態・非定常状態 （" & FilenameDir & "）"
        ' KEISU(1) to KEISU(11), the entered permeabilities shown in the layer table, are records
        ' 304 to 314, as Form4 reads them.
        J = 304
        For I = 1 To 11
            FileGet(filenum, KEISU(I), J)
            J = J + 1
        Next I


        ' DT is read row by row: DT(0,0) is record 1201, DT(0,1) is 1202, DT(1,0) is 1203, up to
        ' DT(9,1) at 1220, so HK starts right after at 1221.
        J = 1201
        For I = 0 To 9
            For I1 = 0 To 1
                FileGet(filenum, DT(I, I1), J)
                J = J + 1
            Next
        Next

        J = 1221
        For I = 0 To 9
            FileGet(filenum, HK(I), J)
            J = J + 1
        Next

        ' HDW has 11 entries, records 1730 to 1740.
        J = 1730
        For I = 0 To 10
            FileGet(filenum, HDW(I), J)
            J = J + 1
        Next

        ' Every record is read before the file is closed; the display code below works only from
        ' the variables.
        FileClose(filenum)


        ' A U(39) other than 1 or 2 sets neither radio button and leaves SANTEIF4 and D4 with
        ' whatever they held before.
        If U(39) = 1 Then
            Radio501.Checked = True
            SANTEIF4 = 0.0#
            D4 = 0.0#
        ElseIf U(39) = 2 Then
            ' In mode 2, D4 takes the first layer permeability KEISU(1), which row 0 of the layer
            ' table shows in TextBox2; in mode 1 that box shows 0.0000000000.
            Radio502.Checked = True
            TextBox512.ReadOnly = True
            SANTEIF4 = SANTEI
            D4 = KEISU(1)
        End If

        ' The values are loaded and the mean of basic data is ticked, but with NEWF at 999999
        ' nothing else is displayed and the cleared boxes stay empty.
        If NEWF = 999999 Then Exit Sub

        ' Disabling the group box also disables every control inside it.
        If D(0) = 1 Then
            GroupBox503.Enabled = False '部分貫入 完全貫入のラジオボタン グレー
        End If

        ' A TEKIYOU outside 1 to 12 leaves TextBox22 as it was.
        Select Case TEKIYOU
            Case 1
                TextBox22.Text = "被圧地下水完全貫入状態" & vbCrLf & "掘削部全体の必要揚水量を群井戸として計算"
            Case 2
                TextBox22.Text = "被圧地下水不完全貫入状態" & vbCrLf & "掘削部全体の必要揚水量を群井戸として計算"
            Case 3
                TextBox22.Text = "不圧地下水完全貫入状態" & vbCrLf & "掘削部全体の必要揚水量を群井戸として計算"
            Case 4
                TextBox22.Text = "不圧地下水不完全貫入状態" & vbCrLf & "掘削部全体の必要揚水量を群井戸として計算"
            Case 5
                TextBox22.Text = "CASE-5:軸対称浸透被圧帯水層不完全貫入状態(井底からのみ排水)"
            Case 6
                TextBox22.Text = "CASE-6:断面２次元浸透被圧帯水層完全貫入状態"
            Case 7
                TextBox22.Text = "CASE-7:断面２次元浸透被圧帯水層不完全貫入状態"
            Case 8
                TextBox22.Text = "CASE-8:断面２次元浸透不圧帯水層完全貫入状態"
            Case 9
                TextBox22.Text = "CASE-9:断面２次元浸透不圧帯水層不完全貫入状態"
            Case 10
                TextBox22.Text = "CASE-10:断面２次元浸透不圧帯水層完全貫入状態(不透水層が深い)"

            Case 11
                TextBox22.Text = "被圧地下水層完全貫入状態(非定常)"

            Case 12
                TextBox22.Text = "不圧地下水層完全貫入状態(非定常)"

        End Select

        ' "###,##0.000" gives thousands separators and three decimals, so 1234.5 becomes
        ' "1,234.500" and 0 becomes "0.000".
        TextBox501.Text = Format(U(0), "###,##0.000")
        TextBox502.Text = Format(U(1), "###,##0.000")
        TextBox512.Text = Format(T(18), "###,##0.000")
        TextBox503.Text = Format(U(2), "###,##0.000")
        TextBox504.Text = Format(U(3), "###,##0.000")
        TextBox505.Text = Format(U(4), "###,##0.000")
        TextBox506.Text = Format(U(5), "###,##0.000")
        TextBox507.Text = Format(U(6), "###,##0.000")

        ' Permeabilities use ten decimals, so a value such as 0.00001 shows as "0.0000100000"
        ' instead of rounding to zero.
        TextBox508.Text = Format(KEISU(11), "###,##0.0000000000")
        TextBox509.Text = Format(U(8), "###,##0.0000000000")

        TextBox510.Text = Format(U(9), "###,###,##0.000")
        TextBox511.Text = Format(U(10), "###,##0.000")

        ' Only SISUI = 1 shows the wall thickness KEISU(14), depth KEISU(15) and permeability
        ' KEISU(12); any other value hides these six controls.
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


        ' TOUSUI picks the permeability unit: 1 is m/min, 2 m/sec, 3 cm/min and 4 cm/sec; other
        ' values keep the designer text of both labels.
        If TOUSUI = 1 Then
            Label508.Text = "透水係数(加重平均値：層別データより)K(m/min)"
            Label6.Text = "透水係数  K(m/min)"
        ElseIf TOUSUI = 2 Then
            Label508.Text = "透水係数(加重平均値：層別データより)K(m/sec)"
            Label6.Text = "透水係数  K(m/sec)"
        ElseIf TOUSUI = 3 Then
            Label508.Text = "透水係数(加重平均値：層別データより)K(cm/min)"
            Label6.Text = "透水係数  K(cm/min)"
        ElseIf TOUSUI = 4 Then
            Label508.Text = "透水係数(加重平均値：層別データより)K(cm/sec)"
            Label6.Text = "透水係数  K(cm/sec)"
        End If

        ' Row 0 is always filled, using D4 in place of KEISU(1). Rows 1 to 9 appear only when
        ' DT(i,0) is positive, and each pairs DT(i,0) with KEISU(i+1).
        TextBox1.Text = Format(DT(0, 0), "###,##0.000")
        TextBox2.Text = Format(D4, "###,##0.0000000000")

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

    End Sub

    ''' <summary>
    ''' As the CBT hook, on the first activation after installation it moves the window whose handle
    ''' is in wParam and then removes itself, so later activations are not moved.
    ''' </summary>
    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As Integer) As Integer
        Console.WriteLine(Me.Left)
        Console.WriteLine(Me.Top)
        Console.WriteLine(Me.Height)

        ' The target is 210 pixels left of this form and level with its vertical middle; for Left
        ' 400, Top 300 and Height 500 this gives X 190 and Y 550.
        LINE19 = Me.Left - 210
        LINE20 = Me.Top + Me.Height / 2

        ' Errors inside the callback are skipped so that none escapes into the native caller.
        On Error Resume Next
        If (nCode = HCBT_ACTIVATE) Then
            SetWindowPos(wParam, IntPtr.Zero, LINE19, LINE20, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' Returning 0 lets Windows go on with the activation.
        CBTProc = 0
        On Error GoTo 0
    End Function

    ''' <summary>
    ''' Prepares the drawing surface of PictureBox501: a white bitmap of the box's size.
    ''' </summary>
    Private Sub Graphics()
        ' A new bitmap starts transparent, hence the white fill by PictureBoxCls.
        PictureBox501.Image = New Bitmap(PictureBox501.Width, PictureBox501.Height)
        Call PictureBoxCls()
    End Sub

    ''' <summary>
    ''' Redraws PictureBox501 from its bitmap.
    ''' </summary>
    Private Sub GraphicsRedraw1()
        PictureBox501.Refresh()
    End Sub

    ''' <summary>
    ''' Clears PictureBox501 to white.
    ''' </summary>
    Private Sub PictureBoxCls()
        ' The type is fully qualified because inside this class a plain Graphics names the method
        ' above; Dispose releases the drawing surface's GDI resources.
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PictureBox501.Image)
        g.Clear(Color.White)
        g.Dispose()
        PictureBox501.Refresh()
    End Sub

    ''' <summary>
    ''' Clears every text box of the screen; all of them sit in GroupBox503.
    ''' </summary>
    Private Sub TextBoxCls()
        ' Only direct children of the group box are visited, so text boxes nested in a further
        ' container are not cleared.
        For Each ctl As Control In GroupBox503.Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Clears the entry boxes after the user answers No to the confirmation, so the values are
    ''' entered again.
    ''' </summary>
    Private Sub TextBoxCls1()
        Call TextBoxCls()
    End Sub

End Class
