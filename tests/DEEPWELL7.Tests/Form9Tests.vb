''' <summary>
''' Form9 揚水量・ディープウエル本数の決定: 計算処理 runs TEIZYOU/HITEIZYOU by D(0), and the well
''' count change writes the adopted count.
''' </summary>
Public Class Form9Tests
    Private ReadOnly Inputs As New Queue(Of String)
    Private WithEvents InputAnswerer As Timer

    ''' <summary>Answers the next InputBox windows (a plain Form with the title given) in turn.</summary>
    Private Sub Input(ParamArray texts As String())
        For Each text As String In texts
            Inputs.Enqueue(text)
        Next
        If InputAnswerer Is Nothing Then InputAnswerer = New Timer With {.Interval = 50}
        InputAnswerer.Start()
    End Sub

    Private Sub InputAnswerer_Tick(sender As Object, e As EventArgs) Handles InputAnswerer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.Text <> "ディープウエル設置本数を入力" OrElse Inputs.Count = 0 Then Continue For
            box.Controls.OfType(Of TextBox)().First().Text = Inputs.Dequeue()
            box.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Records of the input forms for a group well (GUN = 1), no influence circle (EIKYO = 0),
    ''' 4 wells, planned point at 11.18 m from each. Steady: H = 30, B = 20, S = 5, rw = 0.3,
    ''' FL = 10, ξ = 0.5, k = 0.006, f = 1.2, IDO = 2 with W = 10, T(51) = 10^4. Unsteady: the
    ''' same values in U, s = 0.001, t = 1440, T = 0.12, B = 20, SW = 2.
    ''' </summary>
    Private Sub InputRecords(d0 As Double, d2 As Double)
        Put(3, d0, 4, 2.0, 5, d2, 13, 10.0, 38, 1.0, 81, 0.0, 291, 2.0, 300, 1.0, 301, 1.0, 317, 10.0,
            40, 30.0, 41, 20.0, 42, 5.0, 43, 0.3, 44, 10.0, 45, 0.5, 46, 0.006, 48, 1.2,
            51, 30.0, 52, 5.0, 53, 0.3, 54, 2.0, 56, 0.5, 57, 0.006, 58, 0.001, 59, 1440.0, 60, 1.2, 61, 300.0,
            66, 4.0, 398, 20.0, 399, 0.12, 710, 10000.0,
            600, 20.0, 601, 20.0, 602, 20.0, 603, 20.0)
    End Sub

    <Fact>
    Public Sub SteadyCalculationWritesRateAndWellCount()
        NewProject()
        InputRecords(1, 1)
        WithForm(New Form9, Sub(f)
                                CType(f, Form9).Button903.PerformClick()
                            End Sub)
        ' TEIZYOU: R = 3000·S·√(k/60) = 150; Γ = W/B·(1 + 7·√(rw/2W)·cos(πW/2B)) when below 1.
        Dim syusei = 10 / 20 * (1 + 7 * Math.Sqrt(0.3 / 20) * Math.Cos(Math.PI * 0.25))
        Dim q14 = 2 * Math.PI * 0.006 * 20 * 5 / (Math.Log(150) - Math.Log(10000) / 4) / syusei
        Dim q20 = 2 * Math.PI * 10 * 0.3 * (Math.Sqrt(0.006 / 60) / 15) * 60 * 0.5
        Assert.Equal(syusei, RecD(316), 9)
        Assert.Equal(q14, RecD(120), 9)                 ' C(14) Qw
        Assert.Equal(6.0, RecD(127))                    ' C(21) = ⌈1.2·C(14)/C(20)⌉ (5.52)
        Assert.Equal(4.0, RecD(128))                    ' C(22) = nd
        Assert.Equal(q20 * 4, RecD(132), 9)             ' C(26) = nd·q, which the print reads
        Assert.Equal(0.0, RecD(135))                    ' record 135 stays Qb's
    End Sub

    <Fact>
    Public Sub UnsteadyCalculationWritesRateWellCountAndThePrintedResults()
        NewProject()
        InputRecords(2, 2)
        WithForm(New Form9, Sub(f)
                                CType(f, Form9).Button903.PerformClick()
                            End Sub)
        ' HITEIZYOU (EIKYO = 0): u = x²s/(4Tt), W(u) = ln(2.25/4u), per well A = T·S·f/nd/(0.0796·W).
        Dim w = Function(x As Double) Math.Log(2.25 / (4 * x * x * 0.001 / (4 * 0.12 * 1440)))
        Dim a = 0.12 * 5 * 1.2 / 4 / (0.0796 * w(20))
        Dim q22 = 0.12 * 2 / (0.0796 * w(0.3)) * 0.5
        Dim t17 = 4 * Math.PI * 0.006 * 20 / (q22 * 4) * 5
        Assert.Equal(4 * a, RecD(255), 9)               ' U(21)
        Assert.Equal(14.0, RecD(257))                   ' U(23) = ⌈U(21)/U(22)⌉ (13.3)
        Assert.Equal(4.0, RecD(258))                    ' U(24) = nd
        Assert.Equal(4 * 0.0796 * a * w(10) / 0.12, RecD(262), 9)  ' U(28)
        Assert.Equal(q22 * 4, RecD(264), 9)             ' U(30) = nd·q
        Assert.Equal(10.0, RecD(265))                   ' U(31) = r
        Assert.Equal(300.0, RecD(266))                  ' U(32) = R
        Assert.Equal(10 * 10 * 0.001 / (4 * 0.12 * 1440), RecD(274), 12)  ' IDOKAN1 = u
        Assert.Equal(w(10), RecD(275), 9)               ' IDOKAN2 = W(u)
        Assert.Equal(q22 * 4, RecD(75), 9)              ' HTAN(10) = HTAN(5)·nd, no longer 0
        Assert.Equal(t17, RecD(383), 9)                 ' T(17)
        Assert.Equal(Math.Exp(-t17 - 0.5772), RecD(382), 12)  ' T(16)
    End Sub

    <Fact>
    Public Sub WellCountChangeWritesTheAdoptedCount()
        NewProject()
        InputRecords(3, 1)
        WithForm(New Form9, Sub(f)
                                Dim f9 = CType(f, Form9)
                                f9.Button903.PerformClick()
                                ' Load selects the unsteady page for D(0) = 3: a count under
                                ' U(23) = 14 is refused and asked again.
                                Answer("Yes", "OK")
                                Input("13", "15")
                                f9.Button904.PerformClick()
                                Assert.Contains("ディープウエル設置本数は決定値以上を入力", Messages)
                                Assert.Equal("15", f9.TextBox922.Text)
                                Assert.Equal(15.0, RecD(258))   ' U(24)
                                Assert.Equal(15.0, RecD(76))    ' HTAN(11)
                                ' The 設置数 label of the steady page changes C(22).
                                Answer("Yes")
                                Input("7")
                                Run(f9.Label909, "OnClick", EventArgs.Empty)
                                Assert.Equal(7.0, RecD(128))    ' C(22)
                                Assert.Equal(7.0, RecD(76))     ' HTAN(11)
                                ' An empty entry, as キャンセル gives, keeps the adopted counts on either page.
                                Answer("Yes")
                                Input("")
                                Run(f9.Label909, "OnClick", EventArgs.Empty)
                                Answer("Yes")
                                Input("")
                                f9.Button904.PerformClick()
                                Assert.Equal(7.0, RecD(128))
                                Assert.Equal(15.0, RecD(258))
                            End Sub)
    End Sub

    ''' <summary>
    ''' 影響圏を無視しない, unconfined, 4 wells at 20 m: basic data and the wells' records, the
    ''' layer table entered in the groundwater form (3, 2, 4 and 10 m, all at k = 0.006 m/min),
    ''' then 計算処理.
    ''' </summary>
    Private Sub LayerByLayer(d0 As Double, state As Form, ParamArray entries As String())
        NewProject()
        Put(3, d0, 5, 1.0, 13, 10.0, 38, 2.0, 80, 0.0, 81, 1.0, 291, 1.0, 299, 3.0, 300, 2.0, 301, 1.0,
            302, 1.0, 303, 1.0, 319, 2, 707, 2.0, 66, 4.0, 710, 10000.0, 600, 20.0, 601, 20.0, 602, 20.0, 603, 20.0)
        NEW2 = 9999
        Msg = MsgBoxResult.Ok
        WithForm(state, Sub(f)
                            Fill(f, entries)
                            Fill(f, "TextBox1", "3", "TextBox2", "0.006", "TextBox3", "2", "TextBox4", "0.006",
                                 "TextBox5", "4", "TextBox6", "0.006", "TextBox7", "10", "TextBox8", "0.006")
                            Answer("Yes")
                            Ctl(Of Button)(f, If(d0 = 1, "Button401", "Button501")).PerformClick()
                        End Sub)
        WithForm(New Form9, Sub(f) CType(f, Form9).Button903.PerformClick())
    End Sub

    <Fact>
    Public Sub SteadyLayerRatesTakeEachLayersOwnBand()
        ' Water 1 m deep, S = 9.5: the bands are 2, 2, 4 and 1.5 m, from H = 18 m down to 8.5 m.
        LayerByLayer(1, New Form4, "TextBox401", "1", "TextBox404", "9.5", "TextBox405", "0.3", "TextBox406", "8",
                     "TextBox407", "0.8", "TextBox409", "0.1", "TextBox410", "1.2")
        ' One k: the layers' π·k·(Hi² − hi²) add up to π·k·(H² − h²).
        Dim r = 3000 * 9.5 * Math.Sqrt(0.006 / 60)
        Assert.Equal(Math.PI * 0.006 * (18 ^ 2 - 8.5 ^ 2) / (Math.Log(r) - Math.Log(10000) / 4), RecD(120), 9)
    End Sub

    <Fact>
    Public Sub UnsteadyLayerRatesCountEveryWell()
        LayerByLayer(2, New Form5, "TextBox501", "1", "TextBox503", "9.5", "TextBox504", "0.3", "TextBox505", "5",
                     "TextBox506", "8", "TextBox507", "0.8", "TextBox509", "0.1", "TextBox510", "1440", "TextBox511", "1.2")
        ' Each well at 20 m draws T·S/(0.0796·W(u)) over the 9.5 m; U(16) is the mean of the 4.
        Dim t = RecD(399)
        Dim w = Math.Log(2.25 / (4 * 20 ^ 2 * 0.1 / (4 * t * 1440)))
        Assert.Equal(t * 9.5 / (0.0796 * w), RecD(250), 9)
    End Sub

    <Fact>
    Public Sub UnsteadySectionEightPrintsTheTimeAtTheVirtualWellRadiusAndTheRateOfWu()
        NewProject()
        InputRecords(2, 2)
        WithForm(New Form9, Sub(f) CType(f, Form9).Button903.PerformClick())
        ' r = D(10), and t = r²·s/(4·k·B·u) with the u saved beside it.
        Assert.Equal(10.0, RecD(396))
        Assert.Equal(10 ^ 2 * 0.001 / (4 * 0.006 * 20 * RecD(382)), RecD(263), 9)
        WithForm(New GOPRI, Sub(f)
                                Dim g = CType(f, GOPRI)
                                ' Page 1 sets the fonts every page uses; then section 8.
                                Render(g.PrintDocument1)
                                Render(g.PrintDocument17)
                                ' The page prints that t, and a Q from which W(u) = 4π·k·B·S/Q is reproduced.
                                Assert.Equal(Format(RecD(263), "###,###,###0.000"), PTEXT(23))
                                Assert.InRange(4 * Math.PI * 0.006 * 20 * 5 / CDbl(PTEXT(24)) / RecD(383), 0.995, 1.005)
                            End Sub)
    End Sub
End Class
