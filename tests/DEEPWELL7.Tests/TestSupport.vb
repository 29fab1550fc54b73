Imports System.IO
Imports System.Reflection

''' <summary>
''' What the tests share: a scratch project behind the licence check, the answers to the
''' program's message boxes, and reaching its Private handlers and Friend controls.
''' </summary>
Public Module TestSupport
    ''' <summary>The text of every message box answered since the last NewProject.</summary>
    Public Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Answerer As Timer

    ''' <summary>
    ''' Sets the globals Form1_Load sets after its licence check (APPATH, savefile) and writes an
    ''' empty scratch project as ファイル > 新規作成 does, with NEWF and NEW1..NEW7 as it leaves them.
    ''' </summary>
    Public Sub NewProject()
        APPATH = Path.Combine(Path.GetTempPath(), "dw7-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(APPATH)
        savefile = Path.Combine(APPATH, "DEEPWDAT.RND")
        FilenameDir = "TEST.RND"
        Messages.Clear()
        Answers.Clear()
        Dim f As Integer = FreeFile()
        FileOpen(f, savefile, OpenMode.Random)
        FilePut(f, "DEEPWELL", 1)
        FilePut(f, "", 2)
        For J As Integer = 3 To 1800
            If J <> 800 Then FilePut(f, 0.0#, J)
        Next
        FilePut(f, "", 800)
        FilePut(f, FilenameDir, 280)
        FileClose(f)
        NEWF = 999999
        NEW1 = 999 : NEW2 = 999 : NEW3 = 999 : NEW4 = 999 : NEW5 = 999 : NEW6 = 999 : NEW7 = 999
    End Sub

    ''' <summary>
    ''' Answers the next message boxes in turn with the buttons named ("OK", "Yes", "No",
    ''' "Cancel"); a box beyond them is answered with its first button.
    ''' </summary>
    Public Sub Answer(ParamArray buttons As String())
        For Each button As String In buttons
            Answers.Enqueue(button)
        Next
        If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.GetType().Name.Contains("MessageBox") Then Continue For
            Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messages.Add(CStr(text.GetValue(box)))
            Dim wanted = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
            Dim pressed = box.Controls.OfType(Of Button)().FirstOrDefault(Function(button) wanted Is Nothing OrElse button.Text = wanted)
            pressed.PerformClick()
        Next
    End Sub

    ''' <summary>A control of a form, by its name.</summary>
    Public Function Ctl(Of TControl As Control)(form As Form, name As String) As TControl
        Return CType(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form), TControl)
    End Function

    ''' <summary>Sets the text of the named text boxes or combo boxes of a form, in pairs.</summary>
    Public Sub Fill(form As Form, ParamArray nameAndText As String())
        For i As Integer = 0 To nameAndText.Length - 1 Step 2
            Ctl(Of Control)(form, nameAndText(i)).Text = nameAndText(i + 1)
        Next
    End Sub

    ''' <summary>Runs a Private member of an object, by its name.</summary>
    Public Function Run(target As Object, name As String, ParamArray args As Object()) As Object
        Dim m = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Shows a form as the program does and runs the action once it has loaded.</summary>
    Public Sub WithForm(form As Form, action As Action(Of Form))
        form.Show()
        Try
            Application.DoEvents()
            action(form)
        Finally
            If Not form.IsDisposed Then form.Close()
            form.Dispose()
        End Try
    End Sub

    ''' <summary>Renders a document through a PreviewPrintController and returns its page.</summary>
    Public Function Render(doc As Printing.PrintDocument) As Bitmap
        Dim preview As New Printing.PreviewPrintController()
        doc.PrintController = preview
        doc.Print()
        Return CType(preview.GetPreviewPageInfo()(0).Image, Bitmap)
    End Function

    ''' <summary>Reads a Double record of the scratch project as the program writes it.</summary>
    Public Function RecD(record As Integer) As Double
        Dim value As Double
        Dim f As Integer = FreeFile()
        FileOpen(f, savefile, OpenMode.Random)
        FileGet(f, value, record)
        FileClose(f)
        Return value
    End Function

    ''' <summary>Reads an Integer record of the scratch project.</summary>
    Public Function RecI(record As Integer) As Integer
        Dim value As Integer
        Dim f As Integer = FreeFile()
        FileOpen(f, savefile, OpenMode.Random)
        FileGet(f, value, record)
        FileClose(f)
        Return value
    End Function

    ''' <summary>Reads a String record of the scratch project.</summary>
    Public Function RecS(record As Integer) As String
        Dim value As String = ""
        Dim f As Integer = FreeFile()
        FileOpen(f, savefile, OpenMode.Random)
        FileGet(f, value, record)
        FileClose(f)
        Return value
    End Function

    ''' <summary>Writes records of the scratch project: record number and value, in pairs.</summary>
    Public Sub Put(ParamArray recordAndValue As Object())
        Dim f As Integer = FreeFile()
        FileOpen(f, savefile, OpenMode.Random)
        For i As Integer = 0 To recordAndValue.Length - 1 Step 2
            Dim v = recordAndValue(i + 1)
            If TypeOf v Is Integer Then
                FilePut(f, CInt(v), CInt(recordAndValue(i)))
            ElseIf TypeOf v Is String Then
                FilePut(f, CStr(v), CInt(recordAndValue(i)))
            Else
                FilePut(f, CDbl(v), CInt(recordAndValue(i)))
            End If
        Next
        FileClose(f)
    End Sub
End Module
