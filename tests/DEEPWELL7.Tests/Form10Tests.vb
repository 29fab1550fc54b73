''' <summary>Form10 群井戸または単一井戸の水位低下量: the section-4 drawdown distribution.</summary>
Public Class Form10Tests
    Private Shared Sub Calc()
        WithForm(New Form10, Sub(f) CType(f, Form10).Button1003.PerformClick())
    End Sub

    <Fact>
    Public Sub SingleWellSteadyRowsFollowLnRx()
        NewProject()
        ' r = 1, R = 40: rows at x = 1, 2, …, 40; Qo·f = HTAN(3) = 2π·k·B, so Sx = ln(40/x).
        Put(3, 1.0, 13, 1.0, 66, 1.0, 301, 2.0, 299, 1.0, 291, 1.0, 40, 20.0, 41, 10.0, 46, 0.01,
            118, 1.0, 119, 40.0, 88, 2 * Math.PI * 0.1)
        Calc()
        For Each row In {0, 9, 39}
            Assert.Equal(1.0 + row, RecD(400 + row), 9)
            Assert.Equal(Math.Log(40 / (1.0 + row)), RecD(440 + row), 9)
        Next
        Assert.Equal(Math.Log(40), RecD(130), 9)   ' C(24) = Sx at x = r
        Assert.Equal(40.0, RecD(134), 9)           ' C(28) = R
        Assert.Equal(0, RecI(282))
    End Sub

    <Fact>
    Public Sub GroupOfTwoWellsWritesGroupFormulaAndProducts()
        NewProject()
        ' Wells at (-5, 0) and (5, 0), points on +X from the centre (0, 0), x = 10 … 49;
        ' Qw = C(26) = 2π·k·B, so Sx = ln 49 − ½·ln((x+5)(x−5)).
        Put(3, 1.0, 13, 10.0, 66, 2.0, 301, 1.0, 299, 1.0, 291, 1.0, 40, 20.0, 41, 10.0, 46, 0.01,
            118, 10.0, 119, 49.0, 132, 2 * Math.PI * 0.1, 82, 1.0, 720, -5.0, 722, 5.0)
        Calc()
        For Each row In {0, 20}
            Dim x = 10.0 + row
            Assert.Equal(x * x - 25, RecD(640 + row), 6)
            Assert.Equal(Math.Log(49) - Math.Log(x * x - 25) / 2, RecD(440 + row), 9)
        Next
        Assert.Equal(1.0, RecD(82))
    End Sub

    <Fact>
    Public Sub CutOffWallRowUsesApparentRadiusAndIsHeldAtTheBottom()
        NewProject()
        ' Single well TEKIYOU 3, H = 5, Q/(π·k) = 4, R = 40, R' = 1000: inside the wall
        ' 25 − 4·ln(1000) < 0, so the wall row is held at the aquifer bottom H and TEIKA is 1.
        Put(3, 1.0, 13, 1.0, 66, 1.0, 301, 2.0, 299, 3.0, 291, 1.0, 40, 5.0, 46, 0.01,
            118, 1.0, 119, 40.0, 324, 1000.0, 88, 4 * Math.PI * 0.01)
        Put(319, 1)
        Calc()
        Assert.Equal(5.0, RecD(287), 9)
        Assert.Equal(5.0, RecD(288), 9)
        Assert.Equal(1, RecI(282))
        Assert.Equal(5 - Math.Sqrt(25 - 4 * Math.Log(40)), RecD(440), 9)
    End Sub

    <Fact>
    Public Sub UnsteadyRowsFollowJacob()
        NewProject()
        ' r = 1, R = 40, s = 0.001, t = 100, T = 1, Qo·f = U(21) = 2.
        Put(3, 2.0, 13, 1.0, 66, 1.0, 248, 1.0, 249, 40.0, 58, 0.001, 59, 100.0, 399, 1.0, 255, 2.0)
        Calc()
        For Each row In {0, 39}
            Dim x = 1.0 + row
            Dim u = x * x * 0.001 / (4 * 100)
            Assert.Equal(x, RecD(480 + row), 9)
            Assert.Equal(0.0796 * 2 * Math.Log(2.25 / (4 * u)), RecD(520 + row), 9)
        Next
        Assert.Equal(RecD(520), RecD(262), 9)      ' U(28) = Sx at x = r
        Assert.Equal(0.0, RecD(440))               ' the steady table is not written
    End Sub

    <Fact>
    Public Sub WithoutWellsShowsMessageAndWritesNothing()
        NewProject()
        Put(3, 1.0, 13, 1.0, 118, 1.0, 119, 40.0)
        Answer("OK")
        Calc()
        Assert.Contains(Messages, Function(m) m.Contains("未入力"))
        Assert.Equal(0.0, RecD(400))
        Assert.Equal(0.0, RecD(82))
    End Sub
End Class
