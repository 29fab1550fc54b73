''' <summary>Form18 計画地下水位の計画位置: P and the distances from P to the wells.</summary>
Public Class Form18Tests
    Private Shared Sub Choose(radio As String, Optional px As String = "", Optional py As String = "")
        Dim f As New Form18
        WithForm(f, Sub(x)
                        Ctl(Of RadioButton)(f, radio).Checked = True
                        If px <> "" Then Fill(f, "TextBox1801", px, "TextBox1802", py)
                        f.Button1801.PerformClick()
                    End Sub)
    End Sub

    <Fact>
    Public Sub EnteredPointGivesDistancesAndTheirProduct()
        NewProject()
        Put(66, 2.0, 720, 3.0, 721, 0.0, 722, 0.0, 723, 4.0, 602, 9.0)
        Choose("RadioButton1803", "0", "0")
        Assert.Equal({3.0, 0.0, 0.0}, {RecD(70), RecD(71), RecD(72)})
        Assert.Equal({3.0, 4.0, 0.0, 12.0}, {RecD(600), RecD(601), RecD(602), RecD(710)})
    End Sub

    <Fact>
    Public Sub ModesOneAndTwoComputeP()
        NewProject()
        Put(66, 2.0, 720, 0.0, 721, 0.0, 722, 6.0, 723, 8.0, 708, 6.0, 709, 0.0)
        Choose("RadioButton1802")
        Assert.Equal({2.0, 6.0, 0.0}, {RecD(70), RecD(71), RecD(72)})
        Assert.Equal({6.0, 8.0, 48.0}, {RecD(600), RecD(601), RecD(710)})
        Choose("RadioButton1801")
        Assert.Equal({1.0, 3.0, 4.0}, {RecD(70), RecD(71), RecD(72)})
        Assert.Equal({5.0, 5.0, 25.0}, {RecD(600), RecD(601), RecD(710)})
    End Sub

    <Fact>
    Public Sub NoWellsOrPointOnWellShowsMessageAndWritesNothing()
        NewProject()
        Answer("OK")
        Choose("RadioButton1803", "1", "1")
        Put(66, 1.0, 720, 1.0, 721, 1.0)
        Answer("OK")
        Choose("RadioButton1803", "1", "1")
        Assert.Equal(2, Messages.Count)
        Assert.Contains("未入力", Messages(0))
        Assert.Contains("重なって", Messages(1))
        Assert.Equal({0.0, 0.0, 0.0}, {RecD(70), RecD(600), RecD(710)})
    End Sub
End Class
