''' <summary>Form5 地下水状態・非定常状態: the unsteady conditions and the layer table.</summary>
Public Class Form5Tests
    ''' <summary>
    ''' Basic data as Form2 writes it (unsteady, unconfined, TEKIYOU 12, k in m/min, no wall),
    ''' and the virtual-well radius r = 20 m as Form3 writes it.
    ''' </summary>
    Private Sub BasicData()
        NewProject()
        Put(3, 2.0, 5, 1.0, 13, 20.0, 38, 2.0, 80, 0.0, 81, 0.0, 299, 12.0, 300, 2.0, 301, 1.0,
            302, 1.0, 303, 1.0, 319, 2, 707, 2.0)
        D(0) = 2 : D(2) = 1
        NEW2 = 9999
    End Sub

    ''' <summary>Two layers, 5 m at 0.001 and 10 m at 0.002, below a level 2 m deep; 1440 min of pumping.</summary>
    Private Sub FillTwoLayers(f As Form5)
        Fill(f, "TextBox501", "2", "TextBox503", "4", "TextBox504", "0.3", "TextBox505", "5",
             "TextBox506", "8", "TextBox507", "0.8", "TextBox509", "0.1", "TextBox510", "1440",
             "TextBox511", "1.2", "TextBox1", "5", "TextBox2", "0.001", "TextBox3", "10", "TextBox4", "0.002")
    End Sub

    <Fact>
    Public Sub OkWritesAveragePermeabilityAndRadius()
        BasicData()
        ' The main window's "基本データが未入力です" box, answered earlier in the session, left Msg = OK.
        Msg = MsgBoxResult.Ok
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                Answer("Yes")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        ' Below the level: 3 m of layer 1 and 10 m of layer 2, over the aquifer's 13 m.
        Dim k As Double = (0.001 * 3 + 0.002 * 10) / 13
        Dim t As Double = 13 * k
        Dim q As Double = t * 4 / (0.0796 * Math.Log(2.25 / (4 * (20 ^ 2 * 0.1) / (4 * t * 1440))))
        Dim u As Double = Math.Exp(-t * 0.001 / (0.0796 * q) - 0.5772)
        Assert.Contains("透水係数の平均値はOKですか", Messages)
        Assert.Equal(13.0, RecD(398), 9)
        Assert.Equal(k, RecD(57), 12)
        Assert.Equal(k, RecD(314), 12)
        Assert.Equal(Math.Sqrt(4 * t * 1440 * u / 0.1), RecD(61), 9)
        Assert.Equal(9999, NEW5)
        ' The drawdown-range mean of a level 7 m deep, in layer 2, drawn down 2 m: layer 2 alone.
        Put(80, 1.0)
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                Fill(f, "TextBox501", "7", "TextBox503", "2")
                                Answer("Yes")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        Assert.Equal(0.002, RecD(314), 12)
    End Sub

    <Fact>
    Public Sub NoClearsTheEntriesAndCancelClosesWritingNothing()
        BasicData()
        WithForm(New Form5, Sub(f)
                                Dim f5 = CType(f, Form5)
                                FillTwoLayers(f5)
                                Answer("No")
                                f5.Button501.PerformClick()
                                Assert.Equal("", f5.TextBox501.Text)
                                Assert.Equal("", f5.TextBox3.Text)
                                f5.Button502.PerformClick()
                                Assert.True(f5.IsDisposed)
                            End Sub)
        Assert.Equal(0.0, RecD(57))
        Assert.Equal(0.0, RecD(1201))
        Assert.Equal(999, NEW5)
    End Sub

    <Fact>
    Public Sub NonNumericLayerShowsItsMessageAndWritesNothing()
        BasicData()
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                f.Controls.Find("TextBox3", True)(0).Text = "1O"
                                Answer("OK")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        Assert.Equal({"第2層の層厚は数値を入力してください"}, Messages)
        Assert.Equal(0.0, RecD(1201))
    End Sub

    <Fact>
    Public Sub ZeroPumpingTimeShowsItsMessageAndWritesNothing()
        BasicData()
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                Fill(f, "TextBox510", "0")
                                Answer("OK")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        Assert.Equal({"揚水継続時間は0以上です"}, Messages)
        Assert.Equal(0.0, RecD(1201))
    End Sub

    <Fact>
    Public Sub LoadShowsTheSavedLayerTable()
        BasicData()
        Put(1201, 5.0, 1202, 0.001, 1203, 10.0, 1204, 0.002, 304, 0.001, 305, 0.002, 302, 2.0, 303, 60.0,
            314, 0.0015, 57, 0.09)
        ' A project opened in a new session: the layer globals hold nothing yet.
        Array.Clear(KEISU, 0, KEISU.Length) : Array.Clear(DT, 0, DT.Length)
        NEWF = 99999
        WithForm(New Form5, Sub(f)
                                Dim f5 = CType(f, Form5)
                                Assert.True(f5.Radio502.Checked)
                                Assert.Equal({"5.000", "0.0010000000", "10.000", "0.0020000000"},
                                             {f5.TextBox1.Text, f5.TextBox2.Text, f5.TextBox3.Text, f5.TextBox4.Text})
                                ' The mean k in the unit of its label (m/sec), not U(7) in m/min.
                                Assert.Contains("K(m/sec)", f5.Label508.Text)
                                Assert.Equal("0.0015000000", f5.TextBox508.Text)
                            End Sub)
    End Sub

    <Fact>
    Public Sub NewProjectTakesTheMeanOfBasicData()
        ' Unconfined, with the drawdown-range mean chosen in basic data; the program starts with
        ' the whole-aquifer mean.
        BasicData()
        Put(80, 1.0)
        SANTEIF4 = 0
        Msg = MsgBoxResult.Ok
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                Answer("Yes")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        ' The 4 m of drawdown: 3 m of layer 1 and 1 m of layer 2.
        Assert.Equal((0.001 * 3 + 0.002 * 1) / 4, RecD(314), 12)
        ' Drawn down to the aquifer's bottom: all 3 m of layer 1 below the level and 10 m of layer 2.
        Msg = MsgBoxResult.Ok
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                Fill(f, "TextBox503", "13")
                                Answer("Yes")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        Assert.Equal((0.001 * 3 + 0.002 * 10) / 13, RecD(314), 12)
    End Sub

    <Fact>
    Public Sub NewProjectWithAWallShowsAndSavesItsInputs()
        BasicData()
        Put(7, 20.0, 319, 1)
        D(4) = 20
        Msg = MsgBoxResult.Ok
        WithForm(New Form5, Sub(f)
                                Dim f5 = CType(f, Form5)
                                Assert.True(f5.TextBox24.Visible AndAlso f5.TextBox25.Visible AndAlso f5.TextBox26.Visible)
                                FillTwoLayers(f5)
                                ' A wall of k = 0 has no apparent-radius factor.
                                Fill(f, "TextBox25", "0.5", "TextBox26", "16", "TextBox24", "0")
                                Answer()
                                f5.Button501.PerformClick()
                                Assert.Equal("止水壁の透水係数は0以上です", Messages.Last())
                                Assert.Equal(0.0, RecD(322))
                                Fill(f, "TextBox24", "0.0005")
                                Answer("Yes")
                                f5.Button501.PerformClick()
                            End Sub)
        Assert.Equal(0.5, RecD(322), 9)
        Assert.Equal(16.0, RecD(326), 9)
        Assert.Equal(9999, NEW5)
    End Sub

    <Fact>
    Public Sub TenLayersAreSaved()
        BasicData()
        Msg = MsgBoxResult.Ok
        WithForm(New Form5, Sub(f)
                                FillTwoLayers(CType(f, Form5))
                                For i As Integer = 1 To 20
                                    f.Controls.Find("TextBox" & i, True)(0).Text = If(i Mod 2 = 1, "2", "0.001")
                                Next
                                Answer("Yes")
                                CType(f, Form5).Button501.PerformClick()
                            End Sub)
        Assert.Equal(2.0, RecD(1219), 9)
        Assert.Equal(0.001, RecD(314), 12)
    End Sub
End Class
