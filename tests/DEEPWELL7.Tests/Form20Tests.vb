''' <summary>Form20 設備設計: the equipment-design inputs (records 140..195).</summary>
Public Class Form20Tests
    ''' <summary>The inputs of one design, by SE number (record 140 + n).</summary>
    Friend Shared ReadOnly Inputs As New Dictionary(Of Integer, Double) From {
        {3, 25}, {4, 0.1}, {5, 10}, {41, 15}, {42, 3}, {6, 2}, {7, 1}, {8, 1}, {9, 1},
        {54, 100}, {49, 1.2}, {28, 30}, {53, 0.5}, {10, 0}, {11, 0}, {45, 0.3}, {12, 0},
        {46, 0.2}, {13, 0}, {47, 0.1}, {48, 1.5}, {43, 12}, {30, 10}, {31, 0}, {32, 0.5},
        {33, 20}, {34, 30}, {36, 0.02}, {37, 0}, {51, 2}}

    Friend Shared Sub FillInputs(f As Form20)
        For Each item As KeyValuePair(Of Integer, Double) In Inputs
            Fill(f, "TextBox20" & item.Key.ToString("00"), item.Value.ToString())
        Next
    End Sub

    <Fact>
    Public Sub OkWritesInputsAndSwitchesSection4On()
        NewProject()
        Put(3, 1.0, 704, 0.75, 705, 0.9, 706, 1.2)
        Dim f As New Form20
        WithForm(f, Sub(form)
                        ' qb from the steady qo (D(0) = 1), qp from the pump of Form13
                        Assert.Equal("0.75000", f.TextBox2053.Text)
                        Assert.Equal("1.200", f.TextBox2049.Text)
                        FillInputs(f)
                        f.TextBox2044.Text = "9"        ' f0 is computed (SE(10) = 0): not written
                        f.Button2001.PerformClick()
                        Assert.True(f.IsDisposed)
                    End Sub)
        Assert.Equal(1.0, RecD(140))
        For Each item As KeyValuePair(Of Integer, Double) In Inputs
            Assert.Equal(item.Value, RecD(140 + item.Key))
        Next
        Assert.Equal(0.0, RecD(184))
        Assert.Equal(0.0, RecD(190))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ZeroPipeDiameterShowsMessageAndWritesNothing()
        NewProject()
        Put(3, 3.0, 704, 0.75, 705, 0.9)
        Dim f As New Form20
        WithForm(f, Sub(form)
                        Assert.Equal("0.90000", f.TextBox2053.Text)   ' D(0) = 3 presets the unsteady qo
                        FillInputs(f)
                        f.TextBox2004.Text = "0"
                        Answer("OK")
                        f.Button2001.PerformClick()
                        Assert.False(f.IsDisposed)
                    End Sub)
        Assert.Equal({"揚水管管径が0以下は不可です"}, Messages)
        Assert.Equal(0.0, RecD(140))
        Assert.Equal(0.0, RecD(143))
    End Sub
End Class
