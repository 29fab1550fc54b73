''' <summary>Form6 影響範囲・ディープウエル設置位置: wells, the entered influence radius, P's distances.</summary>
Public Class Form6Tests
    ''' <summary>
    ''' Sets the count box, then writes each x, y pair from xy into columns 1 and 2 of grid rows 0,
    ''' 1, 2 and so on; an unpaired last value is dropped by the integer division.
    ''' </summary>
    Private Shared Sub Wells(f As Form6, count As String, ParamArray xy As String())
        f.TextBox601.Text = count
        For i As Integer = 0 To xy.Length \ 2 - 1
            f.DataGridView601.Rows(i).Cells(1).Value = xy(2 * i)
            f.DataGridView601.Rows(i).Cells(2).Value = xy(2 * i + 1)
        Next
    End Sub

    <Fact>
    Public Sub ThreeWellsAreWritten()
        NewProject()
        ' Records 726 and 727 are filled with 5 so that the assertion below can show that OK with
        ' three wells clears the unused fourth pair, while records 64 and 67 are expected to keep
        ' 7 and 8.
        Put(64, 7.0, 67, 8.0, 726, 5.0, 727, 5.0)
        Dim f As New Form6
        WithForm(f, Sub(x)
                        Wells(f, "3", "0", "0", "10", "0", "10", "20")
                        f.Button601.PerformClick()
                    End Sub)
        Assert.Equal(3.0, RecD(66))
        Assert.Equal({0.0, 0.0, 10.0, 0.0, 10.0, 20.0, 0.0, 0.0}, Enumerable.Range(720, 8).Select(Function(r) RecD(r)).ToArray())
        Assert.Equal({7.0, 8.0}, {RecD(64), RecD(67)})
        Assert.Equal(0.0, RecD(49))
        Assert.Equal(9999, NEW6)
    End Sub

    <Fact>
    Public Sub EnteredRadiusIsWrittenWhenBasicDataSaysInput()
        NewProject()
        Put(5, 2.0, 13, 1.5, 325, 1.5)
        Dim f As New Form6
        WithForm(f, Sub(x)
                        Wells(f, "1", "0", "0")
                        f.TextBox602.Text = "120"
                        f.Button601.PerformClick()
                    End Sub)
        ' The entered 120 m goes to records 49, 61, 119 and 323, and record 324 gets 180, which is
        ' 120 times the 1.5 put in record 325.
        Assert.Equal({120.0, 120.0, 120.0, 120.0, 180.0}, {RecD(49), RecD(61), RecD(119), RecD(323), RecD(324)})
    End Sub

    <Fact>
    Public Sub BadCountOrRadiusShowsMessageAndWritesNothing()
        NewProject()
        Put(5, 2.0, 13, 1.5)
        Dim f As New Form6
        WithForm(f, Sub(x)
                        ' Counts 0 and 41 both fall outside 1～40, so each click gives one message.
                        For Each n In {"0", "41"}
                            Wells(f, n, "1", "1")
                            f.TextBox602.Text = "120"
                            Answer("OK")
                            f.Button601.PerformClick()
                        Next
                        Wells(f, "1", "1", "1")
                        ' A radius of 1.5, the same value put in record 13, is refused with the
                        ' 仮想井戸半径 message.
                        f.TextBox602.Text = "1.5"
                        Answer("OK")
                        f.Button601.PerformClick()
                    End Sub)
        Assert.Equal(3, Messages.Count)
        Assert.All(Messages.Take(2), Sub(m) Assert.Contains("1～40", m))
        Assert.Contains("仮想井戸半径", Messages(2))
        ' After three refusals nothing is written and NEW6 keeps 999.
        Assert.Equal({0.0, 0.0, 0.0}, {RecD(66), RecD(720), RecD(49)})
        Assert.Equal(999, NEW6)
    End Sub

    <Fact>
    Public Sub WellsMovedAfterPlannedPointRefreshDistances()
        NewProject()
        Put(70, 3.0)
        Dim f As New Form6
        WithForm(f, Sub(x)
                        Wells(f, "2", "3", "4", "6", "8")
                        f.Button601.PerformClick()
                    End Sub)
        ' Well 1 at (3, 4) is 5 m from the origin and well 2 at (6, 8) is 10 m, so records 600 and
        ' 601 hold those distances, record 602 is 0 with no third well, and record 710 is 50, the
        ' product 5 × 10.
        Assert.Equal({5.0, 10.0, 0.0, 50.0}, {RecD(600), RecD(601), RecD(602), RecD(710)})
    End Sub
End Class
