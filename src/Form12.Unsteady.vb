Partial Public Class Form12
    Inherits System.Windows.Forms.Form

#Region "非定常状態の計算"
    ''' <summary>
    ''' The unsteady twin of FORM12TEIZYOU: the drawdown at each check point, from the values
    ''' Form12_Load read. Shown in TextBox1250 to 1298 and saved as U(37) (331) and H (332 to 379).
    ''' </summary>
    Private Sub FORM12HITEIZYOU()
        ' The planned drawdown S of the unsteady state.
        U(37) = U(2)
        ' Sn = Σ Sni over the wells, Sni = 0.0796·Qbi·Wi(u)/T, ui = xni²·s/(4T·t) (GOPRI.DrawdownAtCheckPoints), with
        ' Wi(u) = Log(2.25/(4u)) and T = T(19), s = U(8), t = U(9) as in Form9.Unsteady. Qbi is Form11's
        ' per-well rate T·S/nd/(0.0796·Wi(u)), its u taken at the distance W(1,i) from the planned
        ' point, so that Sn there comes out as S. A well on the point is skipped.
        Dim QBI() As Double = Form11.QBIKEISAN()
        For I = 0 To D(16) - 1
            A = 0
            For I1 = 0 To D(13) - 1
                L11 = Math.Sqrt(((X(2, I) - X(1, I1)) ^ 2) + ((Y(2, I) - Y(1, I1)) ^ 2))
                If L11 > 0 Then
                    U1 = (L11 ^ 2) * U(8) / (4 * T(19) * U(9))
                    A = A + 0.0796 * QBI(I1) * Math.Log(2.25 / (4 * U1)) / T(19)
                End If
            Next I1
            H(I, 0) = I + 1
            H(I, 1) = X(2, I)
            H(I, 2) = Y(2, I)
            H(I, 3) = A
        Next I

        ' Row I takes TextBox1251 + 4·I onward; rows past D(16) keep what TextBoxCls left.
        TextBox1250.Text = Format(U(37), "###,##0.000")
        For I = 0 To D(16) - 1
            TabPage1202.Controls("TextBox" & (1251 + 4 * I)).Text = Format(H(I, 0), "#0")
            For I1 = 1 To 3
                TabPage1202.Controls("TextBox" & (1251 + 4 * I + I1)).Text = Format(H(I, I1), "###,##0.000")
            Next I1
        Next I

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, U(37), 331)
        J = 332
        For I = 0 To D(16) - 1
            For I1 = 0 To 3
                FilePut(filenum, H(I, I1), J)
                J = J + 1
            Next I1
        Next I
        FileClose(filenum)
    End Sub
#End Region
End Class
