''' <summary>
''' Holds the program's shared state as Public module fields, plus one helper that reads the Windows
''' service pack text. Module members are shared and can be used from anywhere in the project
''' without qualification. Any routine can therefore read or overwrite any of these arrays and
''' scalars, and the order in which other code assigns and reads them decides what they hold.
''' getServicePack fills an OSVERSIONINFO record through the kernel32 GetVersionExA call and returns
''' either its CSD text or a fixed message. Every field starts at the language default: zero for
''' numbers, False for Booleans, Nothing for strings and arrays' String elements.
''' </summary>
Module Module1
    ''' <summary>
    ''' Mirrors the native version record field by field in declaration order: five 32-bit Integers
    ''' (20 bytes), then an inline 128-character buffer that the marshaler copies back as a String
    ''' up to its first null. The native call writes by offset, so fields must keep this order and
    ''' these types. MarshalAs sets the interop size, while VBFixedString only affects VB file I/O.
    ''' </summary>
    Private Structure OSVERSIONINFO
        ''' <summary>
        ''' This is the only field set before the call; GetVersionExA reads it first to learn which
        ''' record layout it was handed.
        ''' </summary>
        Dim dwOSVersionInfoSize As Integer
        Dim dwMajorVersion As Integer
        Dim dwMinorVersion As Integer
        Dim dwBuildNumber As Integer
        Dim dwPlatformId As Integer
        ' Maintenance string for PSS usage
        <Runtime.InteropServices.MarshalAs( _
           Runtime.InteropServices.UnmanagedType.ByValTStr, _
       SizeConst:=128), VBFixedString(128)> Dim szCSDVersion As String
    End Structure

    ''' <summary>
    ''' A Declare with no Ansi, Unicode or Auto modifier defaults to Ansi, so the 128-character
    ''' buffer is marshaled as 128 single-byte characters, which is what makes the 148-byte size
    ''' below match. ByRef lets the API write straight into the caller's structure.
    ''' </summary>
    Private Declare Function GetVersionExA Lib "kernel32" _
    (ByRef lpVersionInformation As OSVERSIONINFO) As Short

    ''' <summary>
    ''' Returns the service pack text Windows reports, or a fixed message when that text is empty.
    ''' It reads and writes no module fields, so its result does not depend on when it is called.
    ''' </summary>
    Function getServicePack() As String
        ' A local structure starts with every numeric field at zero and szCSDVersion as Nothing.
        Dim os As OSVERSIONINFO

        ' Call GetVersionExA to find out operating system information
        os.dwOSVersionInfoSize = 148
        ' 148 follows from the layout: 5 Integers × 4 bytes = 20, plus 128 one-byte ANSI
        ' characters = 148. The return value is discarded, so if the call fails the structure
        ' keeps its initial values and the check below reports no service pack.
        Call GetVersionExA(os)

        ' Check whether any service packs are installed
        If Len(os.szCSDVersion) = 0 Then
            ' Len gives 0 both for an empty string and for Nothing, so an empty CSD buffer and one
            ' that was never filled both end here.
            getServicePack = "No Service Pack Installed"
        Else
            ' The text is returned as the marshaler copied it, up to the first null, with no
            ' further trimming.
            getServicePack = os.szCSDVersion
        End If
    End Function

    ''' <summary>
    ''' VB array declarations give the upper bound, not the count, and the lower bound is 0. So
    ''' D(30) has 31 elements (0 to 30), and F(12, 4) has 13 × 5 = 65. Loops that start at 1 leave
    ''' index 0 allocated but unused, and an index above the bound throws IndexOutOfRangeException.
    ''' </summary>
    Public D(30) As Double
    Public T(51) As Double
    Public C(40) As Double
    Public F(12, 4) As Double
    Public G(39, 4) As Double
    Public H(12, 4) As Double
    Public U(40) As Double
    Public X(3, 40) As Double
    Public Y(3, 40) As Double
    Public K(39, 4) As Double
    Public R(1800) As Double
    Public L(2, 40) As Double
    Public SX(2, 40) As Double
    Public W(1, 40) As Double
    Public SVIEW(20) As Double
    Public DT(9, 1) As Double
    Public HS(10) As Double
    Public WR(10) As Double
    Public Z(10) As Double
    Public LX(40) As Double
    Public HK(10) As Double
    Public WRS(20) As Double
    Public WRT(20) As Double
    Public DW(40, 10) As Double
    Public SIGLX(40) As Double
    Public HDW(10) As Double
    Public SE(100) As Double
    Public HTAN(20) As Double
    Public KEISU(20) As Double
    Public QW(20) As Double
    Public DWL(100) As Double
    Public LINEX(40) As Integer
    Public LINEY(40) As Integer
    Public VIEWX(20) As Integer
    Public VIEWY(20) As Integer
    Public B(40) As Integer
    Public TABSET(100) As Integer
    ''' <summary>
    ''' PR, PTEXT, TAB and KEY_ are String arrays whose elements start as Nothing, not as empty
    ''' strings. Len and &amp; treat Nothing as empty, but calling a String method on an unset
    ''' element throws NullReferenceException.
    ''' </summary>
    Public PR(1200) As String
    Public SENT(2) As String
    Public PTEXT(1800) As String
    Public TAB(800) As String
    Public KEY_(10) As String
    ' COMMON / INPUT       / TITLE,LDWL,
    Public LDWL As Double
    Public LDWL1 As Double
    Public LDWL2 As Double
    Public LDWL3 As Double
    Public LDWL4 As Double
    ' COMMON / WALLPRO     / D(30),T(51),C(40),D1,D2,D3,D4,
    Public D1 As Double
    Public D2 As Double
    Public D3 As Double
    Public D4 As Double
    ' COMMON / INPUT1      / A,GX,GY,U1,U2,U3,C1,Q,K1
    Public A As Double
    Public GX As Double
    Public GY As Double
    Public U1 As Double
    Public U2 As Double
    Public U3 As Double
    Public C1 As Double
    Public Q As Double
    ' COMMON / INPUT2      / Q29,Q33,Q100,QT1,QT2,ST1,ST2,T1,T2
    Public Q29 As Double
    Public Q33 As Double
    Public Q100 As Double
    Public QT1 As Double
    Public QT2 As Double
    Public ST1 As Double
    Public ST2 As Double
    Public T1 As Double
    Public T2 As Double
    ' COMMON / INPUT3      / FF,SI,P,S,R33,L11,LMAX,ER,L22,Q11
    Public K1 As Double
    Public FF As Double
    Public SI As Double
    Public P As Double
    Public S As Double
    Public R33 As Double
    Public L11 As Double
    Public LMAX As Double
    ''' <summary>
    ''' TLMAX, TLMAX1 and TLMAX2 appear in none of the COMMON lists, yet sit alongside these fields.
    ''' </summary>
    Public TLMAX As Double
    Public TLMAX1 As Double
    Public TLMAX2 As Double
    Public L22 As Double
    Public Q11 As Double
    Public ER As Double
    ' COMMON / INPUT4      / S1,S2,S3,S4,S5,S6,S7,L110,L111
    Public S1 As Double
    Public S2 As Double
    Public S3 As Double
    Public S4 As Double
    Public S5 As Double
    Public S6 As Double
    Public S7 As Double
    Public L110 As Double
    Public L111 As Double
    ' COMMON / PLOT        / PLANXMIN,PLANYMIN,DWPXMIN,DWPYMIN,XMAX,
    Public PLANXMIN As Double
    Public PLANYMIN As Double
    Public DWPXMIN As Double
    Public DWPYMIN As Double
    Public XMAX As Double
    ' COMMON / PLOT1       / YMAX,XMAX2,YMAX2,GSCALE,SSCALE,XSCALE,
    Public YMAX As Double
    Public XMAX2 As Double
    Public YMAX2 As Double
    Public GSCALE As Double
    Public SSCALE As Double
    Public XSCALE As Double
    ' COMMON / PLOT2       / YSCALE,XSSCALE,YSSCALE
    Public YSCALE As Double
    Public XSSCALE As Double
    Public YSSCALE As Double
    ' COMMON / PROP0       / MU,ML,SANTEI,EIKYO,PP
    Public MU As Double
    Public ML As Double
    Public SANTEI As Double
    Public SANTEIF4 As Double
    Public EIKYO As Double
    Public PP As Double
    ' COMMON / PROP6       / IDOKAN1,IDOKAN2,IDOKAN3,IDOKAN4,MODEL
    Public IDOKAN1 As Double
    Public IDOKAN2 As Double
    Public IDOKAN3 As Double
    Public IDOKAN4 As Double
    Public MODEL As Double
    ' COMMON / PROP1       / IDO,FUTO,NAISUI,SOKO,LL,GKAN,RAMDA1,RA
    Public IDO As Double
    Public FUTO As Double
    Public NAISUI As Double
    Public SOKO As Double
    Public LL As Double
    Public GKAN As Double
    Public RAMDA1 As Double
    Public RAMDA2 As Double
    ' COMMON / PROP2       / TEKIYOU,TIKA,GUN,CQW,TOUSUI,KANZAN,SYU
    Public TEKIYOU As Double
    Public TIKA As Double
    Public GUN As Double
    Public CQW As Double
    Public TOUSUI As Double
    Public KANZAN As Double
    Public SYUSEI As Double
    Public SYUSEI2 As Double
    ' COMMON / PROP5       / HENSUU,DWL(100),SE(100),H0,FORU,KANNY
    Public HENSUU As Double
    Public H0 As Double
    Public FORU As Double
    Public KANNYU As Double
    Public EIKYOUR As Double
    Public MIKAKER As Double
    Public MIKAKE As Double
    ' COMMON / DEEP        / HTAN(20),KEISU(20),QW(20),DWCL,CQW1
    Public DWCL As Double
    Public CQW1 As Double
    ' COMMON / INPUT1      / B(40),WELLR
    Public WELLR As Integer
    ' COMMON / GAZO1       / VIEWX(20),VIEWY(20),LINEX(40),LINEY(40
    ' COMMON / GAZO2       / X1,X2,Y1,Y2,X3,Y3,X4,Y4,X5,Y5,X6,Y6
    ' COMMON / GAZO3       / PLANSIZEX,PLANSIZEY,WAKUSEN,SISUI,LIN
    ' COMMON / GAZO4       / VIEW4,TEIKA
    Public X1 As Integer
    Public X2 As Integer
    Public Y1 As Integer
    Public Y2 As Integer
    Public X3 As Integer
    Public Y3 As Integer
    Public X4 As Integer
    Public Y4 As Integer
    Public X5 As Integer
    Public Y5 As Integer
    Public X6 As Integer
    Public Y6 As Integer
    Public Y7 As Integer
    Public Y8 As Integer
    Public Y9 As Integer
    Public Y10 As Integer
    Public Y100 As Integer
    Public PLANX As Integer
    Public PLANY As Integer
    Public PLANX1 As Integer
    Public PLANY1 As Integer
    Public NEWF As Integer
    Public NEW1 As Integer
    Public NEW2 As Integer
    Public NEW3 As Integer
    Public NEW4 As Integer
    Public NEW5 As Integer
    Public NEW6 As Integer
    Public NEW7 As Integer
    Public OLD As Integer
    Public PAGENO As Integer
    Public PNO As Integer
    Public N1 As Integer
    Public N2 As Integer
    Public N3 As Integer
    Public N4 As Integer
    Public N5 As Integer
    Public N6 As Integer
    Public N7 As Integer
    Public N8 As Integer
    Public N9 As Integer
    Public P1 As Integer
    Public P2 As Integer
    Public P3 As Integer
    Public P4 As Integer
    Public P5 As Integer
    Public P6 As Integer
    Public P7 As Integer
    Public P8 As Integer
    Public P9 As Integer
    Public P10 As Integer
    Public P11 As Integer
    Public P12 As Integer
    Public P13 As Integer
    Public LINE1 As Integer
    Public LINE2 As Integer
    Public LINE3 As Integer
    Public LINE4 As Integer
    Public LINE5 As Integer
    Public LINE6 As Integer
    Public LINE7 As Integer
    Public LINE8 As Integer
    Public LINE9 As Integer
    Public LINE10 As Integer
    Public LINE11 As Integer
    Public LINE12 As Integer
    Public LINE13 As Integer
    Public LINE14 As Integer
    Public LINE15PNO As Integer
    Public CHP As Integer
    Public PLANSIZEX As Integer
    Public PLANSIZEY As Integer
    Public WAKUSEN As Integer
    Public SISUI As Integer
    Public VIEWY5 As Integer
    Public VIEW4 As Integer
    Public TEIKA As Integer
    ' INTERECE
    Public I As Integer
    Public I1 As Integer
    Public I2 As Integer
    Public I3 As Integer
    Public I4 As Integer
    Public I5 As Integer
    Public I6 As Integer
    Public I7 As Integer
    Public I8 As Integer
    Public I9 As Integer
    Public I999 As Integer
    Public J As Integer
    Public J1 As Integer
    Public J2 As Integer
    Public J3 As Integer
    Public J4 As Integer
    Public J5 As Integer
    Public J6 As Integer
    Public J7 As Integer
    Public J8 As Integer
    Public J9 As Integer
    Public J10 As Integer
    Public J11 As Integer
    Public J12 As Integer
    Public J13 As Integer
    Public J14 As Integer
    Public J100 As Integer
    Public JR As Integer
    Public JRP As Integer
    Public filenum As Integer
    Public Msg As Integer
    Public Msg1 As Integer
    Public chars As Integer
    Public lines As Integer
    Public LINE15 As Integer
    Public LINE16 As Integer
    Public LINE17 As Integer
    Public LINE18 As Integer
    Public LINE19 As Integer
    Public LINE20 As Integer
    Public LINE21 As Integer
    Public LINE22 As Integer
    Public TITLE As String
    Public PONP As String
    Public DAT1 As String
    Public DAT2 As String
    Public DAT3 As String
    Public DAT4 As String
    Public DAT5 As String
    Public DAT6 As String
    Public DAT7 As String
    Public DAT8 As String
    Public DAT9 As String
    Public DAT10 As String
    Public DAT11 As String
    Public DAT12 As String
    Public DAT13 As String
    Public DAT14 As String
    Public DAT15 As String
    Public DAT16 As String
    Public DAT17 As String
    Public DAT18 As String
    Public DAT19 As String
    Public DAT20 As String
    Public DAT21 As String
    Public DAT101 As String
    Public DAT102 As String
    Public DAT110 As String
    Public DAT111 As String
    Public DAT112 As String
    Public DAT113 As String
    Public DAT114 As String
    Public ANS1 As String
    Public ANS2 As String
    Public ANS3 As String
    Public ANS4 As String
    Public ANS5 As String
    Public ANS6 As String
    Public ANS7 As String
    Public ANS8 As String
    Public ANS9 As String
    Public ANS10 As String
    Public ANS11 As String
    Public ANS12 As String
    Public PNAME As String
    Public SNO As String
    Public SF1 As String
    Public SF2 As String
    Public SF3 As String
    Public SF4 As String
    Public SF5 As String
    Public SF6 As String
    Public SF7 As String
    Public SF8 As String
    ''' <summary>
    ''' VB identifiers are case-insensitive, so Sf9 is the same name as SF9, and no other field may
    ''' be declared with that spelling in any case.
    ''' </summary>
    Public Sf9 As String
    Public SF10 As String
    Public SF11 As String
    Public BSE1 As String
    Public BSE2 As String
    Public BSE3 As String
    Public BSE4 As String
    Public BSE5 As String
    Public BSE6 As String
    Public BSE7 As String
    Public BSE8 As String
    Public BSE9 As String
    Public BSE10 As String
    Public BSE11 As String
    Public BSE12 As String
    Public GRAPPATH As String
    Public GRAPPATH1 As String
    Public GRAPPATH2 As String
    Public GRAPPATH3 As String
    Public GRAPPATH4 As String
    Public GRAPPATH5 As String
    Public GRAPPATH6 As String
    Public GRAPPATH7 As String
    Public GRAPPATH8 As String
    Public GRAPPATH9 As String
    Public GRAPPATH10 As String
    Public GRAPPATH11 As String
    Public GRAPPATH12 As String
    Public GRAPPATH22 As String
    Public TBNO As String
    Public TBNOX As String
    Public TBNOY As String
    ''' <summary>
    ''' drawflag and the other Boolean flags in this module stay False until some routine sets them.
    ''' </summary>
    Public drawflag As Boolean
    Public filename As String
    Public DirName As String
    Public NEWorOLD As String
    Public ComName As String
    Public FILENAME100 As String
    Public TBNMX As String
    Public TBNMY As String
    Public TBX As String
    Public TBY As String
    Public TBX1 As String
    Public TBY1 As String
    Public Tx As String
    Public Ty As String
    Public SISUIHEKI As String
    Public frm10 As Boolean
    ''' <summary>
    ''' Drive and CurDrive hold one Char each. Assigning a longer string keeps only its first
    ''' character under implicit conversion, and an unset Char is ChrW(0).
    ''' </summary>
    Public Drive As Char
    Public CurDrive As Char
    Public Folder As String
    Public CurFolder As String
    Public APPATH As String
    Public HELPPATH As String
    Public savefile As String
    Public prifile As String
    Public printers As String
    Public pStrings As String
    Public xprfile As String
    Public xprprifile As String
    Public FilenameDir As String
    Public FilenameDir1 As String
    Public FilenameDir2 As String
    Public DAYSFor As String
    Public UserID As String
    Public KEY001 As String
    Public UserKeyOn As Boolean
    Public ErrorNo000 As Boolean
    ''' <summary>
    ''' EndDate starts at DateTime.MinValue, so an unset EndDate compares as earlier than any real
    ''' date.
    ''' </summary>
    Public EndDate As System.DateTime
    Public A000 As String
    Public A001 As String
    Public A002 As String
    Public A003 As String
    Public A004 As String
    Public A005 As String
    Public A006 As String
    Public A007 As String
    Public A008 As String
    Public A009 As String
    Public A010 As String
    Public A011 As String
    Public A012 As String
    Public A013 As String
    Public A014 As String
    Public A015 As String
    Public A016 As String
    Public A017 As String
    Public A018 As String
    Public A019 As String
    Public A020 As String
    Public A021 As String
    Public DIR00001 As String
    Public LR As Double
    Public YR As Double
    Public DefaultSettingX As Integer
    Public DefaultSettingY As Integer
    Public SavefileName001 As String
    Public SAVEINI As String
    Public CreateAndLastWritetime As Boolean
    Public XXX As Integer
    Public YYY As Integer
    Public SCAL As Integer
    Public XSCAL As Integer
    Public YSCAL As Integer
    Public XYPLUS As Integer
    Public SCALPLUS As Integer
    Public YAM As Integer
    Public PLUSZERO As Integer
    Public Dec As Integer
    Public RowNo As Integer
    Public VXAX As Double
    Public VXAY As Double
    Public PictureSizeX As Integer
    Public PictureSizeY As Integer
    Public PrintX As Integer
    Public PrintY As Integer
    Public GraphicOn As Boolean
    Public NextPage As Boolean
    Public GraphicDefault As Boolean
    Public ExcelDefault As Boolean
    ' MF ON OFF
    Public MFO2 As Boolean
    Public MFO3 As Boolean
    Public MFO3A As Boolean
    Public MFO4 As Boolean
    Public MFO41 As Boolean
    Public PMFO4 As Boolean
    Public MKFO4 As Boolean
    Public MFO5 As Boolean
    Public MFO6 As Boolean
    Public MFO6A As Boolean
    Public MFO7 As Boolean
    Public MFO7A As Boolean
    Public MFO7B As Boolean
    Public MFO8 As Boolean
    Public MFO8A As Boolean
    Public MFO9 As Boolean
    Public MFO9D As Boolean
    Public MFO9A As Boolean
    Public MFO9B As Boolean
    Public MFO9C As Boolean
    ''' <summary>
    ''' vxslo_ has 221 elements, and T_, E_, Y_ and G_ have 51 each. The underscore is part of the
    ''' name, so T_ is a different array from T(51) above, which has 52 elements.
    ''' </summary>
    Public vxslo_(220) As Double
    Public T_(50) As Double
    Public E_(50) As Double
    Public Y_(50) As Double
    Public G_(50) As Double
    ''' <summary>
    ''' D_T through R33_T are independent Booleans, each False until assigned.
    ''' </summary>
    Public D_T As Boolean
    Public A_T As Boolean
    Public U_T As Boolean
    Public C_T As Boolean
    Public Q_T As Boolean
    Public T_T As Boolean
    Public K_T As Boolean
    Public Q11_T As Boolean
    Public L11_T As Boolean
    Public L22_T As Boolean
    Public R33_T As Boolean
    Public TextNo_001 As Double
End Module
