<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label919 As System.Windows.Forms.Label
    Friend WithEvents Label920 As System.Windows.Forms.Label
    Friend WithEvents Label921 As System.Windows.Forms.Label
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

    Friend WithEvents Button902 As System.Windows.Forms.Button
    Friend WithEvents Button901 As System.Windows.Forms.Button
    Friend WithEvents TabControl901 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage901 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox911 As System.Windows.Forms.TextBox
    Friend WithEvents Label909 As System.Windows.Forms.Label
    Friend WithEvents TextBox910 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox905 As System.Windows.Forms.TextBox
    Friend WithEvents Label908 As System.Windows.Forms.Label
    Friend WithEvents TextBox909 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox904 As System.Windows.Forms.TextBox
    Friend WithEvents Label907 As System.Windows.Forms.Label
    Friend WithEvents TextBox908 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox903 As System.Windows.Forms.TextBox
    Friend WithEvents Label906 As System.Windows.Forms.Label
    Friend WithEvents TextBox907 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox902 As System.Windows.Forms.TextBox
    Friend WithEvents Label905 As System.Windows.Forms.Label
    Friend WithEvents TextBox906 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox901 As System.Windows.Forms.TextBox
    Friend WithEvents Label903 As System.Windows.Forms.Label
    Friend WithEvents Label902 As System.Windows.Forms.Label
    Friend WithEvents Label901 As System.Windows.Forms.Label
    Friend WithEvents Label904 As System.Windows.Forms.Label
    Friend WithEvents TabPage902 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox922 As System.Windows.Forms.TextBox
    Friend WithEvents Label918 As System.Windows.Forms.Label
    Friend WithEvents TextBox921 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox916 As System.Windows.Forms.TextBox
    Friend WithEvents Label917 As System.Windows.Forms.Label
    Friend WithEvents TextBox920 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox915 As System.Windows.Forms.TextBox
    Friend WithEvents Label916 As System.Windows.Forms.Label
    Friend WithEvents TextBox919 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox914 As System.Windows.Forms.TextBox
    Friend WithEvents Label915 As System.Windows.Forms.Label
    Friend WithEvents TextBox918 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox913 As System.Windows.Forms.TextBox
    Friend WithEvents Label914 As System.Windows.Forms.Label
    Friend WithEvents TextBox917 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox912 As System.Windows.Forms.TextBox
    Friend WithEvents Label912 As System.Windows.Forms.Label
    Friend WithEvents Label911 As System.Windows.Forms.Label
    Friend WithEvents Label910 As System.Windows.Forms.Label
    Friend WithEvents Label913 As System.Windows.Forms.Label
    Friend WithEvents Button903 As System.Windows.Forms.Button
    Friend WithEvents Button904 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
End Class
