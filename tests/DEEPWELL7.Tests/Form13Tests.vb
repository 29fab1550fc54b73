''' <summary>Form13 揚水ポンプの選定: the pump chosen from the list or typed, and its capacity.</summary>
Public Class Form13Tests
    Implements IDisposable
    Private ReadOnly Typed As New Queue(Of String)
    Private WithEvents Typist As New Timer With {.Interval = 50}

    Public Sub Dispose() Implements IDisposable.Dispose
        Typist.Dispose()
    End Sub

    ''' <summary>Types the next text into an InputBox (a plain Form with a TextBox) and presses OK.</summary>
    Private Sub Typist_Tick(sender As Object, e As EventArgs) Handles Typist.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType() IsNot GetType(Form) OrElse Typed.Count = 0 Then Continue For
            box.Controls.OfType(Of TextBox)().First().Text = Typed.Dequeue()
            box.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
        Next
    End Sub

    ''' <summary>Chooses a pump in a new Form13 and presses OK, answering the confirmation Yes.</summary>
    Private Sub Choose(pump As String)
        WithForm(New Form13, Sub(f)
                                 CType(f, Form13).ComboBox1301.Text = pump
                                 Answer("Yes")
                                 CType(f, Form13).Button1303.PerformClick()
                             End Sub)
    End Sub

    <Fact>
    Public Sub ListedPumpsWriteTheirNameAndCapacity()
        NewProject()
        Put(3, 1.0, 704, 1.234)
        WithForm(New Form13, Sub(f) Assert.Equal("1.234", CType(f, Form13).TextBox1301.Text))
        Choose("口径  100㎜ 　1.00m3/min")
        Assert.Equal("口径  100㎜ 　1.00m3/min", RecS(2))
        Assert.Equal(1.0, RecD(706))
        ' With SE(0) = 1 the calculation menu (Form8) comes back.
        Put(140, 1.0)
        Choose("口径  300㎜  10.00m3/min")
        Assert.Equal("口径  300㎜  10.00m3/min", RecS(2))
        Assert.Equal(10.0, RecD(706))
        Dim menu = Application.OpenForms.OfType(Of Form8)().Single()
        menu.Close()
        ' No keeps the saved pump, and a fresh Form13 asks again.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each again In Application.OpenForms.OfType(Of Form13)().Where(Function(form) form.Modal).ToList()
                                        closer.Stop()
                                        again.Close()
                                    Next
                                End Sub
        closer.Start()
        WithForm(New Form13, Sub(f)
                                 CType(f, Form13).ComboBox1301.Text = "口径  150㎜　 2.55m3/min"
                                 Answer("No")
                                 CType(f, Form13).Button1303.PerformClick()
                             End Sub)
        Assert.Equal("口径  300㎜  10.00m3/min", RecS(2))
        Assert.Equal(10.0, RecD(706))
    End Sub

    <Fact>
    Public Sub ThousandMillimetrePumpWrites130()
        NewProject()
        D(17) = 0
        Choose("口径 1000㎜ 130.00m3/min")
        Assert.Equal(130.0, RecD(706))
    End Sub

    <Fact>
    Public Sub TypedPumpAsksAgainForAnEmptyCapacity()
        NewProject()
        Typed.Enqueue("水中ポンプＡ") : Typed.Enqueue("") : Typed.Enqueue("2.5")
        Typist.Start()
        Answer("OK", "OK", "OK", "Yes")
        Choose("入力")
        Typist.Stop()
        Assert.Equal({"名称は水中ポンプＡです", "可能揚水量を入力してください", "可能揚水量は 2.5 m3/minです", "ポンプの選定ＯＫ"}, Messages)
        Assert.Equal("水中ポンプＡ", RecS(2))
        Assert.Equal(2.5, RecD(706))
    End Sub
End Class
