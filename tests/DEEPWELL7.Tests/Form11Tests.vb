''' <summary>Form11 ウエル外壁での地下水位低下量（群井）: Qb, qb and the drawdown at each well.</summary>
Public Class Form11Tests
    ''' <summary>
    ''' Checks Form11 by writing input records with Put, pressing Button1103 through Calc, and
    ''' reading the results back with RecD. TwoWells must come first in each two-well case: it
    ''' starts a new project with two wells 10 m apart and the point P between them, so each well
    ''' lies 5 m from P and the product of the distances is 25. The steady cases compare qb and each
    ''' well's level and drawdown with formulas worked by hand. The unsteady case compares the Jacob
    ''' sums. The last case checks that a project without wells gives a message and writes nothing.
    ''' </summary>
    Private Shared Sub Calc()
        WithForm(New Form11, Sub(f) CType(f, Form11).Button1103.PerformClick())
    End Sub

    ''' <summary>Two wells at (-5, 0) and (5, 0); P at the centre, so x1·x2 = 25.</summary>
    Private Shared Sub TwoWells(d0 As Double)
        NewProject()
        Put(3, d0, 66, 2.0, 720, -5.0, 722, 5.0, 600, 5.0, 601, 5.0, 710, 25.0, 291, 1.0)
    End Sub

    <Fact>
    Public Sub SteadyConfinedWritesQbQbAndEachWellsSx()
        TwoWells(1.0)
        ' C(0) 1, H 20, B 10, S 2, rw 0.5, FL 5, ξ 0.8, k 0.01, f 1.2, R 100.
        Put(38, 1.0, 40, 20.0, 41, 10.0, 42, 2.0, 43, 0.5, 44, 5.0, 45, 0.8, 46, 0.01, 48, 1.2, 119, 100.0)
        Calc()
        ' The denominator is ln R − ½·ln(x1·x2) with x1·x2 = 25 from TwoWells: ln 100 − ln 5 ≈
        ' 4.605 − 1.609 = 2.996.
        Dim qb = 2 * Math.PI * 0.01 * 10 * 2 / (Math.Log(100) - Math.Log(25) / 2)
        ' At a well, its own distance is rw = 0.5 and the other well lies 10 m away, so the
        ' product is 10·0.5 = 5.
        Dim sx = qb / (2 * Math.PI * 0.01 * 10) * (Math.Log(100) - Math.Log(10 * 0.5) / 2)
        Assert.Equal(qb, RecD(135), 9)
        Assert.Equal(1.2 * qb / 2, RecD(138), 9)
        Assert.Equal(1.2 * qb / 2, RecD(704), 9)
        Assert.Equal(5.0, RecD(560), 9)
        For Each well In {0, 1}
            ' The well records are five apart: the level Hx is at 802 and 807, and the drawdown at
            ' 803 and 808.
            Assert.Equal(20 - sx, RecD(802 + 5 * well), 9)
            Assert.Equal(sx, RecD(803 + 5 * well), 9)
        Next
        Assert.Equal(2 * Math.PI * 5 * 0.5 * (Math.Sqrt(0.01 / 60) / 15) * 60 * 0.8, RecD(805), 9)
    End Sub

    <Fact>
    Public Sub SteadyUnconfinedLimitsLwToTheWaterInTheWell()
        TwoWells(1.0)
        ' C(0) 2, H 6, S 2, FL 5: Hx falls below FL, so Lw = Hx.
        Put(38, 2.0, 40, 6.0, 42, 2.0, 43, 0.5, 44, 5.0, 45, 0.8, 46, 0.01, 48, 1.2, 119, 100.0)
        Calc()
        ' The unconfined form uses H² − (H − S)² = 36 − 16.
        Dim qb = Math.PI * 0.01 * (36 - 16) / (Math.Log(100) - Math.Log(25) / 2)
        Dim hx = Math.Sqrt(36 - qb / (Math.PI * 0.01) * (Math.Log(100) - Math.Log(5) / 2))
        Assert.Equal(qb, RecD(135), 9)
        Assert.Equal(hx, RecD(802), 9)
        Assert.Equal(hx, RecD(804), 9)
    End Sub

    <Fact>
    Public Sub UnsteadyWritesSumOfQbiAndQb()
        TwoWells(2.0)
        ' H 20, S 2, rw 0.5, FL 5, ξ 0.8, s 0.001, t 100, f 1.2, T 1.
        Put(51, 20.0, 52, 2.0, 53, 0.5, 55, 5.0, 56, 0.8, 58, 0.001, 59, 100.0, 60, 1.2, 399, 1.0)
        Calc()
        Dim wu = Function(x As Double) Math.Log(2.25 / (4 * x * x * 0.001 / 400))
        ' With nd = 2 and T = 1, each well's rate is S/nd = 1 divided by 0.0796·W(u) taken 5 m
        ' from P.
        Dim qbi = 2 / 2 / (0.0796 * wu(5))
        Assert.Equal(2 * qbi, RecD(267), 9)
        Assert.Equal(1.2 * 2 * qbi / 2, RecD(705), 9)
        Assert.Equal(0.0796 * qbi * (wu(0.5) + wu(10)), RecD(1003), 9)
        ' The steady Qb record stays unwritten in the unsteady case.
        Assert.Equal(0.0, RecD(135))
    End Sub

    <Fact>
    Public Sub WithoutWellsShowsMessageAndWritesNothing()
        NewProject()
        Put(3, 1.0, 119, 100.0)
        Answer("OK")
        Calc()
        Assert.Contains(Messages, Function(m) m.Contains("未入力"))
        Assert.Equal(0.0, RecD(135))
    End Sub
End Class
