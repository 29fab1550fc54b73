''' <summary>Form3 仮想井戸半径・形状: OK computes the outline's area, perimeter, radius and centroid.</summary>
Public Class Form3Tests
    Private Shared Sub Rectangle(f As Form3)
        ' 20 m x 10 m, lower left corner at (10, 5): A = 200, U = 60, centroid (20, 10).
        Fill(f, "TextBox311", "10", "TextBox331", "5", "TextBox312", "30", "TextBox332", "5",
             "TextBox313", "30", "TextBox333", "15", "TextBox314", "10", "TextBox334", "15")
    End Sub

    <Theory>
    <InlineData(0, 12.0)>
    <InlineData(1, 7.97884560802865)>
    <InlineData(2, 9.54929658551372)>
    Public Sub RectangleGivesAreaPerimeterRadiusAndCentroid(method As Integer, r As Double)
        NewProject()
        Dim f As New Form3
        WithForm(f, Sub(x)
                        Rectangle(f)
                        f.ComboBox301.SelectedIndex = method
                        f.TextBox301.Text = "12"
                        Answer("Yes")
                        f.Button301.PerformClick()
                    End Sub)
        Assert.Equal(9999, NEW3)
        Assert.Equal(method + 1.0, RecD(4))
        Assert.Equal(4.0, RecD(8))
        Assert.Equal(200.0, RecD(9))
        Assert.Equal(60.0, RecD(10))
        Assert.Equal(r, RecD(13), 9)
        ' The wall factor divides by D(4), so it holds the adopted radius too.
        Assert.Equal(r, RecD(7), 9)
        Assert.Equal(20.0, RecD(708), 9)
        Assert.Equal(10.0, RecD(709), 9)
        Assert.Equal(30.0, RecD(18))
        Assert.Equal(0.0, RecD(22))
    End Sub

    <Fact>
    Public Sub NonNumericCoordinateWritesNothing()
        NewProject()
        Dim f As New Form3
        WithForm(f, Sub(x)
                        Rectangle(f)
                        f.TextBox312.Text = "abc"
                        f.ComboBox301.SelectedIndex = 1
                        Answer("OK")
                        f.Button301.PerformClick()
                    End Sub)
        Assert.Contains("第2点のＸ座標は数値を入力して下さい", Messages)
        Assert.Equal(999, NEW3)
        Assert.Equal(0.0, RecD(8))
        Assert.Equal(0.0, RecD(14))
    End Sub
End Class
