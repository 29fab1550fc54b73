' Gates start-up on a key check and a dated trial period, then serves as the main menu over a
' random-access data file. On load, a key decoded from the current user's registry is compared
' with ten built-in keys. Without a match, a start and end date are decoded from three stores: a
' registry blob, a text file in the system folder, and two registry values. The dates must agree
' and fit a 30-day window, or the form closes. After that, the NEWF and NEW2 sentinels (999
' meaning "not yet") decide whether each button may open its form, while the file menu handlers
' move the record arrays between the user's .RND file and a working copy at savefile.
Imports System.Data.OleDb
Imports System.Text
Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Win32
Imports System.Management

Public Class Form1

    ''' <summary>
    ''' Handed to PageSetupDialog1 in MenuItem8_Click; the same object is reused, so choices made in
    ''' the dialog carry over to the next call.
    ''' </summary>
    Dim Prisetting As New Drawing.Printing.PageSettings
    Dim Strings As String
    Dim PriFont As New System.Drawing.Font("MS UI Gothic", 11)
    Dim KEY002 As String
    ''' <summary>
    ''' Start and end dates decoded from the registry blob by RegistryDateAlphaA; Form1_Load
    ''' measures today against this pair.
    ''' </summary>
    Dim DateTimeStrZ01 As Date
    Dim DateTimeStrZ02 As Date
    ''' <summary>
    ''' Start and end dates decoded from the system-folder text file by LoadingDateCheckALPHA; they
    ''' must equal DateTimeStrZ01 and DateTimeStrZ02.
    ''' </summary>
    Dim DateTimeStrZ03 As Date
    Dim DateTimeStrZ04 As Date
    ''' <summary>
    ''' Start and end dates decoded from the registry values Key01 and Key02 by RegistryDateA; they
    ''' are compared with both pairs above.
    ''' </summary>
    Dim DateTimeStrZ05 As Date
    Dim DateTimeStrZ06 As Date
    ''' <summary>
    ''' Set by any failed load step and never reset by ErrorMsgBoxClear, so Form1_Load can still act
    ''' on it after the message box.
    ''' </summary>
    Dim LoadingError As Boolean
    ''' <summary>
    ''' True once today is past DateTimeStrZ02; Timer1_Tick reads it to decide whether to close the
    ''' form.
    ''' </summary>
    Dim TimeOver As Boolean
    ''' <summary>
    ''' One flag per failure point; ErrorMsgBox lists each set flag as a numbered error and then
    ''' clears them all.
    ''' </summary>
    Dim ErrorNo00101 As Boolean
    Dim ErrorNo00102 As Boolean
    Dim ErrorNo00103 As Boolean
    Dim ErrorNo00104 As Boolean
    Dim ErrorNo00105 As Boolean
    Dim ErrorNo66601 As Boolean
    Dim ErrorNo66602 As Boolean
    Dim ErrorNo66605 As Boolean
    Dim ErrorNo66606 As Boolean

    ''' <summary>
    ''' Fills the ten entries of KEY_ that Form1_Load compares with KEY002, so it must run before
    ''' that comparison.
    ''' </summary>
    Private Sub PassWordCheck()
        KEY_(0) = "<LICENSE_KEY_0>"
        KEY_(1) = "<LICENSE_KEY_1>"
        KEY_(2) = "<LICENSE_KEY_2>"
        KEY_(3) = "<LICENSE_KEY_3>"
        KEY_(4) = "<LICENSE_KEY_4>"
        KEY_(5) = "<LICENSE_KEY_5>"
        KEY_(6) = "<LICENSE_KEY_6>"
        KEY_(7) = "<LICENSE_KEY_7>"
        KEY_(8) = "<LICENSE_KEY_8>"
        KEY_(9) = "<LICENSE_KEY_9>"
    End Sub

    ''' <summary>
    ''' Reads the binary value "Key" under the program's HKCU key and decodes it two bytes at a
    ''' time: each pair becomes a hex string, and the Select below turns it into one character. If
    ''' the decoded text splits on commas into exactly three parts, the middle part becomes KEY001
    ''' and KEY002. A missing registry key, a missing value or any other part count leaves both
    ''' unchanged.
    ''' </summary>
    Private Sub PassWordCheckRegistry()
        Dim i As Integer
        Dim Key(2000) As String
        Dim Key1(2000) As String
        Dim KeyStr As String
        Dim Str As String
        Dim reg As RegistryKey = _
            Registry.CurrentUser.OpenSubKey("Software\ExampleVendor\Deepwell", False)

        If Not (reg Is Nothing) Then
            Str = ""
            Dim bin As Byte() = CType( _
                reg.GetValue("Key"), Byte())
            If Not (bin Is Nothing) Then
                ' Step 2 walks byte pairs; with an odd length the last byte is never read. Key is
                ' indexed by i, so only its even slots are filled.
                For i = 0 To bin.Length - 2 Step 2
                    ' Hex gives no leading zero, so a byte below 16 yields a single hex digit and
                    ' the pair's string is shorter than four characters.
                    Key(i) = Hex(bin.GetValue(i)) & Hex(bin.GetValue(i + 1))
                    KeyStr = Key(i)
                    ' With no Case Else, a pair that matches no case keeps its hex text, so it
                    ' contributes that whole string instead of one character.
                    Select Case KeyStr
                        'Alphabet
                        'Large
                        Case "23F7" : Key(i) = "A"
                        Case "A86F" : Key(i) = "B"
                        Case "E75D" : Key(i) = "C"
                        Case "4E65" : Key(i) = "D"
                        Case "A6E0" : Key(i) = "E"
                        Case "B2EA" : Key(i) = "F"
                        Case "25C3" : Key(i) = "G"
                        Case "32AE" : Key(i) = "H"
                        Case "3514" : Key(i) = "I"
                        Case "EF45" : Key(i) = "J"
                        Case "D862" : Key(i) = "K"
                        Case "6F56" : Key(i) = "L"
                        Case "DADA" : Key(i) = "M"
                        Case "8684" : Key(i) = "N"
                        Case "3E83" : Key(i) = "O"
                        Case "BBEB" : Key(i) = "P"
                        Case "EA73" : Key(i) = "Q"
                        Case "A0EB" : Key(i) = "R"
                        Case "FA65" : Key(i) = "S"
                        Case "32EA" : Key(i) = "T"
                        Case "E654" : Key(i) = "U"
                        Case "DFBD" : Key(i) = "V"
                        Case "486F" : Key(i) = "W"
                        Case "AE46" : Key(i) = "X"
                        Case "4EA6" : Key(i) = "Y"
                        Case "A646" : Key(i) = "Z"
                            'Alphabet
                            'Small
                        Case "1866" : Key(i) = "a"
                        Case "A690" : Key(i) = "b"
                        Case "E08F" : Key(i) = "c"
                        Case "B650" : Key(i) = "d"
                        Case "20E0" : Key(i) = "e"
                        Case "F53A" : Key(i) = "f"
                        Case "AB53" : Key(i) = "g"
                        Case "A253" : Key(i) = "h"
                        Case "4387" : Key(i) = "i"
                        Case "EE98" : Key(i) = "j"
                        Case "3AB0" : Key(i) = "k"
                        Case "64B0" : Key(i) = "l"
                        Case "6C70" : Key(i) = "m"
                        Case "49AA" : Key(i) = "n"
                        Case "4A30" : Key(i) = "o"
                        Case "484C" : Key(i) = "p"
                        Case "486C" : Key(i) = "q"
                        Case "1874" : Key(i) = "r"
                        Case "4794" : Key(i) = "s"
                        Case "E328" : Key(i) = "t"
                        Case "A084" : Key(i) = "u"
                        Case "387A" : Key(i) = "v"
                        Case "B763" : Key(i) = "w"
                        Case "C387" : Key(i) = "x"
                        Case "4870" : Key(i) = "y"
                        Case "A387" : Key(i) = "z"
                        'Num
                        Case "7689" : Key(i) = "0"
                        Case "398B" : Key(i) = "1"
                        Case "9B38" : Key(i) = "2"
                        Case "D890" : Key(i) = "3"
                        Case "94B4" : Key(i) = "4"
                        Case "CFD4" : Key(i) = "5"
                        Case "DF98" : Key(i) = "6"
                        Case "36FC" : Key(i) = "7"
                        Case "BF30" : Key(i) = "8"
                        Case "CE78" : Key(i) = "9"
                        'Symbol
                        Case "FFDD" : Key(i) = "-"
                        Case "DDFF" : Key(i) = ","
                    End Select
                    ' Prepending reverses the order: pairs decoding to "a", "b", "c" in byte order
                    ' give "cba".
                    Str = Key(i) + Str
                Next
                reg.Close()
                '
                Dim Key2(10) As String
                Dim arrDB2(10) As String
                Dim spDB2 As String() = Str.Split(New Char() {","c})

                ' UBound 2 means three parts, e.g. "x,KEY,y" yields "KEY" in both fields.
                If UBound(spDB2) = 2 Then
                    KEY001 = spDB2(1)
                    KEY002 = spDB2(1)
                End If
                '
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the fatal start-up flag that Form1_Load checks near its end, shows the warning and asks
    ''' the form to close. Form1_Load can call this up to four times, once per failed date test, so
    ''' the message may appear more than once.
    ''' </summary>
    Private Sub Error_000()
        ErrorNo000 = True
        Dim Msg1(1) As String
        Msg1(1) = Format("起動設定 ファイル", "") & vbCrLf
        Msg1(1) = Msg1(1) & Format("読込エラー Error:000", "") & vbCrLf
        MsgBox(Msg1(1), MsgBoxStyle.Exclamation, "注意")
        Close()
    End Sub
    'Alpha
    Private Sub RegistryDateAlphaA()
        Dim i As Integer
        Dim Key(8000) As String
        Dim Key1(8000) As String
        Dim KeyStr As String
        Dim Str As String
        Dim reg As RegistryKey = _
            Registry.CurrentUser.OpenSubKey("Software\ExampleVendor\Deepwell", False)

        If reg Is Nothing Then
            System.Diagnostics.Debugger.Break()
            ErrorNo00101 = True
            LoadingError = True
            Exit Sub
        End If
        Str = ""

        Dim bin As Byte() = CType( _
            reg.GetValue("DeepwellKey"), Byte())
        If bin Is Nothing Then
            ErrorNo00101 = True
            LoadingError = True
            Exit Sub
        End If
        ' Same pairing as in PassWordCheckRegistry: an odd trailing byte is ignored, and an
        ' unmatched pair keeps its hex text.
        For i = 0 To bin.Length - 2 Step 2
            Key(i) = Hex(bin.GetValue(i)) & Hex(bin.GetValue(i + 1))
            KeyStr = Key(i)
            Select Case KeyStr
                'Alphabet
                'Large
                Case "23F7" : Key(i) = "A"
                Case "A86F" : Key(i) = "B"
                Case "E75D" : Key(i) = "C"
                Case "4E65" : Key(i) = "D"
                Case "A6E0" : Key(i) = "E"
                Case "B2EA" : Key(i) = "F"
                Case "25C3" : Key(i) = "G"
                Case "32AE" : Key(i) = "H"
                Case "3514" : Key(i) = "I"
                Case "EF45" : Key(i) = "J"
                Case "D862" : Key(i) = "K"
                Case "6F56" : Key(i) = "L"
                Case "DADA" : Key(i) = "M"
                Case "8684" : Key(i) = "N"
                Case "3E83" : Key(i) = "O"
                Case "BBEB" : Key(i) = "P"
                Case "EA73" : Key(i) = "Q"
                Case "A0EB" : Key(i) = "R"
                Case "FA65" : Key(i) = "S"
                Case "32EA" : Key(i) = "T"
                Case "E654" : Key(i) = "U"
                Case "DFBD" : Key(i) = "V"
                Case "486F" : Key(i) = "W"
                Case "AE46" : Key(i) = "X"
                Case "4EA6" : Key(i) = "Y"
                Case "A646" : Key(i) = "Z"
                'SMALL
                Case "1866" : Key(i) = "a"
                Case "A690" : Key(i) = "b"
                Case "E08F" : Key(i) = "c"
                Case "B650" : Key(i) = "d"
                Case "20E0" : Key(i) = "e"
                Case "F53A" : Key(i) = "f"
                Case "AB53" : Key(i) = "g"
                Case "A253" : Key(i) = "h"
                Case "4387" : Key(i) = "i"
                Case "EE98" : Key(i) = "j"
                Case "3AB0" : Key(i) = "k"
                Case "64B0" : Key(i) = "l"
                Case "6C70" : Key(i) = "m"
                Case "49AA" : Key(i) = "n"
                Case "4A30" : Key(i) = "o"
                Case "484C" : Key(i) = "p"
                Case "486C" : Key(i) = "q"
                Case "1874" : Key(i) = "r"
                Case "4794" : Key(i) = "s"
                Case "E328" : Key(i) = "t"
                Case "A084" : Key(i) = "u"
                Case "387A" : Key(i) = "v"
                Case "B763" : Key(i) = "w"
                Case "C387" : Key(i) = "x"
                Case "4870" : Key(i) = "y"
                Case "A387" : Key(i) = "z"
                'Num
                Case "7689" : Key(i) = "0"
                Case "398B" : Key(i) = "1"
                Case "9B38" : Key(i) = "2"
                Case "D890" : Key(i) = "3"
                Case "94B4" : Key(i) = "4"
                Case "CFD4" : Key(i) = "5"
                Case "DF98" : Key(i) = "6"
                Case "36FC" : Key(i) = "7"
                Case "BF30" : Key(i) = "8"
                Case "CE78" : Key(i) = "9"
                'Symbol
                Case "FFDD" : Key(i) = "-"
                Case "DDFF" : Key(i) = ","
            End Select
            ' Appending keeps byte order, unlike PassWordCheckRegistry, which prepends.
            Str = Str + Key(i)
        Next
        reg.Close()

        Dim Key2(8000) As String
        Dim arrDB2(8000) As String
        Dim spDB2(100) As String
        Dim S1 As String = ""
        Dim S2 As String = ""
        Dim S3 As String = ""
        ' Splits the decoded text into single characters so the picks below can index it; slots
        ' past the end of the text stay Nothing.
        For i = 0 To Str.Length - 1
            Key2(i) = Str.Substring(i, 1)
        Next
        ' If the text is too short to reach a picked position, that pick stays Nothing; for a pick
        ' feeding S1 or S2 this matches no digit case and sets error 666.01.
        spDB2(0) = Key2(128)
        spDB2(1) = Key2(256)
        spDB2(2) = Key2(336)
        spDB2(3) = Key2(409)
        spDB2(4) = Key2(562)
        spDB2(5) = Key2(645)
        spDB2(6) = Key2(734)
        spDB2(7) = Key2(863)
        spDB2(8) = Key2(948)
        spDB2(9) = Key2(1096)
        spDB2(10) = Key2(1137)
        spDB2(11) = Key2(1289)
        spDB2(12) = Key2(1385)
        spDB2(13) = Key2(1423)
        spDB2(14) = Key2(1598)
        spDB2(15) = Key2(1678)
        spDB2(16) = Key2(1756)
        spDB2(17) = Key2(1823)
        spDB2(18) = Key2(1947)
        spDB2(19) = Key2(2089)
        spDB2(20) = Key2(2123)
        spDB2(21) = Key2(2278)
        spDB2(22) = Key2(2393)
        spDB2(23) = Key2(2468)
        ' The For adds 1 and the body adds 2, so each pass takes three picks. Indices 0, 3, …, 21
        ' go to S1, indices 1, 4, …, 22 go to S2, and indices 2, 5, …, 23 go to S3, over eight
        ' passes.
        For i = 0 To 23
            S1 = S1 + spDB2(i)
            Select Case spDB2(i)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Case Else
                    ErrorNo66601 = True
                    LoadingError = True
                    Exit Sub
            End Select
            i = i + 1
            S2 = S2 + spDB2(i)
            Select Case spDB2(i)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Case Else
                    ErrorNo66601 = True
                    LoadingError = True
                    Exit Sub
            End Select
            i = i + 1
            ' S3 characters are not checked, so any decoded character can end up in UserID.
            S3 = S3 + spDB2(i)
        Next
        ' Eight digits abcdefgh are parsed as abcd/ef/gh; CDate raises an exception if they do not
        ' form a valid date.
        DateTimeStrZ01 = CDate(S1.Substring(0, 4) + "/" + S1.Substring(4, 2) + "/" + S1.Substring(6, 2))
        DateTimeStrZ02 = CDate(S2.Substring(0, 4) + "/" + S2.Substring(4, 2) + "/" + S2.Substring(6, 2))
        UserID = "DW-" + S3
    End Sub

    ''' <summary>
    ''' Reads deepwelldate.dll from the Windows system folder as text. Spaces are removed from each
    ''' line, and the rest is cut into four-character groups. The groups of all lines are joined
    ''' with commas. The file is accepted only with exactly 251 lines and 2002 groups. In each pair
    ''' of groups, the even one decodes through one digit table into the start date and the odd one
    ''' through another into the end date. Anything short of exactly eight digits per date sets
    ''' error 666.02.
    ''' </summary>
    Private Sub LoadingDateCheckALPHA()
        Dim Path As String
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim M As Integer
        Dim Str As String
        Dim StrArry(2000) As String
        Dim StrArry2(2000) As String
        Dim SaveStr As String
        Dim arrDB(2000) As String
        Dim SaveTime(2000) As String
        Dim SaveDatum(2000) As String
        Dim SaveDate0 As String
        Dim SaveDate() As String
        Dim sp() As String
        Dim sp1() As String
        Dim T01 As String
        Dim T02 As String

        Path = System.Environment.GetFolderPath(Environment.SpecialFolder.System) + "\deepwelldate.dll"

        ' Dir$ returns an empty string when no file matches, which sets error 001.02.
        If Dir$(Path) = "" Then
            LoadingError = True
            ErrorNo00102 = True
            Exit Sub
        End If
        Dim sr As StreamReader = New StreamReader(Path, System.Text.Encoding.Default)

        SaveStr = ""
        J = 0
        Do While sr.Peek <> -1
            StrArry(J) = sr.ReadLine
            Str = ""
            For I = 0 To StrArry(J).Length - 1
                arrDB(I) = StrArry(J).Substring(I, 1)
                ' Each single-character piece that is a space is skipped, so spaces anywhere in
                ' the line are removed before grouping.
                If arrDB(I).IndexOf(" ") = 0 Then
                    Continue For
                Else
                    Str = Str + arrDB(I)
                End If
            Next I

            SaveDate0 = ""

            For I = 0 To (Str.Length / 4) - 1
                arrDB(I) = Str.Substring(I * 4, 4) + ","
                SaveDate0 = SaveDate0 + arrDB(I)
            Next

            ' Every group ends with a comma, so splitting SaveStr leaves one empty element after
            ' the last group; UBound 2002 therefore means 2002 real groups.
            SaveStr = SaveStr + SaveDate0
            J = J + 1
        Loop
        SaveDate = SaveStr.Split(New Char() {","c})
        K = UBound(SaveDate)
        T01 = ""
        T02 = ""
        If J = 251 And K = 2002 Then
            For I = 0 To (K - 1) / 2 Step 1
                L = I * 2
                SaveTime(I) = SaveDate(L)
                M = I * 2 + 1
                SaveDatum(I) = SaveDate(M)
                Select Case SaveTime(I)
                    'Num
                    Case "7689" : SaveTime(I) = "0"
                    Case "398B" : SaveTime(I) = "1"
                    Case "9B08" : SaveTime(I) = "2"
                    Case "0890" : SaveTime(I) = "3"
                    Case "94B4" : SaveTime(I) = "4"
                    Case "CFD4" : SaveTime(I) = "5"
                    Case "DF98" : SaveTime(I) = "6"
                    Case "36FC" : SaveTime(I) = "7"
                    Case "BF30" : SaveTime(I) = "8"
                    Case "CE78" : SaveTime(I) = "9"
                    ' Groups outside the table decode to "", so only digit groups add to the eight
                    ' characters checked below.
                    Case Else : SaveTime(I) = ""
                End Select
                Select Case SaveDatum(I)
                    Case "D067" : SaveDatum(I) = "0"
                    Case "8694" : SaveDatum(I) = "1"
                    Case "A69D" : SaveDatum(I) = "2"
                    Case "7532" : SaveDatum(I) = "3"
                    Case "864E" : SaveDatum(I) = "4"
                    Case "486D" : SaveDatum(I) = "5"
                    Case "8434" : SaveDatum(I) = "6"
                    Case "E870" : SaveDatum(I) = "7"
                    Case "D8FE" : SaveDatum(I) = "8"
                    Case "753C" : SaveDatum(I) = "9"
                    Case Else : SaveDatum(I) = ""
                End Select
                ' Prepending reverses order: the last digit group in the file supplies the first
                ' digit of the year.
                T01 = SaveTime(I) + T01
                T02 = SaveDatum(I) + T02
            Next I

            ReDim sp(10)
            ReDim sp1(10)
            K = T01.Length - 1
            ' K = 7 means exactly eight digits, read as yyyy/mm/dd.
            If K = 7 Then
                For I = 0 To K
                    sp(I) = T01.Substring(I, 1)
                Next I
                L = T02.Length - 1
                If L = 7 Then
                    For I = 0 To L
                        sp1(I) = T02.Substring(I, 1)
                    Next I
                    DateTimeStrZ03 = CDate(sp(0) + sp(1) + sp(2) + sp(3) + "/" + sp(4) + sp(5) + "/" + sp(6) + sp(7))
                    DateTimeStrZ04 = CDate(sp1(0) + sp1(1) + sp1(2) + sp1(3) + "/" + sp1(4) + sp1(5) + "/" + sp1(6) + sp1(7))
                    sr.Close()
                    Exit Sub
                End If
            End If
        End If
        ' Reached when the line or group count differs or either date does not come out as eight
        ' digits.
        LoadingError = True
        ErrorNo66602 = True
    End Sub

    ''' <summary>
    ''' Decodes two binary registry values, Key01 and Key02, two bytes at a time, each through its
    ''' own digit table. Each value must yield eight digits, read as yyyymmdd into DateTimeStrZ05
    ''' and DateTimeStrZ06. A missing registry key or value sets error 001.03, 001.04 or 001.05. An
    ''' eight-digit failure sets 666.05 for Key01 and 666.06 for Key02.
    ''' </summary>
    Private Sub RegistryDateA()
        Dim i As Integer
        Dim Key01(2000) As String
        Dim Key02(2000) As String
        Dim Key01Str As String
        Dim Key02Str As String
        Dim reg As RegistryKey = _
            Registry.CurrentUser.OpenSubKey("Software\ExampleVendor\Deepwell", False)

        If reg Is Nothing Then
            LoadingError = True
            ErrorNo00103 = True
            Exit Sub
        End If
        Key01Str = "" : Key02Str = ""
        'Data Save Key01
        Dim bin01 As Byte() = CType( _
            reg.GetValue("Key01"), Byte())
        If bin01 Is Nothing Then
            LoadingError = True
            ErrorNo00104 = True
            Exit Sub
        End If
        For i = 0 To bin01.Length - 2 Step 2
            Key01(i) = Hex(bin01.GetValue(i)) & Hex(bin01.GetValue(i + 1))
            Select Case Key01(i)
                'Num
                Case "7689" : Key01(i) = "0"
                Case "398B" : Key01(i) = "1"
                Case "9B38" : Key01(i) = "2"
                Case "D890" : Key01(i) = "3"
                Case "94B4" : Key01(i) = "4"
                Case "CFD4" : Key01(i) = "5"
                Case "DF98" : Key01(i) = "6"
                Case "36FC" : Key01(i) = "7"
                Case "BF30" : Key01(i) = "8"
                Case "CE78" : Key01(i) = "9"
                ' Unknown pairs decode to "", so filler pairs may surround the digits without
                ' changing the result.
                Case Else : Key01(i) = ""
            End Select
            ' Prepended, so the last digit pair in the value becomes the first digit of the year.
            Key01Str = Key01(i) + Key01Str
        Next
        'Data Save Key02
        Dim bin02 As Byte() = CType( _
            reg.GetValue("Key02"), Byte())
        If bin02 Is Nothing Then
            LoadingError = True
            ErrorNo00105 = True
            Exit Sub
        End If
        For i = 0 To bin02.Length - 2 Step 2
            Key02(i) = Hex(bin02.GetValue(i)) & Hex(bin02.GetValue(i + 1))
            Select Case Key02(i)
                'Num
                Case "D067" : Key02(i) = "0"
                Case "8694" : Key02(i) = "1"
                Case "A69D" : Key02(i) = "2"
                Case "7532" : Key02(i) = "3"
                Case "864E" : Key02(i) = "4"
                Case "486D" : Key02(i) = "5"
                Case "8434" : Key02(i) = "6"
                Case "E870" : Key02(i) = "7"
                Case "D8FE" : Key02(i) = "8"
                Case "753C" : Key02(i) = "9"
                Case Else : Key02(i) = ""
            End Select
            Key02Str = Key02(i) + Key02Str
        Next
        reg.Close()
        'Key01 
        Dim arrDB01(10) As String
        Dim arrDB02(10) As String
        Dim Key01MAX As Integer
        Dim Key02MAX As Integer
        Key01MAX = Key01Str.Length - 1
        ' Key01MAX = 7 means exactly eight digits; only then is Key02 examined.
        If Key01MAX = 7 Then
            For i = 0 To Key01MAX
                arrDB01(i) = Key01Str.Substring(i, 1)
            Next
            'Key02
            Key02MAX = Key02Str.Length - 1
            If Key02MAX = 7 Then
                For i = 0 To Key02MAX
                    arrDB02(i) = Key02Str.Substring(i, 1)
                Next
                DateTimeStrZ05 = CDate(arrDB01(0) + arrDB01(1) + arrDB01(2) + arrDB01(3) + "/" + arrDB01(4) + arrDB01(5) + "/" + arrDB01(6) + arrDB01(7))
                DateTimeStrZ06 = CDate(arrDB02(0) + arrDB02(1) + arrDB02(2) + arrDB02(3) + "/" + arrDB02(4) + arrDB02(5) + "/" + arrDB02(6) + arrDB02(7))
                Exit Sub
            End If
        Else
            LoadingError = True
            ErrorNo66605 = True
            Exit Sub
        End If
        ' Reached only when Key01 gave eight digits but Key02 did not.
        LoadingError = True
        ErrorNo66606 = True
    End Sub

    ''' <summary>
    ''' Shows one message listing every flagged error when LoadingError is set, painting the form
    ''' red first. The flags are cleared in either case, but LoadingError stays set so the caller
    ''' can still close the form.
    ''' </summary>
    Private Sub ErrorMsgBox()
        If LoadingError Then
            Me.BackColor = System.Drawing.Color.Red
            Dim Msg1(1) As String
            Msg1(1) = Format("Error", "") & vbCrLf & vbCrLf
            If ErrorNo00101 Then
                Msg1(1) = Msg1(1) & Format("Error 001.01 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo00102 Then
                Msg1(1) = Msg1(1) & Format("Error 001.02 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo00103 Then
                Msg1(1) = Msg1(1) & Format("Error 001.03 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo00104 Then
                Msg1(1) = Msg1(1) & Format("Error 001.04 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo00105 Then
                Msg1(1) = Msg1(1) & Format("Error 001.05 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo66601 Then
                Msg1(1) = Msg1(1) & Format("Error 666.01 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo66602 Then
                Msg1(1) = Msg1(1) & Format("Error 666.02 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo66605 Then
                Msg1(1) = Msg1(1) & Format("Error 666.05 が発生しました。", "") & vbCrLf
            End If
            If ErrorNo66606 Then
                Msg1(1) = Msg1(1) & Format("Error 666.06 が発生しました。", "") & vbCrLf
            End If
            MsgBox(Msg1(1), MsgBoxStyle.Exclamation, "注意")
        End If
        ErrorMsgBoxClear()
    End Sub
    ''' <summary>
    ''' Clears only the per-error flags; LoadingError and ErrorNo000 keep their values.
    ''' </summary>
    Private Sub ErrorMsgBoxClear()
        ErrorNo00101 = False
        ErrorNo00102 = False
        ErrorNo00103 = False
        ErrorNo00104 = False
        ErrorNo00105 = False
        ErrorNo66601 = False
        ErrorNo66602 = False
        ErrorNo66605 = False
        ErrorNo66606 = False
    End Sub
    ''' <summary>
    ''' Runs the key and trial checks before any other start-up. The three calls at the top must
    ''' come first: KEY_ and KEY002 must both be filled before the comparison, and
    ''' RegistryDateAlphaA supplies the dates used in trial mode. A matching key sets UserKeyOn and
    ''' skips every date check.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SAVEINI points to Setting.ini beside the executable.
        SAVEINI = Application.StartupPath & "\Setting.ini"
        ' Alpha
        PassWordCheck()
        RegistryDateAlphaA()
        PassWordCheckRegistry()

        ' A match with any of the ten keys unlocks full use; otherwise the program runs as a dated
        ' trial.
        If KEY_(0) = KEY002 _
        Or KEY_(1) = KEY002 _
        Or KEY_(2) = KEY002 _
        Or KEY_(3) = KEY002 _
        Or KEY_(4) = KEY002 _
        Or KEY_(5) = KEY002 _
        Or KEY_(6) = KEY002 _
        Or KEY_(7) = KEY002 _
        Or KEY_(8) = KEY002 _
        Or KEY_(9) = KEY002 Then
            UserKeyOn = True
        Else
            ' The other two date sources are read only in trial mode; errors raised earlier by
            ' RegistryDateAlphaA are reported together with theirs in ErrorMsgBox.
            LoadingDateCheckALPHA()
            RegistryDateA()
            ErrorMsgBox()

            ' Closed once Load has returned: Mono cannot close a form whose handle is still being created.
            If LoadingError Then
                BeginInvoke(New MethodInvoker(AddressOf Close))
                Exit Sub
            End If
            ' Error Control
            Dim TodaySt2 As Date
            ' Today() has no time part, so the day counts below are whole days.
            TodaySt2 = Today()
            EndDate = DateTimeStrZ02
            ' DAYSFor is the number of days left until the end date, negative once it has passed,
            ' e.g. an end date three days ahead gives 3.
            DAYSFor = DateDiff("d", TodaySt2, DateTimeStrZ02)
            ' If today is before the start date, neither branch sets TimeOver, but that case fails
            ' the first test below and calls Error_000.
            If DateTimeStrZ01 <= TodaySt2 And TodaySt2 <= DateTimeStrZ02 Then
                TimeOver = False
            ElseIf DateTimeStrZ02 < TodaySt2 Then
                TimeOver = True
            End If

            ' Example: a trial that began 10 days ago and ends in 25 days spans 35 days, so
            ' Error_000 runs; one that began 5 days ago and ends in 20 passes all three tests.
            If DateTimeStrZ01 > TodaySt2 Or CDbl(DAYSFor) > 30 Or DateDiff("d", DateTimeStrZ01, DateTimeStrZ02) > 30 Then
                Error_000()
            End If
            '
            If Not (DateTimeStrZ01 = DateTimeStrZ03 And DateTimeStrZ02 = DateTimeStrZ04) Then
                Error_000()
            End If
            If Not (DateTimeStrZ01 = DateTimeStrZ05 And DateTimeStrZ02 = DateTimeStrZ06) Then
                Error_000()
            End If
            If Not (DateTimeStrZ03 = DateTimeStrZ05 And DateTimeStrZ04 = DateTimeStrZ06) Then
                Error_000()
            End If
        End If

        ' Without a matching key, both key fields are cleared and Form16 is shown modally before
        ' the main window is used.
        If UserKeyOn = False Then
            KEY001 = ""
            KEY002 = ""
            Dim Form16 As New Form16
            Form16.ShowDialog()
        End If

        ' ErrorNo000 comes from Error_000; closing is deferred until Load returns, as for
        ' LoadingError above.
        If ErrorNo000 = True Then
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If

        ' Drive takes the first character of the current directory, normally the drive letter on
        ' Windows.
        Drive = CurDir.Chars(0)
        Folder = CurDir()
        APPATH = Application.StartupPath
        ' savefile is the working copy that the file menu handlers write and FileS copies out to
        ' the user's file.
        savefile = APPATH & "\DEEPWDAT.RND"

        ' 999 is the "no file yet" value the buttons test; a larger value set by a file menu
        ' handler is kept.
        If NEWF <= 999 Then
            NEW1 = 999
            NEWF = 999
        End If

    End Sub

    Private Sub GroupBox101_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox101.Enter

    End Sub

    Private Sub GroupBox102_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox102.Enter

    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        ' NEWF = 999 means no data file has been created or opened. Style 48 shows only an OK
        ' button, so the answer is always vbOK and the handler returns here.
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form2 As New Form2
        Form2.ShowDialog()
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If
        ' NEW2 = 999 means basic data is still missing; within Form1 only MenuItem2_Click sets it
        ' to that value.
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form3 As New Form3
        Form3.ShowDialog()

    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form4 As New Form4
        Form4.ShowDialog()
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form5 As New Form5
        Form5.ShowDialog()
    End Sub

    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form6 As New Form6
        Form6.ShowDialog()
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form7 As New Form7
        Form7.ShowDialog()
    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        ' Form8 opens modeless so Form1 stays usable; TopMost is cleared so Form8 can come to the
        ' front.
        Me.TopMost = False
        Dim Form8 As New Form8
        Form8.Show()
    End Sub

    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        If NEWF = 999 Then
            Msg = MsgBox("印刷データがありません", 48, "印刷データのファイルを指定")
            If Msg = vbOK Then Exit Sub
        End If

        Dim GOPRI As New GOPRI

        ' As an owned form, the print form stays above Form1 and closes when Form1 closes.
        Me.AddOwnedForm(GOPRI)
        GOPRI.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If

        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Me.TopMost = False
        ' Form20 opens modeless, like Form8, after the same file and basic-data checks.
        Dim Form20 As New Form20
        Form20.Show()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' A new file starts from zeroed R values, with TITLE and PONP (the current long date text)
        ' as records 1 and 2. The same layout is written to a user-chosen .RND file and to the
        ' working copy savefile.
        TITLE = "DEEPWELL"
        PONP = Now.ToLongDateString
        ComName = ""

        For I = 0 To 1800
            R(I) = 0
        Next I
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.Filter = "data files (*.RND)|*.RND"
        saveFileDialog1.RestoreDirectory = True

        ' If the dialog is cancelled, FileName stays empty, so only the working copy below is
        ' written.
        saveFileDialog1.ShowDialog()

        If saveFileDialog1.FileName <> "" Then
            filenum = FreeFile()
            filename = saveFileDialog1.FileName
            FileOpen(filenum, filename, OpenMode.Random)
            FilePut(filenum, TITLE, 1)
            FilePut(filenum, PONP, 2)

            ' R(I) goes to record I+3, so R(0..797) fill records 3..800. ComName then overwrites
            ' record 800, and FilenameDir later overwrites record 280, where R(277) was written.
            For I = 0 To 797

                J = I + 3
                FilePut(filenum, R(I), J)
            Next

            FilePut(filenum, ComName, 800)

            ' From 801 up, each R index is its own record number.
            For I = 801 To 1800
                FilePut(filenum, R(I), I)
            Next I
            FilePut(filenum, FilenameDir, 280)
        End If
        FileClose(filenum)
        '*****
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, TITLE, 1)
        FilePut(filenum, PONP, 2)

        ' The working copy stops at R(796), so record 800 is written only once, by ComName.
        For I = 0 To 796

            J = I + 3
            FilePut(filenum, R(I), J)
        Next
        FilePut(filenum, ComName, 800)

        For I = 801 To 1800
            FilePut(filenum, R(I), I)
        Next I
        FilePut(filenum, FilenameDir, 280)
        FileClose(filenum)

        '====================================
        NEWF = 999999
        NEW1 = 999
        NEW2 = 999
        NEW3 = 999
        NEW4 = 999
        NEW5 = 999
        NEW6 = 999
        NEW7 = 999
    End Sub

    ''' <summary>
    ''' Opens a data file. Every record is read into R, then the same records are read again into
    ''' named arrays and scalars that act as typed views of fixed record numbers. For example,
    ''' D(0..10) come from records 3..13, the same records as R(0..10). The set is then written to
    ''' savefile as the working copy.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        OpenFileDialog1.Filter = "ファイル (*.RND)|*.RND"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        If OpenFileDialog1.FileName <> "" Then
            Dim OldName As String = filename
            Try
                filenum = FreeFile()
                filename = OpenFileDialog1.FileName
                FilenameDir1 = System.IO.Path.GetFileName(filename)
                ' TrimEnd removes any trailing run of the listed characters, so "SITE1.RND"
                ' becomes "SITE1"; the result is shown in the title bar and stored in record 280.
                FilenameDir2 = FilenameDir1.TrimEnd(New Char() {"."c, "R"c, "N"c, "D"c})
                FilenameDir = FilenameDir2.TrimEnd(New Char() {" "c})
                Me.Text = ("ディープウエル工法 （" + FilenameDir + "）")
                FileOpen(filenum, filename, OpenMode.Random)
                FileGet(filenum, TITLE, 1)
                FileGet(filenum, PONP, 2)
                ' The derived name is written into record 280 of the opened file itself before
                ' anything is read.
                FilePut(filenum, FilenameDir, 280)

                For I = 0 To 796
                    J = I + 3
                    FileGet(filenum, R(I), J)
                Next
                FileGet(filenum, ComName, 800)
                For I = 801 To 1800
                    FileGet(filenum, R(I), I)
                Next I
                For I = 0 To 10
                    J = I + 3
                    FileGet(filenum, D(I), J)
                Next I

                J = 14
                For I = 0 To 11
                    FileGet(filenum, X(0, I), J)
                    FileGet(filenum, Y(0, I), J + 1)
                    J = J + 2
                Next I
                For I = 0 To 11
                    J = I + 38
                    FileGet(filenum, C(I), J)
                Next I
                For I = 0 To 13
                    J = I + 50
                    FileGet(filenum, U(I), J)
                Next I
                For I = 11 To 15
                    J = I + 53
                    FileGet(filenum, D(I), J)
                Next I
                FileGet(filenum, Z(0), 70)
                FileGet(filenum, Z(1), 71)
                FileGet(filenum, Z(2), 72)
                For I = 8 To 14
                    J = I + 65
                    FileGet(filenum, HTAN(I), J)
                Next I

                FileGet(filenum, SANTEI, 80)
                FileGet(filenum, EIKYO, 81)
                FileGet(filenum, DWCL, 82)
                FileGet(filenum, Q100, 83)
                FileGet(filenum, CQW1, 84)
                For I = 0 To 7
                    J = I + 85
                    FileGet(filenum, HTAN(I), J)
                Next I

                FileGet(filenum, D(16), 93)
                J = 94
                For I = 0 To 11
                    FileGet(filenum, X(2, I), J)
                    FileGet(filenum, Y(2, I), J + 1)
                    J = J + 2
                Next I
                For I = 12 To 32
                    J = I + 106
                    FileGet(filenum, C(I), J)
                Next I

                For I = 0 To 57
                    J = I + 140
                    FileGet(filenum, SE(I), J)
                Next I
                FileGet(filenum, C(33), 199)
                J = 200
                For I = 0 To 11
                    FileGet(filenum, F(I, 0), J)
                    FileGet(filenum, F(I, 1), J + 1)
                    FileGet(filenum, F(I, 2), J + 2)
                    FileGet(filenum, F(I, 3), J + 3)
                    J = J + 4
                Next

                For I = 14 To 36
                    J = I + 234
                    FileGet(filenum, U(I), J)
                Next I
                FileGet(filenum, TLMAX, 271)
                FileGet(filenum, TLMAX1, 272)
                FileGet(filenum, TLMAX2, 273)
                FileGet(filenum, IDOKAN1, 274)
                FileGet(filenum, IDOKAN2, 275)
                FileGet(filenum, IDOKAN3, 276)
                FileGet(filenum, IDOKAN4, 277)

                FileGet(filenum, TEIKA, 282)
                FileGet(filenum, LDWL1, 284)
                FileGet(filenum, LDWL2, 285)
                FileGet(filenum, LDWL3, 286)
                FileGet(filenum, LDWL4, 287)
                FileGet(filenum, LDWL, 288)
                FileGet(filenum, FORU, 289)
                FileGet(filenum, MODEL, 290)

                FileGet(filenum, IDO, 291)
                FileGet(filenum, FUTO, 292)
                FileGet(filenum, NAISUI, 293)
                FileGet(filenum, SOKO, 294)
                FileGet(filenum, LL, 295)
                FileGet(filenum, GKAN, 296)
                FileGet(filenum, RAMDA1, 297)
                FileGet(filenum, RAMDA2, 298)

                FileGet(filenum, TEKIYOU, 299)
                FileGet(filenum, TIKA, 300)
                FileGet(filenum, GUN, 301)
                FileGet(filenum, TOUSUI, 302)
                FileGet(filenum, KANZAN, 303)
                J = 304
                For I = 1 To 10
                    FileGet(filenum, KEISU(I), J)
                    J = J + 1
                Next I
                FileGet(filenum, CQW, 315)
                FileGet(filenum, SYUSEI, 316)

                FileGet(filenum, KANNYU, 317)
                FileGet(filenum, SYUSEI2, 318)
                FileGet(filenum, SISUI, 319)
                FileGet(filenum, KEISU(12), 320)
                FileGet(filenum, KEISU(13), 321)
                FileGet(filenum, KEISU(14), 322)

                FileGet(filenum, EIKYOUR, 323)
                FileGet(filenum, MIKAKER, 324)
                FileGet(filenum, MIKAKE, 325)
                FileGet(filenum, KEISU(15), 326)
                FileGet(filenum, KEISU(16), 327)
                ' Reads record 280 back, which now holds the name written above.
                FileGet(filenum, FilenameDir, 280)
                FileGet(filenum, U(37), 331)
                J = 332
                For I = 0 To 11
                    FileGet(filenum, H(I, 0), J)
                    FileGet(filenum, H(I, 1), J + 1)
                    FileGet(filenum, H(I, 2), J + 2)
                    FileGet(filenum, H(I, 3), J + 3)
                    J = J + 4
                Next I
                For I = 0 To 3
                    J = I + 380
                    FileGet(filenum, T(I + 14), J)
                Next I
                J = 380
                For I = 14 To 17
                    FileGet(filenum, T(I), J)
                    J = J + 1
                Next I

                J = 384
                For I = 0 To 11
                    FileGet(filenum, T(I), J)
                    J = J + 1
                Next I
                FileGet(filenum, T(12), 396)

                FileGet(filenum, T(18), 398)
                FileGet(filenum, T(19), 399)

                J = 400
                For I = 0 To 39
                    FileGet(filenum, L(0, I), J)
                    J = J + 1
                Next I
                J = 440
                For I = 0 To 39
                    FileGet(filenum, SX(0, I), J)
                    J = J + 1
                Next I
                J = 480
                For I = 0 To 39
                    FileGet(filenum, L(1, I), J)
                    J = J + 1
                Next I
                J = 520
                For I = 0 To 39
                    FileGet(filenum, SX(1, I), J)
                    J = J + 1
                Next I
                J = 560
                For I = 0 To 1
                    For I1 = 0 To 39
                        FileGet(filenum, W(I, I1), J)
                        J = J + 1
                    Next I1
                Next I
                J = 640
                For I = 0 To 39
                    FileGet(filenum, SIGLX(I), J)
                    J = J + 1
                Next I
                FileGet(filenum, C(33), 704)
                FileGet(filenum, U(38), 705)
                FileGet(filenum, D(17), 706)

                FileGet(filenum, U(39), 707)

                FileGet(filenum, D(21), 708)
                FileGet(filenum, D(22), 709)
                FileGet(filenum, T(51), 710)
                J = 720
                For I = 0 To 39
                    FileGet(filenum, X(1, I), J)
                    FileGet(filenum, Y(1, I), J + 1)
                    J = J + 2
                Next I
                J = 801
                For I = 0 To 39
                    FileGet(filenum, K(I, 0), J)
                    FileGet(filenum, K(I, 1), J + 1)
                    FileGet(filenum, K(I, 2), J + 2)
                    FileGet(filenum, K(I, 3), J + 3)
                    FileGet(filenum, K(I, 4), J + 4)
                    J = J + 5
                Next I
                J = 1001
                For I = 0 To 39
                    FileGet(filenum, G(I, 0), J)
                    FileGet(filenum, G(I, 1), J + 1)
                    FileGet(filenum, G(I, 2), J + 2)
                    FileGet(filenum, G(I, 3), J + 3)
                    FileGet(filenum, G(I, 4), J + 4)
                    J = J + 5
                Next I
                'Table
                J = 1201
                For I = 0 To 9
                    For I1 = 0 To 1
                        FileGet(filenum, DT(I, I1), J)
                        J = J + 1
                    Next I1
                Next I

                J = 1221
                For I = 0 To 9
                    FileGet(filenum, HK(I), J)
                    J = J + 1
                Next I
                J = 1231
                For I = 0 To 9
                    FileGet(filenum, HS(I), J)
                    J = J + 1
                Next I
                J = 1241
                For I = 1 To 20
                    FileGet(filenum, WRS(I), J)
                    J = J + 1
                Next I
                J = 1261
                For I = 1 To 20
                    FileGet(filenum, WRT(I), J)
                    J = J + 1
                Next I
                ' Forty rows of eleven values each fill records 1281 through 1720.
                J = 1281
                For I = 1 To 40
                    For I1 = 0 To 10
                        FileGet(filenum, DW(I, I1), J)
                        J = J + 1
                    Next I1
                Next I
                J = 1730
                For I = 0 To 10
                    FileGet(filenum, HDW(I), J)
                    J = J + 1
                Next I
                J = 1745
                For I = 0 To 10
                    FileGet(filenum, LX(I), J)
                    J = J + 1
                Next I
                FileClose(filenum)

                '--------------------SAVE ----------------------
                filenum = FreeFile()
                ' The working copy gets the records now held in R, with the file's name in record
                ' 280.
                FileOpen(filenum, savefile, OpenMode.Random)

                FilePut(filenum, TITLE, 1)
                FilePut(filenum, PONP, 2)
                For I = 0 To 796

                    J = I + 3
                    FilePut(filenum, R(I), J)
                Next

                FilePut(filenum, ComName, 800)
                For I = 801 To 1800
                    FilePut(filenum, R(I), I)
                Next I

                FilePut(filenum, FilenameDir, 280)
                FileClose(filenum)
            Catch
                MsgBox("ファイルのオープンに失敗しました。" + vbCrLf _
                    + "データの種類違いかデータ数の不足です。", MsgBoxStyle.Exclamation)
                filename = OldName
                Exit Sub
            Finally
                ' Runs on every path, including the Exit Sub in Catch.
                FileClose(filenum)
            End Try
        End If
        '-----------------------------------------------
        NEWF = 99999
        NEW1 = 9999
        NEW2 = 9999
        NEW3 = 9999
        NEW4 = 9999
        NEW5 = 9999
        NEW6 = 9999
        NEW7 = 9999
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' FileClose with no arguments closes every file opened through FileOpen.
        FileClose()

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' Saves over the current file through FileS; NEWF stays above 999 so the file counts as
        ' present.
        FileS()
        NEWF = 9999
    End Sub
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Save As through FileA, then marks file and basic data as present so every button opens.
        FileA()
        NEWF = 9999999
        NEW1 = 9999
        NEW2 = 9999
        NEW3 = 9999
        NEW4 = 9999
        NEW5 = 9999
        NEW6 = 9999
        NEW7 = 9999
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Reuses Prisetting, so the dialog shows and edits the same settings on each call.
            PageSetupDialog1.PageSettings = Prisetting
            PageSetupDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        If NEWF = 999 Then
            Msg = MsgBox("印刷データがありません", 48, "印刷データのファイルを指定")
            If Msg = vbOK Then Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Dim GOPRI As New GOPRI
        ' Opens the print form modally here, unlike Button108, which shows it modeless as an owned
        ' form.
        GOPRI.ShowDialog()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label106.Click

    End Sub


    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        ' With no file, End ends the program at once. Otherwise style 3+32 asks Yes/No/Cancel with
        ' a question icon. Yes saves through FileS, which asks again. No ends without saving.
        ' Cancel keeps the program running.
        If NEWF = 999 Then End
        'Quit
        Msg = MsgBox("終了時上書き保存しますか", 3 + 32, "終了時ファイル保存の確認")
        If Msg = vbYes Then
            FileS()
        ElseIf Msg = vbCancel Then
            Exit Sub
        End If
        End
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub

    ''' <summary>
    ''' Records the current drive letter and folder, as Form1_Load does.
    ''' </summary>
    Private Sub CurDrv()
        Drive = CurDir.Chars(0)
        Folder = CurDir()

    End Sub

    ''' <summary>
    ''' Copies the working copy savefile over the file named in filename; style 1+32 gives
    ''' OK/Cancel, and any answer other than Cancel copies.
    ''' </summary>
    Private Sub FileS()
        Msg = MsgBox("上書き保存しますか", 1 + 32, "上書き保存の確認")
        If Msg <> vbCancel Then

            FileCopy(savefile, filename)
        End If

    End Sub

    ''' <summary>
    ''' Save As: reads the working copy back into R, FilenameDir and ComName, then writes the same
    ''' record layout to a file chosen in a save dialog. R(277) is skipped when reading because its
    ''' record, 280, holds FilenameDir.
    ''' </summary>
    Private Sub FileA()
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1)
        FileGet(filenum, PONP, 2)

        For I = 0 To 276
            J = I + 3
            FileGet(filenum, R(I), J)
        Next

        FileGet(filenum, FilenameDir, 280)


        ' Resumes at R(278), i.e. record 281, just after the name record.
        For I = 278 To 796
            J = I + 3
            FileGet(filenum, R(I), J)

        Next
        FileGet(filenum, ComName, 800)
        For I = 801 To 1800
            FileGet(filenum, R(I), I)
        Next I
        FileClose(filenum)

        CurDrive = CurDir.Chars(0)
        CurFolder = CurDir()
        Dim saveFileDialog1 As New SaveFileDialog()
        '
        saveFileDialog1.Filter = "data files (*.RND)|*.RND"
        saveFileDialog1.RestoreDirectory = True

        saveFileDialog1.ShowDialog()

        ' An empty name, as after a cancelled dialog, writes nothing.
        If saveFileDialog1.FileName <> "" Then
            filenum = FreeFile()
            filename = saveFileDialog1.FileName

            FileOpen(filenum, filename, OpenMode.Random)
            FilePut(filenum, TITLE, 1)
            FilePut(filenum, PONP, 2)


            For I = 0 To 796

                J = I + 3
                FilePut(filenum, R(I), J)
            Next
            FilePut(filenum, ComName, 800)
            For I = 801 To 1800
                FilePut(filenum, R(I), I)
            Next I

            FilePut(filenum, FilenameDir, 280)

            FilePut(filenum, ComName, 800)
            FileClose(filenum)
        End If
    End Sub

    ''' <summary>
    ''' Asks for a file name and builds DirName by appending ".RND"; an empty answer only shows a
    ''' warning, and filename stays empty.
    ''' </summary>
    Private Sub Filen()
        filename = InputBox("ファイル名を入力してください")

        If filename = "" Then
            MsgBox("ファイル名が入力されていません", MsgBoxStyle.Exclamation)
        Else
            DirName = filename & ".RND"
            Msg = MsgBox("ファイル名は" & DirName & "です", vbOKOnly, "ファイル名の確認")
        End If

    End Sub

    ''' <summary>
    ''' Asks for a folder name into Folder; the OK/Cancel answer is kept in Msg.
    ''' </summary>
    Private Sub Fold()
        Folder = InputBox("フォルダ名を入力してください")

        If Folder = "" Then
            MsgBox("フォルダ名が入力されていません", MsgBoxStyle.Exclamation)
        Else

            Msg = MsgBox("フォルダ名は" & Folder & "です", vbOKCancel, "フォルダ名の確認")

        End If

    End Sub

    Private Sub Save()
        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.Filter = "data files (*.RND)|*.RND"
        saveFileDialog1.RestoreDirectory = True

        saveFileDialog1.ShowDialog()

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        ' Form17 is modal, so MFO8 is set only after it closes.
        Dim Form17 As New Form17
        Form17.ShowDialog()
        MFO8 = True
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        HELPPATH = IO.Path.Combine(Application.StartupPath, "DEEPWELL7HELP.PDF")
        ' Opens the PDF through its shell file association. Mono's shell start cannot open a
        ' document, so there the desktop's opener (xdg-open) is started with it.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Quoting the path keeps a start-up folder that contains spaces as one argument to
            ' xdg-open.
            System.Diagnostics.Process.Start("xdg-open", """" & HELPPATH & """")
        Else
            System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo() With {.FileName = HELPPATH, .UseShellExecute = True})
        End If
    End Sub

    Private Sub Process1_Exited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Process1.Exited

    End Sub

    ''' <summary>
    ''' Closes the main window on a tick only when the trial has run out, no user key matched and
    ''' MFO9 is True, all three at once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TimeOver = True Then
            If UserKeyOn = False Then
                If MFO9 = True Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens Form18 modally after the same file and basic-data checks as the other buttons.
        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", 48, "保存ファイル作成・指定")
            If Msg = vbOK Then Exit Sub
        End If

        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", 48, "データ入力不足")
            If Msg = vbOK Then Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Dim Form18 As New Form18
        Form18.ShowDialog()
    End Sub
End Class
