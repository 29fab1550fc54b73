Imports System.Drawing.Printing

''' <summary>GOPRI, the report's print preview: its pages, contents list, frame and empty start.</summary>
Public Class GopriTests
    ''' <summary>
    ''' A complete project as the input and calculation forms leave it: 19 wells, so that with
    ''' EIKYO = 1 (steady) the contents follow JRP 9 and with D(0) = 2 JRP 3, and the equipment
    ''' design (SE(0) = 1, elbows) so that every one of the 35 pages is in the report.
    ''' </summary>
    Private Sub WriteProject(steady As Boolean)
        ' Starts from a fresh scratch project so every record not written below stays zero; the
        ' third record is the one the steady flag switches between 1.0 and 2.0.
        NewProject()
        ' Values go in as record and value pairs; every number here is a Double literal, so each
        ' is stored as a Double record, while an Integer literal would be written as an Integer
        ' record instead.
        Put(1, "試験工事", 2, "水中ポンプ 1.5kW", 3, If(steady, 1.0, 2.0), 4, 2.0, 5, 1.0, 6, 1.0, 7, 11.28, 8, 4.0,
            9, 400.0, 10, 80.0, 11, 11.28, 12, 12.73, 13, 11.28,
            14, 0.0, 15, 0.0, 16, 20.0, 17, 0.0, 18, 20.0, 19, 20.0, 20, 0.0, 21, 20.0,
            38, 2.0, 39, 2.0, 40, 20.0, 41, 18.0, 42, 8.0, 43, 0.3, 44, 10.0, 45, 1.0, 46, 0.01, 47, 0.001, 48, 1.2,
            50, 2.0, 51, 20.0, 52, 8.0, 53, 0.3, 54, 1.0, 55, 10.0, 56, 1.0, 57, 0.01, 58, 0.001, 59, 1440.0, 60, 1.2,
            66, 19.0, 70, 1.0, 71, 10.0, 72, 10.0, 81, 1.0, 93, 2.0, 94, 5.0, 95, 5.0, 96, 15.0, 97, 15.0,
            129, 8.0, 130, 7.0, 131, 1.0, 132, 1.0, 133, 11.28, 134, 200.0, 135, 5.0, 136, 8.0, 137, 10.0, 138, 0.5,
            140, 1.0, 143, 5.0, 144, 0.1, 145, 20.0, 146, 2.0, 147, 1.0, 148, 1.0, 149, 1.0, 168, 30.0,
            170, 5.0, 172, 0.3, 173, 0.5, 174, 0.2, 176, 0.001, 181, 20.0, 182, 5.0, 183, 1.0, 189, 1.0, 193, 0.5, 194, 0.1,
            261, 8.0, 262, 7.0, 263, 120.0, 264, 9.5, 265, 11.28, 266, 200.0,
            299, 1.0, 300, 1.0, 301, 1.0, 302, 1.0, 303, 1.0, 304, 0.01, 305, 0.02, 314, 0.015,
            396, 50.0, 398, 18.0, 399, 0.18, 704, 5.0, 705, 5.0, 706, 1.5, 707, 1.0, 708, 10.0, 709, 10.0,
            1201, 5.0, 1202, 0.01, 1203, 15.0, 1204, 0.02, 1223, 2.0, 1231, 5.0, 1232, 20.0)
        ' Places the 19 wells evenly on a circle of radius 15 about (10, 10); for i = 0 the angle
        ' is 0, giving x = 25 and y = 10.
        For i As Integer = 0 To 18
            Dim a = 2 * Math.PI * i / 19
            ' Coordinates interleave, x at 720 + 2i and y at 721 + 2i, so well 18 ends at 756 and
            ' 757; each well also gets a five-record block at 801 + 5i and 1001 + 5i, the last
            ' running to 895 and 1095.
            Put(720 + 2 * i, 10 + 15 * Math.Cos(a), 721 + 2 * i, 10 + 15 * Math.Sin(a), 600 + i, 15.0,
                801 + 5 * i, 1.0, 802 + 5 * i, 12.0, 803 + 5 * i, 8.0, 804 + 5 * i, 10.0, 805 + 5 * i, 0.6,
                1001 + 5 * i, 1.0, 1002 + 5 * i, 12.0, 1003 + 5 * i, 8.0, 1004 + 5 * i, 10.0, 1005 + 5 * i, 0.6)
        Next
        ' Forty table rows: records 400 to 439 rise from 11.28 by 5 to 206.28, records 440 to 479
        ' fall from 7 by 0.15 to 1.15, 480 to 559 repeat both columns, and 640 to 679 are all
        ' 1000.
        For i As Integer = 0 To 39
            Put(400 + i, 11.28 + 5 * i, 440 + i, 7 - 0.15 * i, 480 + i, 11.28 + 5 * i, 520 + i, 7 - 0.15 * i, 640 + i, 1000.0)
        Next
    End Sub

    ''' <summary>Whether anything is drawn in a rectangle given in page units (1/100 inch).</summary>
    Private Function Ink(page As Bitmap, x0 As Integer, y0 As Integer, x1 As Integer, y1 As Integer) As Boolean
        ' An A4 page is 827 hundredths of an inch wide, so k maps page units to pixels; an
        ' 827-pixel bitmap gives k = 1. Both bounds are inclusive.
        Dim k As Double = page.Width / 827.0
        For y As Integer = CInt(y0 * k) To CInt(y1 * k)
            For x As Integer = CInt(x0 * k) To CInt(x1 * k)
                ' The first pixel darker than half brightness ends the scan; an all-white
                ' rectangle is scanned in full and yields False.
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' The same checks run for a steady and an unsteady project.
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub EveryPageOfTheContentsRendersItsHeading(steady As Boolean)
        WriteProject(steady)
        WithForm(New GOPRI, Sub(f)
                                Dim g = CType(f, GOPRI)
                                ' PageDocuments is not public, so it is reached through Run; it
                                ' returns the report's pages as PrintDocuments.
                                Dim docs = CType(Run(g, "PageDocuments"), ArrayList)
                                ' The unsteady project has one page fewer than the steady one.
                                Assert.Equal(If(steady, 35, 34), docs.Count)
                                Dim n As Integer = 0
                                For Each doc As PrintDocument In docs
                                    n += 1
                                    Dim page = Render(doc)
                                    ' The rectangle covers the body inside the margins, so a page
                                    ' whose only marks lie outside it counts as blank.
                                    Assert.True(Ink(page, 100, 90, 760, 1050), "page " & n & " is blank")
                                Next
                                ' The three pages written here: 地層, 8.水位低下時間, §3.揚水ポンプ.
                                For Each doc In {g.PrintDocument23, g.PrintDocument17, g.PrintDocument18}
                                    ' A narrow strip at the top left, where these pages draw their
                                    ' heading.
                                    Assert.True(Ink(Render(doc), 116, 100, 300, 118))
                                Next
                            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAContentsEntryPreviewsThatSection()
        WriteProject(True)
        WithForm(New GOPRI, Sub(f)
                                Dim g = CType(f, GOPRI)
                                ' The entry must match exactly, full-width spaces included; an
                                ' unmatched text gives -1 and selects nothing.
                                Dim entry = g.ListBox1.Items.IndexOf("25: 8.水位低下時間")
                                g.ListBox1.SelectedIndex = entry
                                Assert.Same(g.PrintDocument17, g.PrintPreviewControl1.Document)
                                ' The page number in the entry's text is what the page counter is
                                ' expected to show.
                                Assert.Equal(25D, g.NumericUpDown1.Value)
                                g.ListBox1.SelectedIndex = g.ListBox1.Items.IndexOf(" 2:　  地層")
                                Assert.Same(g.PrintDocument23, g.PrintPreviewControl1.Document)
                                ' The heading lines choose nothing.
                                g.ListBox1.SelectedIndex = 1
                                ' Selecting a heading line leaves the previously previewed
                                ' document in place.
                                Assert.Same(g.PrintDocument23, g.PrintPreviewControl1.Document)
                            End Sub)
    End Sub

    ''' <summary>The ids of the jobs the default printer (CUPS) has taken, done or not.</summary>
    Private Function Jobs() As Integer()
        ' lpstat -W all -o lists both finished and pending jobs, one per line.
        Dim lpstat = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim lines = lpstat.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        lpstat.WaitForExit()
        ' The job id follows the last hyphen of the first field, so "queue-name-42 ..." gives 42
        ' even when the queue name itself holds hyphens.
        Return lines.Select(Function(line) CInt(line.Split(" "c)(0).Split("-"c).Last())).ToArray()
    End Function

    <Fact>
    Public Sub PrintingAfterBrowsingTheContentsPrintsEveryPage()
        WriteProject(True)
        ' DefaultIfEmpty keeps Max from throwing when the printer has no jobs yet.
        Dim before = Jobs().DefaultIfEmpty(0).Max()
        WithForm(New GOPRI, Sub(f)
                                Dim g = CType(f, GOPRI)
                                ' The preview draws its page when it is painted: page 1 on opening, then three browsed ones.
                                Dim paint = Sub()
                                                ' About 200 ms of message pumping, so queued paint
                                                ' messages run and the preview draws the page.
                                                For i As Integer = 1 To 10
                                                    Application.DoEvents()
                                                    Threading.Thread.Sleep(20)
                                                Next
                                            End Sub
                                paint()
                                For Each entry In {" 2:　  地層", "25: 8.水位低下時間", "26:§3.揚水ポンプ"}
                                    g.ListBox1.SelectedIndex = g.ListBox1.Items.IndexOf(entry)
                                    paint()
                                Next
                                g.Button1.PerformClick()
                                ' Only job ids above the earlier maximum are counted, so jobs from
                                ' earlier runs are excluded; printing everything is expected to
                                ' add 35 of them.
                                Assert.Equal(35, Jobs().Count(Function(id) id > before))
                                ' プレビューページの印刷: the previewed page, once.
                                g.Button4.PerformClick()
                                ' Printing the previewed page adds exactly one job.
                                Assert.Equal(36, Jobs().Count(Function(id) id > before))
                                ' No message box may appear while printing.
                                Assert.Empty(Messages)
                            End Sub)
    End Sub

    <Fact>
    Public Sub TheFrameIsDrawnOnlyWithFrameLines()
        WriteProject(True)
        WithForm(New GOPRI, Sub(f)
                                Dim g = CType(f, GOPRI)
                                ' The frame's left edge lies 20 units left of the margin (100).
                                Assert.True(Ink(Render(g.PrintDocument1), 79, 500, 81, 510))
                                ' Queues the answer for the box Button6 raises; "No" turns the
                                ' frame lines off.
                                Answer("No")
                                g.Button6.PerformClick()
                                ' WAKUSEN holds the choice, 2 after answering No.
                                Assert.Equal(2, WAKUSEN)
                                Assert.False(Ink(Render(g.PrintDocument1), 79, 500, 81, 510))
                                Answer("Yes")
                                g.Button6.PerformClick()
                                Assert.True(Ink(Render(g.PrintDocument1), 79, 500, 81, 510))
                            End Sub)
    End Sub

    <Fact>
    Public Sub TheDateIsStampedAboveTheFrameWhenChosen()
        WriteProject(True)
        WithForm(New GOPRI, Sub(f)
                                Dim g = CType(f, GOPRI)
                                ' The date strip lies above the frame and is empty by default.
                                Assert.False(Ink(Render(g.PrintDocument1), 560, 40, 745, 78))
                                g.CheckBoxA.Checked = True
                                ' The box is ticked and then applied with ButtonA before the page
                                ' is drawn again.
                                g.ButtonA.PerformClick()
                                Assert.True(Ink(Render(g.PrintDocument1), 560, 40, 745, 78))
                            End Sub)
    End Sub

    <Fact>
    Public Sub AProjectWithNoDataOpensWithNothingLoaded()
        WriteProject(True)
        ' Overrides the 999999 NewProject leaves; with 999 the form opens with an empty contents
        ' list.
        NEWF = 999
        WithForm(New GOPRI, Sub(f)
                                Assert.Equal(0, CType(f, GOPRI).ListBox1.Items.Count)
                            End Sub)
    End Sub

    <Fact>
    Public Sub TheScreenPageWorksOutTheSquaredCriticalVelocityOfTheGrainSize()
        WriteProject(True)
        ' Replaces the 0.001 grain size written above with 0.01, inside Iwagaki's range, so the
        ' expected uc² is 8.41 × 0.01^0.34375, about 1.727.
        Put(176, 0.01)
        WithForm(New GOPRI, Sub(f)
                                Render(CType(f, GOPRI).PrintDocument34)
                                ' Iwagaki, 0.0065 cm ≦ d ≦ 0.0565 cm: uc² = 8.41·d^(11/32).
                                Assert.Equal(" ＝ " & Format(8.41 * 0.01 ^ 0.34375, " ##0.00000") & " cm2", PTEXT(12))
                            End Sub)
    End Sub
End Class
