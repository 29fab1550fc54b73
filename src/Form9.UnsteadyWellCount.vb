' Lets the user change the deep-well count when the tab page or its label is clicked. It re-asks
' until the value is no lower than a minimum, taken from U(23) or HTAN(7) depending on GUN. It
' stores the value in U(24) and HTAN(11), then writes both to records 258 and 76 of savefile.
Partial Public Class Form9
    Inherits System.Windows.Forms.Form

    Private Sub TabPage902_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage902.Click, Label918.Click
        ' When D(0) is 1 nothing happens and savefile is never opened.
        If D(0) = 1 Then Exit Sub

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        Msg = MsgBox("ディープウエル設置本数を変更しますか？", vbYesNo, "ディープウエル設置本数の変更")

        If GUN = 1 Then
            If Msg = vbYes Then

                Do
                    DAT1 = InputBox("ディープウエル設置本数を入力してください", "ディープウエル設置本数を入力", , 384, 344)
                    ' Cancelling or entering non-numeric text leaves the loop without changing
                    ' U(24) or HTAN(11), so their old values are written back.
                    If Not IsNumeric(DAT1) Then Exit Do
                    U(24) = DAT1
                    HTAN(11) = U(24)

                    If U(24) < U(23) Then
                        MsgBox("ディープウエル設置本数は決定値以上を入力", , "ディープウエル設置本数の入力ミス")
                    End If

                Loop While U(24) < U(23)
                TextBox922.Text = Format(U(24), "###,##0")

            End If
            ' Both values are written even when the user answered No, rewriting them unchanged.
            FilePut(filenum, U(24), 258)
            FilePut(filenum, HTAN(11), 76)
        Else
            If Msg = vbYes Then

                Do
                    DAT1 = InputBox("ディープウエル設置本数を入力してください", "ディープウエル設置本数を入力", , 384, 344)

                    If Not IsNumeric(DAT1) Then Exit Do
                    U(24) = DAT1
                    HTAN(11) = U(24)

                    If HTAN(11) < HTAN(7) Then
                        MsgBox("ディープウエル設置本数は決定値以上を入力", , "ディープウエル設置本数の入力ミス")
                    End If

                Loop While HTAN(11) < HTAN(7)
                TextBox922.Text = Format(HTAN(11), "###,##0")

            End If
            FilePut(filenum, U(24), 258)
            FilePut(filenum, HTAN(11), 76)
        End If

        FileClose(filenum)
    End Sub
End Class
