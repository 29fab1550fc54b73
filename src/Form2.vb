''' <summary>
''' Loads the basic case settings from fixed records of the random-access save file into shared
''' variables, shows them as list choices and a length, and on OK writes them back. Load opens,
''' reads and closes the file, then fills the controls through SENTAKU. It skips filling them only
''' when NEWF = 999999 and the basic data has not yet been saved (NEW2 &lt;&gt; 9999). OK checks
''' every choice, turns list indexes back into stored codes, derives KANZAN and copies the
''' groundwater state into C(0) and U(39). It then writes the same records it read, plus records 38,
''' 303 and 707, and sets NEW2 before closing.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FreeFile returns an unused file number. The file is opened, read and closed within Load,
        ' so no file stays open while the form is shown.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ''基本データの読込み
        FileGet(filenum, TITLE, 1)
        ' These record numbers must match the FilePut list in Button201_Click. D(3), MODEL, FUTO
        ' and SOKO are not edited on this form, but they are read so that OK writes them back as
        ' held.
        FileGet(filenum, D(0), 3)
        FileGet(filenum, D(2), 5)
        FileGet(filenum, D(3), 6)
        FileGet(filenum, SANTEI, 80)
        FileGet(filenum, EIKYO, 81)
        FileGet(filenum, MODEL, 290)
        FileGet(filenum, IDO, 291)
        FileGet(filenum, FUTO, 292)
        FileGet(filenum, SOKO, 294)
        FileGet(filenum, LL, 295)
        FileGet(filenum, TEKIYOU, 299)
        FileGet(filenum, TIKA, 300)
        FileGet(filenum, GUN, 301)
        FileGet(filenum, TOUSUI, 302)
        FileGet(filenum, SISUI, 319)
        Me.Text = "基本データ （" & FilenameDir & "）"
        FileClose(filenum)

        TextBox201.Text = TITLE
        ' A new project's records are all 0, so nothing is chosen until the basic data is entered.
        If NEWF = 999999 And NEW2 <> 9999 Then
            '新規作成
        Else
            ' Most codes are stored 1-based, so the list index is the code minus 1. For example,
            ' D(0) = 2 selects the second item. SANTEI and EIKYO are stored as the index itself.
            SENTAKU(ComboBox201, D(0) - 1)
            SENTAKU(ComboBox202, D(2) - 1)
            ' TIKA, SISUI: 1 = 被圧 / 有, any other value = 不圧 / 無.
            SENTAKU(ComboBox203, IIf(TIKA = 1, 0, 1))
            SENTAKU(ComboBox204, TEKIYOU - 1)
            SENTAKU(ComboBox205, GUN - 1)
            SENTAKU(ComboBox206, TOUSUI - 1)
            SENTAKU(ComboBox207, IIf(SISUI = 1, 0, 1))
            SENTAKU(ComboBox208, SANTEI)
            SENTAKU(ComboBox209, EIKYO)
            SENTAKU(ComboBox210, IDO - 1)
            ' LL is shown with three decimals and thousands separators, for example 1234.5 as
            ' "1,234.500".
            TextBox202.Text = Format(LL, "###,##0.000")
        End If
    End Sub

    ''' <summary>
    ''' Selects the item of a stored code; a code outside the list selects nothing.
    ''' </summary>
    Private Sub SENTAKU(ByVal CB As ComboBox, ByVal N As Double)
        ' A code of 0 read from an unfilled record gives N = -1, so nothing is selected and OK
        ' will then ask for that choice.
        If N >= 0 And N < CB.Items.Count Then CB.SelectedIndex = CInt(N) Else CB.SelectedIndex = -1
    End Sub

    Private Sub Button201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button201.Click
        ' Each check exits on the first missing choice, so one click reports at most one message.
        If ComboBox201.SelectedIndex < 0 Then MsgBox("経過時間を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox202.SelectedIndex < 0 Then MsgBox("影響半径の算定方法を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox203.SelectedIndex < 0 Then MsgBox("地下水状態を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox204.SelectedIndex < 0 Then MsgBox("適用条件を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox205.SelectedIndex < 0 Then MsgBox("必要揚水量の計算方法を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox206.SelectedIndex < 0 Then MsgBox("透水係数の単位を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox207.SelectedIndex < 0 Then MsgBox("止水壁の有無を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox208.SelectedIndex < 0 Then MsgBox("平均透水係数の算定方法を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox209.SelectedIndex < 0 Then MsgBox("影響圏の扱いを選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        If ComboBox210.SelectedIndex < 0 Then MsgBox("井戸状態を選択して下さい", MsgBoxStyle.OkOnly) : Exit Sub
        ' L is printed only for the cross-section cases 6 to 10.
        If ComboBox204.SelectedIndex >= 5 And ComboBox204.SelectedIndex <= 9 Then
            If Not IsNumeric(TextBox202.Text) Then
                MsgBox("断面２次元浸透延長は数値を入力して下さい", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            LL = CDbl(TextBox202.Text)
        Else
            ' The other cases store 0, so no length from an earlier case is kept in record 295.
            LL = 0
        End If

        Msg = MsgBox("基本データはOKですか", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "入力値の確認")
        ' No: nothing is saved and the entries stay for correction.
        If Msg = MsgBoxResult.No Then
            ' Setting Msg to 10, which is neither Yes, No nor OK, keeps this answer from being
            ' seen later in the shared Msg.
            Msg = 10
            Exit Sub
        End If

        TITLE = TextBox201.Text
        ' Indexes are converted back to codes as the reverse of the load: index + 1, except SANTEI
        ' and EIKYO, which keep the index.
        D(0) = ComboBox201.SelectedIndex + 1
        D(2) = ComboBox202.SelectedIndex + 1
        TIKA = ComboBox203.SelectedIndex + 1
        ' Form4 reads the state from C(0) and Form5 from U(39); all three agree.
        C(0) = TIKA
        U(39) = TIKA
        TEKIYOU = ComboBox204.SelectedIndex + 1
        GUN = ComboBox205.SelectedIndex + 1
        TOUSUI = ComboBox206.SelectedIndex + 1
        ' KANZAN turns a permeability in the entered unit into m/min.
        KANZAN = Choose(TOUSUI, 1, 60, 0.01, 0.6)
        SISUI = ComboBox207.SelectedIndex + 1
        SANTEI = ComboBox208.SelectedIndex
        EIKYO = ComboBox209.SelectedIndex
        IDO = ComboBox210.SelectedIndex + 1

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, TITLE, 1)
        FilePut(filenum, D(0), 3)
        FilePut(filenum, D(2), 5)
        FilePut(filenum, D(3), 6)
        ' Record 38 is the first slot of C(0) to C(11), which Form4 writes to records 38 to 49.
        FilePut(filenum, C(0), 38)
        FilePut(filenum, SANTEI, 80)
        FilePut(filenum, EIKYO, 81)
        FilePut(filenum, MODEL, 290)
        FilePut(filenum, IDO, 291)
        FilePut(filenum, FUTO, 292)
        FilePut(filenum, SOKO, 294)
        FilePut(filenum, LL, 295)
        FilePut(filenum, TEKIYOU, 299)
        FilePut(filenum, TIKA, 300)
        FilePut(filenum, GUN, 301)
        FilePut(filenum, TOUSUI, 302)
        FilePut(filenum, KANZAN, 303)
        FilePut(filenum, SISUI, 319)
        FilePut(filenum, U(39), 707)
        FileClose(filenum)
        ' With NEW2 = 9999, the load test lets later openings of a new project fill the controls
        ' from the saved records.
        NEW2 = 9999
        Me.Close()
    End Sub

    Private Sub Button202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button202.Click
        ' Cancel writes nothing. The shared variables keep the values read at load.
        Me.Close()
    End Sub

End Class
