' A Windows Forms form that declares a print preview control, two print documents, page setup,
' print and font dialogs, and input controls, plus integer, font and string-format fields that the
' rest of the class shares. The constructor builds the controls through InitializeComponent, and
' Dispose releases the designer's component container before the base form cleans up.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class GOPRI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox0001 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog

    ''' <summary>
    ''' Created along with the form, so it is never Nothing when other members first read it.
    ''' </summary>
    Dim PPrintSetting As New System.Drawing.Printing.PageSettings
    Dim AXXX As Integer
    Dim AYYY As Integer
    Dim BXXX As Integer
    Dim BYYY As Integer
    Dim BPNOM As Integer
    Dim BPNON As Integer
    Dim CXXX As Integer
    Dim CYYY As Integer

    ''' <summary>
    ''' Integer fields start at zero until assigned, so any layout math that runs earlier works with
    ''' zero.
    ''' </summary>
    Dim XXTOP As Integer
    Dim YYTOP As Integer
    Dim XXWIDTH As Integer
    Dim YYHEIGHT As Integer
    Dim XXBOTTOM As Integer
    Dim YYBOTTOM As Integer
    Dim PAPERSIZEWIDTH As Integer
    Dim PAPERSIZEHEIGHT As Integer
    ''' <summary>
    ''' Each StringFormat is created with default settings and kept for the form's lifetime.
    ''' </summary>
    Dim stringFormat01 As New StringFormat()
    Dim stringFormat02 As New StringFormat()
    Dim stringFormat03 As New StringFormat()
    ''' <summary>
    ''' Font fields start as Nothing and must be assigned before any drawing uses them.
    ''' </summary>
    Dim FONTST As Font
    Dim FONTAP As Font 'ContentFONT 師長家長編號名字生日
    Dim FONTMP As Font 'MSG FONT
    Dim FONTSP As Font 'SPEC FONT
    Dim FONTA As Font
    Dim FONTB As Font
    Dim FONTC As Font



    Dim NYYA As Integer
    Dim NYYB As Integer
    Dim NXXA As Integer
    Dim NXXB As Integer

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist before any handler or
    ''' field uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when no designer components need it, and it is released
        ' only on explicit disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is true, so the base form always gets to release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
