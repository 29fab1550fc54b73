' When the well-count tab or label is clicked, asks whether to change the deep-well count and
' re-prompts until the entry is non-numeric or at least the decided value. It then writes the
' count to records 128 and 76 of savefile.
Option Strict Off
Option Explicit On
Partial Public Class Form9
	Inherits System.Windows.Forms.Form

    Private Sub TabPage901_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage901.Click, Label909.Click

        filenum = FreeFile() '空いているファイル番号を取得 
        FileOpen(filenum, savefile, OpenMode.Random)

        Msg = MsgBox("ディープウエル設置本数を変更しますか？", MsgBoxStyle.YesNo, "ディープウエル設置本数の変更")

        ' GUN chooses the lower bound: C(21) when GUN is 1, otherwise HTAN(7).
        If GUN = 1 Then
            If Msg = vbYes Then
                Do
                    DAT1 = InputBox("ディープウエル設置本数を入力してください", "ディープウエル設置本数を入力", , 384, 344)
                    ' A non-numeric entry ends the loop and leaves C(22) and HTAN(11) unchanged.
                    If Not IsNumeric(DAT1) Then Exit Do
                    C(22) = DAT1
                    HTAN(11) = C(22)
                    If C(22) < C(21) Then MsgBox("ディープウエル設置本数は決定値以上を入力", , "ディープウエル設置本数の入力ミス")
                Loop While C(22) < C(21)
                TextBox911.Text = Format(C(22), "###,##0")
            End If
            ' These writes also run when the answer is No, storing the current values again.
            FilePut(filenum, C(22), 128)          '計算データ128
            FilePut(filenum, HTAN(11), 76)         'HTTAN
        Else
            If Msg = vbYes Then
                Do
                    DAT1 = InputBox("ディープウエル設置本数を入力してください", "ディープウエル設置本数を入力", , 384, 344)
                    If Not IsNumeric(DAT1) Then Exit Do
                    HTAN(11) = DAT1
                    C(22) = HTAN(11)
                    If HTAN(11) < HTAN(7) Then MsgBox("ディープウエル設置本数は決定値以上を入力", , "ディープウエル設置本数の入力ミス")
                Loop While HTAN(11) < HTAN(7)
                TextBox911.Text = Format(HTAN(11), "###,##0")
            End If
            FilePut(filenum, C(22), 128)          '計算データ128
            FilePut(filenum, HTAN(11), 76)         'HTTAN
        End If
        FileClose(filenum)
    End Sub
End Class
