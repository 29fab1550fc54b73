Imports System.Drawing.Printing

''' <summary>
''' A whole project entered as a user does, form after form through their own controls and
''' buttons, so that every record a form writes is the one the later forms and the print read.
''' </summary>
Public Class WholeProjectTests
    ''' <summary>Shows a form, runs the action on it and closes it and any calculation menu it opened.</summary>
    Private Shared Sub Enter(Of TForm As {Form, New})(action As Action(Of TForm))
        WithForm(New TForm, Sub(f) action(CType(f, TForm)))
        For Each menu In Application.OpenForms.OfType(Of Form8)().ToList()
            menu.Close()
        Next
    End Sub

    Private Shared Sub Grid(view As DataGridView, ParamArray xy As Double())
        For i As Integer = 0 To xy.Length \ 2 - 1
            view.Rows(i).Cells(1).Value = xy(2 * i).ToString()
            view.Rows(i).Cells(2).Value = xy(2 * i + 1).ToString()
        Next
    End Sub

    ''' <summary>GUN 1 = group well, 2 = the excavation as a single well (Form9's other path).</summary>
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub SteadyProjectRunsThroughEveryFormAndPrintsEveryPage(gun As Integer)
        NewProject()
        ' Basic data: steady, R by formula, unconfined, TEKIYOU 4 (partial penetration), GUN, k in cm/sec, no wall, whole-aquifer mean, influence circle ignored, partial well.
        Answer("Yes")
        Enter(Of Form2)(Sub(f)
                            f.TextBox201.Text = "結合試験"
                            Dim boxes = {f.ComboBox201, f.ComboBox202, f.ComboBox203, f.ComboBox204, f.ComboBox205,
                                         f.ComboBox206, f.ComboBox207, f.ComboBox208, f.ComboBox209, f.ComboBox210}
                            Dim index = {0, 0, 1, 3, gun - 1, 3, 1, 0, 0, 1}
                            For i As Integer = 0 To 9
                                boxes(i).SelectedIndex = index(i)
                            Next
                            f.Button201.PerformClick()
                        End Sub)
        ' Excavation 40 m x 30 m; r from the area: √(1200/π).
        Answer("Yes")
        Enter(Of Form3)(Sub(f)
                            Fill(f, "TextBox311", "0", "TextBox331", "0", "TextBox312", "40", "TextBox332", "0",
                                 "TextBox313", "40", "TextBox333", "30", "TextBox314", "0", "TextBox334", "30")
                            f.ComboBox301.SelectedIndex = 1
                            f.Button301.PerformClick()
                        End Sub)
        ' GL 2 m, S 4 m, rw 0.3, FL 8, ξ 0.8, W 10, t 5, two layers: 5 m at 0.001 and 20 m at 0.002 cm/sec.
        Answer("Yes")
        Enter(Of Form4)(Sub(f)
                            Fill(f, "TextBox401", "2", "TextBox404", "4", "TextBox405", "0.3", "TextBox406", "8",
                                 "TextBox407", "0.8", "TextBox409", "0.1", "TextBox410", "1.2", "TextBox23", "10", "TextBox21", "5",
                                 "TextBox1", "5", "TextBox2", "0.001", "TextBox3", "20", "TextBox4", "0.002")
                            f.Button401.PerformClick()
                        End Sub)
        ' Eight wells round the excavation; their centroid (20, 15) is the planned point P.
        Enter(Of Form6)(Sub(f)
                            f.TextBox601.Text = "8"
                            Grid(f.DataGridView601, 0, 0, 20, 0, 40, 0, 40, 15, 40, 30, 20, 30, 0, 30, 0, 15)
                            f.Button601.PerformClick()
                        End Sub)
        Enter(Of Form7)(Sub(f)
                            f.TextBox701.Text = "2"
                            Grid(f.DataGridView701, 20, 15, 60, 15)
                            f.Button701.PerformClick()
                        End Sub)
        Enter(Of Form18)(Sub(f)
                             f.RadioButton1801.Checked = True
                             f.Button1801.PerformClick()
                         End Sub)
        Assert.Equal("結合試験", RecS(1))
        Assert.Equal(2, RecI(319))
        Assert.Equal({20.0, 15.0}, {RecD(71), RecD(72)})
        Assert.Equal(Math.Sqrt(1200 / Math.PI), RecD(13), 9)
        Assert.True(RecD(46) > 0 AndAlso RecD(49) > 0 AndAlso RecD(710) > 0)

        Enter(Of Form9)(Sub(f)
                            f.Button903.PerformClick()
                            f.Button901.PerformClick()
                        End Sub)
        ' k in m/min from cm/sec over the 3 m + 20 m below the level, Sichardt's R, Γ of W = 10 m,
        ' Qw of the group (unconfined) and q of one well; ⌈f·Qw/q⌉ = ⌈5.15⌉ wells needed, 8 placed.
        Dim k = 0.6 * (0.001 * 3 + 0.002 * 20) / 23
        Dim r = 3000 * 4 * Math.Sqrt(k / 60)
        Dim gamma = 10 / 23 * (1 + 7 * Math.Sqrt(0.3 / 20) * Math.Cos(Math.PI * 10 / 46))
        Dim qw = Math.PI * k * (23 ^ 2 - 19 ^ 2) / (Math.Log(r) - Math.Log(25.0 ^ 4 * 15 ^ 2 * 20 ^ 2) / 8) / gamma
        Dim q = 2 * Math.PI * 8 * 0.3 * (Math.Sqrt(k / 60) / 15) * 60 * 0.8
        Assert.Equal(r, RecD(119), 9)
        If gun = 1 Then
            Assert.Equal(qw, RecD(120), 9)
            Assert.Equal(q, RecD(126), 9)
            Assert.Equal(6.0, RecD(127))
        End If
        ' nd, which the print and Form12 read on both paths.
        Assert.Equal(8.0, RecD(128))
        Assert.Equal(8 * q, RecD(132), 9)
        Enter(Of Form10)(Sub(f)
                             f.Button1003.PerformClick()
                             f.Button1001.PerformClick()
                         End Sub)
        Assert.True(RecD(440) > 0 AndAlso RecD(134) > RecD(133))
        Enter(Of Form11)(Sub(f)
                             f.Button1103.PerformClick()
                             f.Button1101.PerformClick()
                         End Sub)
        Assert.True(RecD(135) > 0 AndAlso RecD(704) > 0)
        Enter(Of Form12)(Sub(f)
                             f.Button1203.PerformClick()
                             f.Button1201.PerformClick()
                         End Sub)
        ' At P the drawdown is the planned one.
        Assert.Equal(4.0, RecD(199))
        Assert.Equal(4.0, RecD(203), 9)
        Answer("Yes")
        Enter(Of Form13)(Sub(f)
                             Assert.Equal(Format(RecD(704), "###,##0.000"), f.TextBox1301.Text)
                             f.ComboBox1301.Text = "口径  100㎜ 　1.00m3/min"
                             f.Button1303.PerformClick()
                         End Sub)
        Enter(Of Form20)(Sub(f)
                             Assert.Equal(RecD(704), CDbl(f.TextBox2053.Text), 5)
                             Assert.Equal("1.000", f.TextBox2049.Text)
                             Form20Tests.FillInputs(f)
                             f.Button2001.PerformClick()
                         End Sub)
        Enter(Of Form21)(Sub(f) f.Button2101.PerformClick())
        Assert.True(RecD(166) > 0)

        ' Each contents entry previews its page, and every page of the report renders.
        Enter(Of GOPRI)(Sub(g)
                            For i As Integer = 3 To g.ListBox1.Items.Count - 1
                                g.ListBox1.SelectedIndex = i
                            Next
                            Dim docs = CType(Run(g, "PageDocuments"), ArrayList)
                            Assert.Equal(30, docs.Count)
                            For Each doc As PrintDocument In docs
                                Dim preview As New PreviewPrintController()
                                doc.PrintController = preview
                                doc.Print()
                                Assert.NotEmpty(preview.GetPreviewPageInfo())
                            Next
                            ' Section 3 states nd and q, and prints Qw = nd × q with the same two.
                            Render(g.PrintDocument19)
                            Assert.Equal("     は、ｎｄ＝8本とする。", DAT1)
                            Assert.Equal("Ｑｗ＝　nd × ｑ ＝　8 × " & Format(q, "###,##0.000"), PTEXT(15))
                        End Sub)
        Assert.Equal({"基本データはOKですか", "仮想井戸半径はOKですか", "透水係数の平均値はOKですか", "ポンプの選定ＯＫ"}, Messages)
    End Sub
End Class
