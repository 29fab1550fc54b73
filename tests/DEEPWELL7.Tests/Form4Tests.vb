''' <summary>Form4 地下水状態・定常状態: the steady-state conditions and the layer table.</summary>
Public Class Form4Tests
    ''' <summary>Basic data as Form2 writes it: steady, unconfined (TEKIYOU 3), k in m/min, no wall.</summary>
    Private Sub BasicData()
        NewProject()
        Put(3, 1.0, 5, 1.0, 38, 2.0, 80, 0.0, 81, 0.0, 299, 3.0, 300, 2.0, 301, 1.0, 302, 1.0, 303, 1.0, 319, 2)
        D(0) = 1 : D(2) = 1
        NEW2 = 9999
    End Sub

    ''' <summary>The entries of two layers, 5 m at 0.001 and 10 m at 0.002, below a level 2 m deep.</summary>
    Private Sub FillTwoLayers(f As Form4)
        Fill(f, "TextBox401", "2", "TextBox404", "4", "TextBox405", "0.3", "TextBox406", "8",
             "TextBox407", "0.8", "TextBox409", "0.1", "TextBox410", "1.2",
             "TextBox1", "5", "TextBox2", "0.001", "TextBox3", "10", "TextBox4", "0.002")
    End Sub

    <Fact>
    Public Sub OkWritesAveragePermeabilityAndRadius()
        BasicData()
        ' The main window's "基本データが未入力です" box, answered earlier in the session, left Msg = OK.
        Msg = MsgBoxResult.Ok
        WithForm(New Form4, Sub(f)
                                FillTwoLayers(CType(f, Form4))
                                Answer("Yes")
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        ' Below the level: 3 m of layer 1 and 10 m of layer 2, over the aquifer's 13 m.
        Dim k As Double = (0.001 * 3 + 0.002 * 10) / 13
        Assert.Contains("透水係数の平均値はOKですか", Messages)
        Assert.Equal(13.0, RecD(41), 9)
        Assert.Equal(k, RecD(314), 12)
        Assert.Equal(3000 * 4 * Math.Sqrt(k / 60), RecD(49), 9)
        Assert.Equal(3000 * 4 * Math.Sqrt(k / 60), RecD(323), 9)
        Assert.Equal(9999, NEW4)
        ' The drawdown-range mean, drawn down to the aquifer's bottom: the same 13 m.
        Put(80, 1.0)
        WithForm(New Form4, Sub(f)
                                FillTwoLayers(CType(f, Form4))
                                Fill(f, "TextBox404", "13")
                                Answer("Yes")
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        Assert.Equal(k, RecD(314), 12)
        ' A level 7 m deep, in layer 2, drawn down 2 m: the range lies in layer 2 alone.
        WithForm(New Form4, Sub(f)
                                FillTwoLayers(CType(f, Form4))
                                Fill(f, "TextBox401", "7", "TextBox404", "2")
                                Answer("Yes")
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        Assert.Equal(0.002, RecD(314), 12)
    End Sub

    <Fact>
    Public Sub NoClearsTheEntriesAndCancelClosesWritingNothing()
        BasicData()
        WithForm(New Form4, Sub(f)
                                Dim f4 = CType(f, Form4)
                                FillTwoLayers(f4)
                                Answer("No")
                                f4.Button401.PerformClick()
                                Assert.Equal("", f4.TextBox401.Text)
                                Assert.Equal("", f4.TextBox3.Text)
                                f4.Button402.PerformClick()
                                Assert.True(f4.IsDisposed)
                            End Sub)
        Assert.Equal(0.0, RecD(314))
        Assert.Equal(0.0, RecD(1201))
        Assert.Equal(999, NEW4)
    End Sub

    <Fact>
    Public Sub NonNumericLayerShowsItsMessageAndWritesNothing()
        BasicData()
        WithForm(New Form4, Sub(f)
                                FillTwoLayers(CType(f, Form4))
                                f.Controls.Find("TextBox4", True)(0).Text = "0.00x"
                                Answer("OK")
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        Assert.Equal({"第2層の透水係数は数値を入力してください"}, Messages)
        Assert.Equal(0.0, RecD(1201))
        ' A level at the layers' bottom (15 m) leaves no layer to draw down.
        WithForm(New Form4, Sub(f)
                                FillTwoLayers(CType(f, Form4))
                                Fill(f, "TextBox401", "15")
                                Answer()
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        Assert.Equal("地層の層厚の合計は地表面から計画水位低下量以上が必要です", Messages.Last())
        Assert.Equal(0.0, RecD(1201))
    End Sub

    <Fact>
    Public Sub WallMustReachBelowTheLayersAndBePermeable()
        BasicData()
        Put(7, 20.0, 319, 1)
        D(4) = 20 : C(2) = 0
        Msg = MsgBoxResult.Ok
        ' The layers reach 15 m deep, so a 10 m wall is too short, and a wall of k = 0 has no factor.
        For Each wall In {({"10", "0.0005"}), ({"16", "0"})}
            WithForm(New Form4, Sub(f)
                                    FillTwoLayers(CType(f, Form4))
                                    Fill(f, "TextBox25", "0.5", "TextBox26", wall(0), "TextBox24", wall(1))
                                    Answer()
                                    CType(f, Form4).Button401.PerformClick()
                                End Sub)
        Next
        Assert.Equal({"止水壁の深さは難透水層に貫入して下さい 必要深さ= 15m 以上", "止水壁の透水係数は0以上です"}, Messages)
        Assert.Equal(0.0, RecD(326))
    End Sub

    <Fact>
    Public Sub LoadShowsTheSavedLayerTable()
        BasicData()
        Put(1201, 5.0, 1202, 0.001, 1203, 10.0, 1204, 0.002, 304, 0.001, 305, 0.002)
        ' A project opened in a new session: the layer globals hold nothing yet.
        Array.Clear(KEISU, 0, KEISU.Length) : Array.Clear(DT, 0, DT.Length)
        NEWF = 99999
        WithForm(New Form4, Sub(f)
                                Dim f4 = CType(f, Form4)
                                Assert.True(f4.Radio402.Checked)
                                Assert.Equal({"5.000", "0.0010000000", "10.000", "0.0020000000"},
                                             {f4.TextBox1.Text, f4.TextBox2.Text, f4.TextBox3.Text, f4.TextBox4.Text})
                            End Sub)
    End Sub

    <Fact>
    Public Sub ConfinedTakesTheWholeAquiferMeanWhateverBasicDataChose()
        ' Confined (TEKIYOU 1), with the drawdown-range mean chosen in basic data.
        BasicData()
        Put(38, 1.0, 80, 1.0, 299, 1.0, 300, 1.0)
        Msg = MsgBoxResult.Ok
        WithForm(New Form4, Sub(f)
                                Fill(f, "TextBox401", "3", "TextBox404", "6", "TextBox405", "0.3", "TextBox406", "8",
                                     "TextBox407", "0.8", "TextBox409", "0.1", "TextBox410", "1.2",
                                     "TextBox1", "5", "TextBox2", "0", "TextBox3", "10", "TextBox4", "0.01",
                                     "TextBox5", "15", "TextBox6", "0.03", "TextBox7", "10", "TextBox8", "0.005")
                                Answer("Yes")
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        ' Layers 2 to 4 (35 m) carry 0.01·10 + 0.03·15 + 0.005·10 = 0.6.
        Assert.Equal(0.6 / 35, RecD(46), 12)
        Assert.Equal(0.6 / 35, RecD(314), 12)
    End Sub

    <Fact>
    Public Sub TenLayersAreSaved()
        BasicData()
        Msg = MsgBoxResult.Ok
        WithForm(New Form4, Sub(f)
                                FillTwoLayers(CType(f, Form4))
                                For i As Integer = 1 To 20
                                    f.Controls.Find("TextBox" & i, True)(0).Text = If(i Mod 2 = 1, "2", "0.001")
                                Next
                                Answer("Yes")
                                CType(f, Form4).Button401.PerformClick()
                            End Sub)
        Assert.Equal(2.0, RecD(1219), 9)
        Assert.Equal(0.001, RecD(314), 12)
    End Sub
End Class
