Imports System.IO
Imports System.Reflection

''' <summary>The main window's own jobs, run behind the licence check on a Form1 that is not shown.</summary>
Public Class Form1Tests
    ''' <summary>
    ''' Answers the next file dialog (a Mono form that holds its FileDialog in "owner") with the
    ''' given path, pressing its 開く/保存 button, or with キャンセル when the path is Nothing.
    ''' </summary>
    Private Shared Sub AnswerFile(path As String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    Dim owner = box.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If owner Is Nothing OrElse Not TypeOf owner.GetValue(box) Is FileDialog Then Continue For
                    t.Stop()
                    Dim dialog = owner.GetValue(box)
                    Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                    If path Is Nothing Then
                        CType(field("cancelButton"), Button).PerformClick()
                        Continue For
                    End If
                    CType(field("fileNameComboBox"), ComboBox).Text = path
                    CType(field("openSaveButton"), Button).PerformClick()
                Next
            End Sub
        t.Start()
    End Sub

    Private Shared Function RecOf(file As String, record As Integer) As Double
        Dim value As Double
        Dim f As Integer = FreeFile()
        FileOpen(f, file, OpenMode.Random)
        FileGet(f, value, record)
        FileClose(f)
        Return value
    End Function

    <Fact>
    Public Sub NewWritesAProjectThatOpenReadsBack()
        NewProject()
        Dim project = Path.Combine(APPATH, "WELL.RND")
        Dim main As New Form1
        NEWF = 999
        AnswerFile(project)
        Run(main, "MenuItem2_Click", Nothing, EventArgs.Empty)
        Assert.True(File.Exists(project))
        Assert.Equal(999999, NEWF)
        Assert.Equal(999, NEW2)

        ' Values entered in between: D(0) (record 3), C(0) (record 38) and KEISU(2) (record 305).
        Dim f As Integer = FreeFile()
        FileOpen(f, project, OpenMode.Random)
        FilePut(f, 2.0#, 3)
        FilePut(f, 12.5#, 38)
        FilePut(f, 0.25#, 305)
        FileClose(f)
        D(0) = 0 : C(0) = 0 : KEISU(2) = 0

        AnswerFile(project)
        Run(main, "MenuItem4_Click", Nothing, EventArgs.Empty)
        Assert.Equal(2.0#, D(0))
        Assert.Equal(12.5#, C(0))
        Assert.Equal(0.25#, KEISU(2))
        Assert.Equal("DEEPWELL", RecS(1))
        Assert.Equal(12.5#, RecD(38))
        Assert.Equal(9999, NEW2)
        Assert.Empty(Messages)

        ' キャンセル opens nothing: the gates and the file name stay.
        NEW2 = 999
        AnswerFile(Nothing)
        Run(New Form1, "MenuItem4_Click", Nothing, EventArgs.Empty)
        Assert.Equal(999, NEW2)
        Assert.Equal(project, filename)
    End Sub

    <Fact>
    Public Sub SaveAndSaveAsWriteTheProject()
        NewProject()
        filename = Path.Combine(APPATH, "OLD.RND")
        Put(3, 1.0#, 38, 7.25#)
        Dim main As New Form1
        Answer("OK")
        Run(main, "MenuItem6_Click", Nothing, EventArgs.Empty)
        Assert.Equal(7.25#, RecOf(filename, 38))

        Dim other = Path.Combine(APPATH, "NEW.RND")
        Put(38, 3.5#)
        AnswerFile(other)
        Run(main, "MenuItem7_Click", Nothing, EventArgs.Empty)
        Assert.Equal(other, filename)
        Assert.Equal(3.5#, RecOf(other, 38))
        Assert.Equal(1.0#, RecOf(other, 3))
    End Sub

    <Fact>
    Public Sub ButtonsRefuseWithoutProjectOrBasicData()
        NewProject()
        Dim main As New Form1
        NEWF = 999
        Answer("OK")
        Run(main, "Button101_Click", Nothing, EventArgs.Empty)
        NEWF = 999999
        Answer("OK")
        Run(main, "Button105_Click", Nothing, EventArgs.Empty)
        Assert.Equal({"保存ファイルの作成・指定が未入力です", "基本データが未入力です"}, Messages)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(form) TypeOf form Is Form2 OrElse TypeOf form Is Form6)
    End Sub

    <Fact>
    Public Sub TrialNoticeShowsUserAndEndAndSetsMFO9WhenClosed()
        NewProject()
        UserID = "DW-1234"
        EndDate = New Date(2026, 1, 31)
        DAYSFor = "5"
        MFO9 = False
        Dim notice As New Form16
        WithForm(notice, Sub(form)
                             Assert.Contains("DW-1234", notice.Label1601.Text)
                             Assert.Contains("2026/01/31", notice.Label1602.Text)
                             Assert.Contains("5", notice.Label1603.Text)
                             Assert.False(MFO9)
                             notice.Button1601.PerformClick()
                         End Sub)
        Assert.True(MFO9)
        Assert.Equal("DW-1234", UserID)
        Assert.Equal("5", DAYSFor)
    End Sub
End Class

''' <summary>ヘルプ and バージョン情報.</summary>
Public Class Form1HelpTests
    <Fact>
    Public Sub HelpOpensThePdfBesideTheProgram()
        NewProject()
        ' A stand-in for the desktop's opener that records the file it is given.
        Dim opened = Path.Combine(APPATH, "opened.txt")
        File.WriteAllText(Path.Combine(APPATH, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(APPATH, "xdg-open")).WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", APPATH & ":" & oldPath)
        Try
            Run(New Form1, "MenuItem16_Click", Nothing, EventArgs.Empty)
            For i As Integer = 1 To 50
                If File.Exists(opened) AndAlso File.ReadAllText(opened) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        Assert.Equal(Path.Combine(Application.StartupPath, "DEEPWELL7HELP.PDF"), File.ReadAllText(opened).Trim())
        Assert.StartsWith("%PDF-", File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "DEEPWELL7HELP.PDF")))
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndSetsMFO8()
        NewProject()
        MFO8 = False
        Dim t As New Timer With {.Interval = 50}
        Dim shown As String = ""
        AddHandler t.Tick,
            Sub()
                For Each about In Application.OpenForms.OfType(Of Form17)().ToList()
                    t.Stop()
                    shown = about.Label1701.Text & " " & about.Label1702.Text
                    about.Button1701.PerformClick()
                Next
            End Sub
        t.Start()
        Run(New Form1, "MenuItem17_Click", Nothing, EventArgs.Empty)
        Assert.Contains("ディープウエル工法", shown)
        Assert.Contains("Version 1.0", shown)
        Assert.True(MFO8)
    End Sub
End Class
