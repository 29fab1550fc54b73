''' <summary>
''' Form12 任意位置での地下水位低下量: 計算処理 writes F (steady) and H (unsteady) for the check
''' points, the load shows the saved planned drawdown, and the zoom redraws the plan.
''' </summary>
Public Class Form12Tests
    ''' <summary>
    ''' An outline 40 × 30 (4 vertices), wells at (10,10), (30,10), (30,20), (10,20), check points
    ''' at (20,15) (the planned point, 11.18 m from each well) and (50,15). Steady: B = 20, S = 5,
    ''' k = 0.006, nd = 4, R = 150, Qb = 2, Γ = 1. Unsteady: S = 5, s = 0.001, t = 1440, T = 0.12.
    ''' </summary>
    Private Sub InputRecords(d0 As Double)
        Dim p As Double = Math.Sqrt(125)
        Put(3, d0, 8, 4.0, 14, 0.0, 15, 0.0, 16, 40.0, 17, 0.0, 18, 40.0, 19, 30.0, 20, 0.0, 21, 30.0,
            38, 1.0, 41, 20.0, 42, 5.0, 46, 0.006, 128, 4.0, 134, 150.0, 135, 2.0, 316, 1.0,
            52, 5.0, 58, 0.001, 59, 1440.0, 399, 0.12,
            66, 4.0, 720, 10.0, 721, 10.0, 722, 30.0, 723, 10.0, 724, 30.0, 725, 20.0, 726, 10.0, 727, 20.0,
            600, p, 601, p, 602, p, 603, p,
            93, 2.0, 94, 20.0, 95, 15.0, 96, 50.0, 97, 15.0)
    End Sub

    <Fact>
    Public Sub SteadyCalculationWritesTheDrawdownAtEachPoint()
        NewProject()
        InputRecords(1)
        WithForm(New Form12, Sub(f) CType(f, Form12).Button1203.PerformClick())
        ' FORM12TEIZYOU (C(0) = 1): Sn = Qb/(2πkB)·(ln R − (1/nd)·ln(x1·x2·…·xn))·Γ.
        Dim sn = Function(l22 As Double) 2 / (2 * Math.PI * 0.006 * 20) * (Math.Log(150) - Math.Log(l22) / 4)
        Assert.Equal(5.0, RecD(199))
        Assert.Equal({1.0, 20.0, 15.0}, {RecD(200), RecD(201), RecD(202)})
        Assert.Equal(sn(125.0 ^ 2), RecD(203), 9)
        Assert.Equal({2.0, 50.0, 15.0}, {RecD(204), RecD(205), RecD(206)})
        Assert.Equal(sn(1625.0 * 425.0), RecD(207), 9)
        ' The load shows the saved value of record 199, not a stale global.
        C(33) = 0 : C(34) = 0
        WithForm(New Form12, Sub(f) Assert.Equal("5.000", CType(f, Form12).TextBox1201.Text))
        ' With no check points saved, no row past the first is filled.
        Put(93, 0.0)
        WithForm(New Form12, Sub(f)
                                 CType(f, Form12).Button1203.PerformClick()
                                 Assert.Equal("", CType(f, Form12).TextBox1206.Text)
                             End Sub)
    End Sub

    <Fact>
    Public Sub UnsteadyCalculationWritesThePrintedFormula()
        NewProject()
        InputRecords(2)
        WithForm(New Form12, Sub(f)
                                 Dim f12 = CType(f, Form12)
                                 f12.Button1203.PerformClick()
                                 Assert.Equal("5.000", f12.TextBox1254.Text)
                             End Sub)
        ' Sn = Σ 0.0796·Qbi·W(ui)/T, W(u) = ln(2.25/4u), u = x²s/(4Tt), Qbi = T·S/nd/(0.0796·W(u at P)).
        Dim w = Function(x2 As Double) Math.Log(2.25 / (4 * x2 * 0.001 / (4 * 0.12 * 1440)))
        Dim qb = 0.12 * 5 / 4 / (0.0796 * w(125))
        Assert.Equal(5.0, RecD(331))                       ' U(37) = S
        Assert.Equal({1.0, 20.0, 15.0}, {RecD(332), RecD(333), RecD(334)})
        Assert.Equal(5.0, RecD(335), 9)                    ' at the planned point Sn = S
        Assert.Equal({2.0, 50.0, 15.0}, {RecD(336), RecD(337), RecD(338)})
        Assert.Equal(0.0796 * qb * (2 * w(1625) + 2 * w(425)) / 0.12, RecD(339), 9)
        ' The load shows record 331 in TextBox1250.
        U(37) = 0 : U(38) = 0
        WithForm(New Form12, Sub(f) Assert.Equal("5.000", CType(f, Form12).TextBox1250.Text))
    End Sub

    <Fact>
    Public Sub ZoomChoiceRedrawsThePlan()
        NewProject()
        InputRecords(1)
        WithForm(New Form12, Sub(f)
                                 Dim f12 = CType(f, Form12)
                                 ' 500%: 1475 × 1850; the outline's lower edge lies on y = 1850 − 20.
                                 f12.ComboBox6.SelectedIndex = 1
                                 Dim bmp = CType(f12.PictureBox1201.Image, Bitmap)
                                 Assert.Equal(New Size(1475, 1850), bmp.Size)
                                 Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(700, 1830).ToArgb())
                                 ' 自動 fits the 295 × 370 box again.
                                 f12.ComboBox6.SelectedIndex = 0
                                 bmp = CType(f12.PictureBox1201.Image, Bitmap)
                                 Assert.Equal(New Size(295, 370), bmp.Size)
                                 Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(100, 350).ToArgb())
                             End Sub)
        ' A well at (0,0) and nothing else: nothing to fit, drawn at scale 1.
        NewProject()
        Put(66, 1.0)
        WithForm(New Form12, Sub(f)
                                 Dim f12 = CType(f, Form12)
                                 f12.ComboBox6.SelectedIndex = 2
                                 Assert.Equal(New Size(1180, 1480), f12.PictureBox1201.Image.Size)
                             End Sub)
    End Sub
End Class
