''' <summary>Form21 設備の設計: the equipment design by the printed formulas of §4.</summary>
Public Class Form21Tests
    Private Const G2 As Double = 2 * 9.8

    <Fact>
    Public Sub AfterForm20ComputesShowsAndWritesThePrintedValues()
        NewProject()
        Dim f20 As New Form20
        WithForm(f20, Sub(form)
                          Form20Tests.FillInputs(f20)
                          f20.Button2001.PerformClick()
                      End Sub)
        Dim f As New Form21
        WithForm(f, Sub(form)
                        Assert.Equal("ＯＫ", f.TextBox2197.Text)
                        Assert.Equal("問題無い", f.TextBox2198.Text)
                        Assert.Equal("問題無い", f.TextBox2199.Text)
                        f.Button2101.PerformClick()
                    End Sub)
        Dim v = 0.5 / (60 * (Math.PI * 0.1 ^ 2 / 4))
        Dim f0 = (0.02 + 0.0005 / 0.1) * 1.5
        Dim hf0 = f0 / 0.1 * v ^ 2 / G2
        Dim hf = v ^ 2 / G2
        Dim sumHf = hf0 * (15 + 10) + 0.3 * hf * 2 + 0.2 * hf + 0.1 * hf + 1.5 * hf
        Dim a = 0.2 * 0.3 * Math.PI * 0.5 * 10
        Dim uc = Math.Sqrt(8.41 * 0.02 ^ (11 / 32)) / 100
        Assert.Equal(v, RecD(142), 12)
        Assert.Equal(f0, RecD(184), 12)
        Assert.Equal(hf0, RecD(155), 12)
        Assert.Equal(hf0 * 25, RecD(160), 12)
        Assert.Equal(1.5 * hf, RecD(159), 12)
        Assert.Equal(0.6 * hf, RecD(161), 12)
        Assert.Equal(sumHf, RecD(165), 12)
        Assert.Equal(15 + 3 + sumHf, RecD(166), 12)
        Assert.Equal(a, RecD(141), 12)
        Assert.Equal(0.5 / 60 / a, RecD(175), 12)
        Assert.Equal(uc, RecD(190), 12)
        Assert.Equal(a * uc * 60, RecD(180), 12)
    End Sub

    <Fact>
    Public Sub HeadOverPumpHeadIsNGAndGivenF0AndSharedCaseEndpointAreUsed()
        NewProject()
        Put(140, 1.0)
        For Each item As KeyValuePair(Of Integer, Double) In Form20Tests.Inputs
            Put(140 + item.Key, item.Value)
        Next
        ' f0 entered, Hp below H, a short screen, and d on the 0.303 endpoint (the 134.6 case)
        Put(150, 1.0, 184, 0.05, 168, 10.0, 170, 0.5, 176, 0.303)
        Dim f As New Form21
        WithForm(f, Sub(form)
                        Assert.Equal("ＮＧ", f.TextBox2197.Text)
                        Assert.Equal("見直しが必要", f.TextBox2198.Text)
                        Assert.Equal("見直しが必要", f.TextBox2199.Text)
                        f.Button2101.PerformClick()
                    End Sub)
        Dim v = 0.5 / (60 * (Math.PI * 0.1 ^ 2 / 4))
        Assert.Equal(0.05, RecD(184))
        Assert.Equal(0.05 / 0.1 * v ^ 2 / G2, RecD(155), 12)
        Assert.Equal(Math.Sqrt(134.6 * 0.303 ^ (31 / 32)) / 100, RecD(190), 12)
    End Sub

    <Fact>
    Public Sub WithoutForm20InputRefusesAndCloses()
        NewProject()
        Answer("OK")
        Dim f As New Form21
        f.Show()
        Application.DoEvents()
        Assert.Equal({"設備設計データが未入力です"}, Messages)
        Assert.True(f.IsDisposed)
    End Sub
End Class
