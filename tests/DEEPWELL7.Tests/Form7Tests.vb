''' <summary>Form7 水位低下の確認位置: the check points.</summary>
Public Class Form7Tests
    ''' <summary>
    ''' Same filling as Wells in Form6Tests: the count box, then x, y pairs into columns 1 and 2 of
    ''' grid rows in order.
    ''' </summary>
    Private Shared Sub Points(f As Form7, count As String, ParamArray xy As String())
        f.TextBox701.Text = count
        For i As Integer = 0 To xy.Length \ 2 - 1
            f.DataGridView701.Rows(i).Cells(1).Value = xy(2 * i)
            f.DataGridView701.Rows(i).Cells(2).Value = xy(2 * i + 1)
        Next
    End Sub

    <Fact>
    Public Sub TwoPointsAreWrittenAndTheRestZeroed()
        NewProject()
        ' Records 98 and 99 start nonzero, so the test can show that slots past the two entered
        ' points are cleared.
        Put(93, 3.0, 98, 5.0, 99, 6.0)
        Dim f As New Form7
        WithForm(f, Sub(x)
                        Points(f, "2", "1", "2", "3", "4")
                        f.Button701.PerformClick()
                    End Sub)
        Assert.Equal(2.0, RecD(93))
        Assert.Equal({1.0, 2.0, 3.0, 4.0, 0.0, 0.0}, Enumerable.Range(94, 6).Select(Function(r) RecD(r)).ToArray())
        Assert.Equal(9999, NEW7)
    End Sub

    <Fact>
    Public Sub BadCoordinateOrCountShowsMessageAndWritesNothing()
        NewProject()
        Dim f As New Form7
        WithForm(f, Sub(x)
                        ' Point 2's x is "abc", so the message names No.2; the second try has
                        ' valid points but a count of 13, outside 1～12.
                        Points(f, "2", "1", "2", "abc", "4")
                        Answer("OK")
                        f.Button701.PerformClick()
                        Points(f, "13", "1", "2", "3", "4")
                        Answer("OK")
                        f.Button701.PerformClick()
                    End Sub)
        Assert.Equal(2, Messages.Count)
        Assert.Contains("No.2", Messages(0))
        Assert.Contains("1～12", Messages(1))
        ' After both refusals records 93 and 94 stay 0 and NEW7 keeps 999.
        Assert.Equal({0.0, 0.0}, {RecD(93), RecD(94)})
        Assert.Equal(999, NEW7)
    End Sub
End Class
