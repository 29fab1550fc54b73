''' <summary>
''' Reads design values from a random-access data file into shared arrays, shows the steady and/or
''' unsteady qo for the case stored in D(0), and lets the user choose or type in a pump whose
''' capacity is written back to the same file. Load opens the file, reads it and closes it again, so
''' Button1303 reopens it before each selection. Button1303 puts the capacity in D(17), installs a
''' CBT hook on the current thread and then shows a confirmation box. CBTProc moves that box next to
''' this form when it is activated, then removes the hook. intHookProcHandle must be set before the
''' box appears, because CBTProc uses it to unhook.
''' </summary>
Public Class Form13
    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（API関数のメモリ定数や処理結果の戻り値の解釈など）
    '
    Public Const GWL_HINSTANCE As Integer = (-6)
    ''' <summary>
    ''' WH_CBT together with HCBT_ACTIVATE lets the hook see a window just before it is activated,
    ''' which is when CBTProc moves it.
    ''' </summary>
    Private Const WH_CBT As Integer = 5
    Private Const HCBT_ACTIVATE As Integer = 5
    ''' <summary>
    ''' These flags are OR-ed for SetWindowPos so that only the position changes, while size,
    ''' z-order and activation are kept.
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
    ''' The delegate is kept in a field so it stays referenced while native code may still call it;
    ''' a local delegate could be garbage-collected.
    ''' </summary>
    Private CBTProcDelegate As tagCBTProc

    '
    '   プロシージャでタイトルバーの表示位置を移動するための
    '   データ宣言（API関数の定義）
    '
    Public Declare Function GetWindowLong Lib "user32.dll" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    Public Declare Function GetCurrentThreadId Lib "kernel32.dll" () As Integer
    Public Delegate Function tagCBTProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As Integer) As Integer
    Public Declare Function SetWindowsHookEx Lib "user32.dll" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As tagCBTProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As Integer
    Public Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Integer
    Public Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal hhk As Integer) As Integer
    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The record numbers below are fixed positions in the file; Button1303 later writes
        ' records 2 and 706 of the same file.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        '
        ' データファイルより必要な変数に代入
        '
        FileGet(filenum, SISUI, 319)            '指数
        FileGet(filenum, KEISU(12), 320)        'ｋ１
        FileGet(filenum, KEISU(13), 321)        'ｋ2
        FileGet(filenum, KEISU(14), 322)        '総合係数

        FileGet(filenum, EIKYOUR, 323)          '永久影響の有無
        FileGet(filenum, MIKAKER, 324)          '未定数項の有無
        FileGet(filenum, MIKAKE, 325)           '未定数次数

        Me.Text = "揚水ポンプの選定 （" & FilenameDir & "）"
        '
        ' データファイルより必要な配列に代入
        '
        I = 0
        ' Copies records 3 through 13 into D(0) through D(10): J = I + 3, so I = 0 reads record 3
        ' and I = 10 reads record 13.
        Do Until I > 10
            J = I + 3
            FileGet(filenum, D(I), J)            'データ１
            I = I + 1
        Loop

        FileGet(filenum, C(33), 704)             'ｑo
        FileGet(filenum, U(38), 705)             'ｑo

        FileGet(filenum, SE(0), 140)            '選択方法
        '
        '
        If D(0) = 2 Then                        '場合分け
            ' D(0) selects the case: 2 makes the steady box read-only and 1 makes the unsteady box
            ' read-only, while 3 leaves both editable and fills both.
            TextBox1301.ReadOnly = True
        ElseIf D(0) = 1 Then
            TextBox1302.ReadOnly = True
        End If
        '
        '
        If D(0) = 1 Or D(0) = 3 Then
            ' The format adds thousands separators and three decimals, so 1234.5 is shown as
            ' "1,234.500".
            TextBox1301.Text = Format(C(33), "###,##0.000")     'ｑo(定常時)の表示
        End If
        If D(0) = 2 Or D(0) = 3 Then
            TextBox1302.Text = Format(U(38), "###,##0.000")     'ｑo(非定常時)の表示
        End If

        FileClose(filenum)

        ' Only D(0) = 1 keeps GroupBox1301 enabled; every other value, 3 included, disables
        ' GroupBox1301 instead.
        If D(0) = 1 Then
            GroupBox1302.Enabled = False
        Else
            GroupBox1301.Enabled = False
        End If


    End Sub


    Private Sub Button1301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1301.Click
        Dim F As New Form8
        F.Show()

    End Sub

    Private Sub Button1302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1302.Click
        ' Yes closes this form; any other answer opens a new Form13 modally and clears the text
        ' boxes only after that dialog is closed.
        Msg = MsgBox("入出力選択画面に戻りますか", MsgBoxStyle.YesNo, "選択画面に戻る")
        If Msg = MsgBoxResult.Yes Then
            FileClose(filenum)
            Me.Close()
            Exit Sub
        End If
        Dim F As New Form13
        F.ShowDialog()

        TextBoxCls()

    End Sub

    Private Sub TextBoxCls()

        TextBox1301.Text = ""
        TextBox1302.Text = ""
        TextBox1303.Text = ""
        TextBox1304.Text = ""

    End Sub

    Private Sub ComboBox1301_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1301.SelectedIndexChanged

    End Sub

    Private Sub ComboBox1301_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1301.GotFocus

    End Sub

    Private Sub Button1303_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1303.Click
        ' The file is reopened here because Load closed it.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        ComboBox1301.DroppedDown = True             'コンボボックス展開（キーボード入力も可能）

        ' The special entry "入力" switches to typing the name and capacity in input boxes; any
        ' other text is looked up in the catalogue below.
        PONP = ComboBox1301.Text
        Msg = MsgBoxResult.No

        ' Msg starts at No, so the body runs at least once.
        Do While Msg = MsgBoxResult.No

            If PONP = "入力" Then
1110:           PONP = InputBox("揚水ポンプ名称を入力してください", "使用ポンプ名称の入力")
                ' An empty name, or Cancel on the confirmation, jumps back to the name input box
                ' until a name is accepted.
                If PONP = "" Then
1111:               Msg = MsgBox("名称を入力してください", , "入力の確認")
                    If Msg = MsgBoxResult.Ok Then GoTo 1110
                Else
                    Msg = MsgBox("名称は" & PONP & "です", MsgBoxStyle.OkCancel, "入力の確認")
                    If Msg = MsgBoxResult.Cancel Then GoTo 1110
                End If
                TextBox1303.Text = PONP
1112:           Try
                    DAT1 = InputBox("揚水ポンプ可能揚水量を入力してください m3/min", "可能揚水量の入力")
                    ' CDbl throws on non-numeric text, including an empty string, and the Catch
                    ' asks again; zero or negative values are rejected by the test below. For
                    ' example "0.5" is accepted, while "abc" goes to the Catch.
                    D(17) = CDbl(DAT1)
                    If D(17) <= 0 Or DAT1 = "" Then
1113:                   Msg = MsgBox("可能揚水量を入力してください", , "入力の確認")
                        If Msg = MsgBoxResult.Ok Then GoTo 1112
                    Else
                        DAT1 = CStr(D(17))
                        Msg = MsgBox("可能揚水量は " & DAT1 & " m3/minです", MsgBoxStyle.OkCancel, "入力の確認")
                        If Msg = MsgBoxResult.Cancel Then GoTo 1112
                    End If
                    TextBox1304.Text = Format(D(17), "##0.000 m3/min")
                Catch
                    Msg = MsgBox("可能揚水量を入力してください", , "入力の確認")
                    If Msg = MsgBoxResult.Ok Then GoTo 1112
                End Try
            End If
            '
            If PONP <> "入力" Then
                ' Each catalogue text maps to its capacity in m3/min; text that matches none of
                ' them leaves D(17) at its previous value.
                If PONP = "口径   40㎜　 0.15m3/min" Then D(17) = 0.15
                If PONP = "口径   50㎜　 0.25m3/min" Then D(17) = 0.25
                If PONP = "口径   65㎜　 0.40m3/min" Then D(17) = 0.4
                If PONP = "口径   80㎜　 0.65m3/min" Then D(17) = 0.65
                If PONP = "口径  100㎜ 　1.00m3/min" Then D(17) = 1
                If PONP = "口径  125㎜　 1.65m3/min" Then D(17) = 1.65
                If PONP = "口径  150㎜　 2.55m3/min" Then D(17) = 2.55
                If PONP = "口径  200㎜　 4.00m3/min" Then D(17) = 4
                If PONP = "口径  250㎜　 6.50m3/min" Then D(17) = 6.5
                If PONP = "口径  300㎜  10.00m3/min" Then D(17) = 10
                If PONP = "口径  360㎜　14.00m3/min" Then D(17) = 14
                If PONP = "口径  400㎜　16.00m3/min" Then D(17) = 16
                If PONP = "口径  450㎜　25.00m3/min" Then D(17) = 25
                If PONP = "口径  500㎜　30.00m3/min" Then D(17) = 30
                If PONP = "口径  550㎜　37.00m3/min" Then D(17) = 37
                If PONP = "口径  600㎜　45.00m3/min" Then D(17) = 45
                If PONP = "口径  700㎜　60.00m3/min" Then D(17) = 60
                If PONP = "口径  800㎜　85.00m3/min" Then D(17) = 85
                If PONP = "口径  900㎜　95.00m3/min" Then D(17) = 95
                If PONP = "口径 1000㎜ 130.00m3/min" Then D(17) = 130
            End If

            TextBox1303.Text = PONP
            TextBox1304.Text = Format(D(17), "##0.000 m3/min")

            Dim ProcessHandle As IntPtr
            Dim ThreadHandle As Integer

            ' The module instance handle and the current thread id limit the hook to windows of
            ' this thread.
            ProcessHandle = GetWindowLong(Me.Handle, GWL_HINSTANCE)
            ThreadHandle = GetCurrentThreadId()
            CBTProcDelegate = AddressOf CBTProc
            intHookProcHandle = SetWindowsHookEx(WH_CBT, CBTProcDelegate, ProcessHandle, ThreadHandle)

            ' If SetWindowsHookEx returns zero, no confirmation is shown and Msg keeps its earlier
            ' value, which is still No when a catalogue entry was chosen.
            If intHookProcHandle Then
                Msg = MsgBox("ポンプの選定ＯＫ", MsgBoxStyle.YesNo)
            End If

            ' For any answer other than No, the pump name goes to record 2 and the capacity to
            ' record 706.
            If Msg <> MsgBoxResult.No Then
                FilePut(filenum, PONP, 2)
                FilePut(filenum, D(17), 706)
            End If

            FileClose(filenum)

            ' The chosen capacity is also copied to A.
            A = D(17)

            ' No: the dialog is cleared, closed and a fresh Form13 is shown modally.
            If Msg = MsgBoxResult.No Then
                FileClose(filenum)
                TextBoxCls()
                Me.Close()
                Dim F As New Form13
                F.ShowDialog()
                Exit Sub
            End If

            ' With SE(0) = 1 (record 140) this form closes and Form8 opens; otherwise the loop
            ' ends because Msg is no longer No, and this form stays open.
            If SE(0) = 1 Then
                Me.Close()
                Dim F As New Form8
                F.Show()
                Exit Sub
            End If
        Loop
    End Sub

    Private Sub ComboBox1301_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1301.Enter

    End Sub


    Private Function CBTProc(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As Integer) As Integer
        Console.WriteLine(Me.Left)
        Console.WriteLine(Me.Top)
        Console.WriteLine(Me.Height)

        ' The activated window is placed 210 pixels left of this form, with its top at this form's
        ' vertical midpoint; Left 500, Top 100 and Height 400 give 290 and 300.
        LINE19 = Me.Left - 210
        LINE20 = Me.Top + Me.Height / 2

        On Error Resume Next
        ' Only the activation event moves the window and removes the hook, so the move happens
        ' once; other CBT codes just return 0.
        If (nCode = HCBT_ACTIVATE) Then
            SetWindowPos(wParam, IntPtr.Zero, LINE19, LINE20, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            UnhookWindowsHookEx(intHookProcHandle)
        End If
        ' Returning 0 lets the activation go ahead.
        CBTProc = 0
        On Error GoTo 0
    End Function

    Private Sub TextBox1303_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1303.KeyPress
        ' Keys other than digits and "." are suppressed, Enter included, but Enter still moves the
        ' focus to TextBox1304 below.
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> "." Then e.Handled = True

        If e.KeyChar = ControlChars.Cr Then
            TextBox1304.Focus()
        End If
    End Sub

    Private Sub TextBox1304_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1304.KeyPress
        ' The same filter applies here, and Enter moves the focus to Button1303.
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> "." Then e.Handled = True

        If e.KeyChar = ControlChars.Cr Then
            Button1303.Focus()
        End If
    End Sub


End Class
