<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form20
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

    Friend WithEvents Button2001 As System.Windows.Forms.Button
    Friend WithEvents Button2002 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2001 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2003 As System.Windows.Forms.Label
    Friend WithEvents TextBox2003 As System.Windows.Forms.TextBox
    Friend WithEvents Label2004 As System.Windows.Forms.Label
    Friend WithEvents TextBox2004 As System.Windows.Forms.TextBox
    Friend WithEvents Label2005 As System.Windows.Forms.Label
    Friend WithEvents TextBox2005 As System.Windows.Forms.TextBox
    Friend WithEvents Label2041 As System.Windows.Forms.Label
    Friend WithEvents TextBox2041 As System.Windows.Forms.TextBox
    Friend WithEvents Label2042 As System.Windows.Forms.Label
    Friend WithEvents TextBox2042 As System.Windows.Forms.TextBox
    Friend WithEvents Label2006 As System.Windows.Forms.Label
    Friend WithEvents TextBox2006 As System.Windows.Forms.TextBox
    Friend WithEvents Label2007 As System.Windows.Forms.Label
    Friend WithEvents TextBox2007 As System.Windows.Forms.TextBox
    Friend WithEvents Label2008 As System.Windows.Forms.Label
    Friend WithEvents TextBox2008 As System.Windows.Forms.TextBox
    Friend WithEvents Label2009 As System.Windows.Forms.Label
    Friend WithEvents TextBox2009 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2003 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2054 As System.Windows.Forms.Label
    Friend WithEvents TextBox2054 As System.Windows.Forms.TextBox
    Friend WithEvents Label2049 As System.Windows.Forms.Label
    Friend WithEvents TextBox2049 As System.Windows.Forms.TextBox
    Friend WithEvents Label2028 As System.Windows.Forms.Label
    Friend WithEvents TextBox2028 As System.Windows.Forms.TextBox
    Friend WithEvents Label2053 As System.Windows.Forms.Label
    Friend WithEvents TextBox2053 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2002 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2010 As System.Windows.Forms.Label
    Friend WithEvents TextBox2010 As System.Windows.Forms.TextBox
    Friend WithEvents Label2044 As System.Windows.Forms.Label
    Friend WithEvents TextBox2044 As System.Windows.Forms.TextBox
    Friend WithEvents Label2011 As System.Windows.Forms.Label
    Friend WithEvents TextBox2011 As System.Windows.Forms.TextBox
    Friend WithEvents Label2045 As System.Windows.Forms.Label
    Friend WithEvents TextBox2045 As System.Windows.Forms.TextBox
    Friend WithEvents Label2012 As System.Windows.Forms.Label
    Friend WithEvents TextBox2012 As System.Windows.Forms.TextBox
    Friend WithEvents Label2046 As System.Windows.Forms.Label
    Friend WithEvents TextBox2046 As System.Windows.Forms.TextBox
    Friend WithEvents Label2013 As System.Windows.Forms.Label
    Friend WithEvents TextBox2013 As System.Windows.Forms.TextBox
    Friend WithEvents Label2047 As System.Windows.Forms.Label
    Friend WithEvents TextBox2047 As System.Windows.Forms.TextBox
    Friend WithEvents Label2048 As System.Windows.Forms.Label
    Friend WithEvents TextBox2048 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2004 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2043 As System.Windows.Forms.Label
    Friend WithEvents TextBox2043 As System.Windows.Forms.TextBox
    Friend WithEvents Label2030 As System.Windows.Forms.Label
    Friend WithEvents TextBox2030 As System.Windows.Forms.TextBox
    Friend WithEvents Label2031 As System.Windows.Forms.Label
    Friend WithEvents TextBox2031 As System.Windows.Forms.TextBox
    Friend WithEvents Label2032 As System.Windows.Forms.Label
    Friend WithEvents TextBox2032 As System.Windows.Forms.TextBox
    Friend WithEvents Label2033 As System.Windows.Forms.Label
    Friend WithEvents TextBox2033 As System.Windows.Forms.TextBox
    Friend WithEvents Label2034 As System.Windows.Forms.Label
    Friend WithEvents TextBox2034 As System.Windows.Forms.TextBox
    Friend WithEvents Label2036 As System.Windows.Forms.Label
    Friend WithEvents TextBox2036 As System.Windows.Forms.TextBox
    Friend WithEvents Label2037 As System.Windows.Forms.Label
    Friend WithEvents TextBox2037 As System.Windows.Forms.TextBox
    Friend WithEvents Label2050 As System.Windows.Forms.Label
    Friend WithEvents TextBox2050 As System.Windows.Forms.TextBox
    Friend WithEvents Label2051 As System.Windows.Forms.Label
    Friend WithEvents TextBox2051 As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2001 = New System.Windows.Forms.Button
        Me.Button2002 = New System.Windows.Forms.Button
        Me.GroupBox2001 = New System.Windows.Forms.GroupBox
        Me.Label2003 = New System.Windows.Forms.Label
        Me.TextBox2003 = New System.Windows.Forms.TextBox
        Me.Label2004 = New System.Windows.Forms.Label
        Me.TextBox2004 = New System.Windows.Forms.TextBox
        Me.Label2005 = New System.Windows.Forms.Label
        Me.TextBox2005 = New System.Windows.Forms.TextBox
        Me.Label2041 = New System.Windows.Forms.Label
        Me.TextBox2041 = New System.Windows.Forms.TextBox
        Me.Label2042 = New System.Windows.Forms.Label
        Me.TextBox2042 = New System.Windows.Forms.TextBox
        Me.Label2006 = New System.Windows.Forms.Label
        Me.TextBox2006 = New System.Windows.Forms.TextBox
        Me.Label2007 = New System.Windows.Forms.Label
        Me.TextBox2007 = New System.Windows.Forms.TextBox
        Me.Label2008 = New System.Windows.Forms.Label
        Me.TextBox2008 = New System.Windows.Forms.TextBox
        Me.Label2009 = New System.Windows.Forms.Label
        Me.TextBox2009 = New System.Windows.Forms.TextBox
        Me.GroupBox2003 = New System.Windows.Forms.GroupBox
        Me.Label2054 = New System.Windows.Forms.Label
        Me.TextBox2054 = New System.Windows.Forms.TextBox
        Me.Label2049 = New System.Windows.Forms.Label
        Me.TextBox2049 = New System.Windows.Forms.TextBox
        Me.Label2028 = New System.Windows.Forms.Label
        Me.TextBox2028 = New System.Windows.Forms.TextBox
        Me.Label2053 = New System.Windows.Forms.Label
        Me.TextBox2053 = New System.Windows.Forms.TextBox
        Me.GroupBox2002 = New System.Windows.Forms.GroupBox
        Me.Label2010 = New System.Windows.Forms.Label
        Me.TextBox2010 = New System.Windows.Forms.TextBox
        Me.Label2044 = New System.Windows.Forms.Label
        Me.TextBox2044 = New System.Windows.Forms.TextBox
        Me.Label2011 = New System.Windows.Forms.Label
        Me.TextBox2011 = New System.Windows.Forms.TextBox
        Me.Label2045 = New System.Windows.Forms.Label
        Me.TextBox2045 = New System.Windows.Forms.TextBox
        Me.Label2012 = New System.Windows.Forms.Label
        Me.TextBox2012 = New System.Windows.Forms.TextBox
        Me.Label2046 = New System.Windows.Forms.Label
        Me.TextBox2046 = New System.Windows.Forms.TextBox
        Me.Label2013 = New System.Windows.Forms.Label
        Me.TextBox2013 = New System.Windows.Forms.TextBox
        Me.Label2047 = New System.Windows.Forms.Label
        Me.TextBox2047 = New System.Windows.Forms.TextBox
        Me.Label2048 = New System.Windows.Forms.Label
        Me.TextBox2048 = New System.Windows.Forms.TextBox
        Me.GroupBox2004 = New System.Windows.Forms.GroupBox
        Me.Label2043 = New System.Windows.Forms.Label
        Me.TextBox2043 = New System.Windows.Forms.TextBox
        Me.Label2030 = New System.Windows.Forms.Label
        Me.TextBox2030 = New System.Windows.Forms.TextBox
        Me.Label2031 = New System.Windows.Forms.Label
        Me.TextBox2031 = New System.Windows.Forms.TextBox
        Me.Label2032 = New System.Windows.Forms.Label
        Me.TextBox2032 = New System.Windows.Forms.TextBox
        Me.Label2033 = New System.Windows.Forms.Label
        Me.TextBox2033 = New System.Windows.Forms.TextBox
        Me.Label2034 = New System.Windows.Forms.Label
        Me.TextBox2034 = New System.Windows.Forms.TextBox
        Me.Label2036 = New System.Windows.Forms.Label
        Me.TextBox2036 = New System.Windows.Forms.TextBox
        Me.Label2037 = New System.Windows.Forms.Label
        Me.TextBox2037 = New System.Windows.Forms.TextBox
        Me.Label2050 = New System.Windows.Forms.Label
        Me.TextBox2050 = New System.Windows.Forms.TextBox
        Me.Label2051 = New System.Windows.Forms.Label
        Me.TextBox2051 = New System.Windows.Forms.TextBox
        Me.GroupBox2001.SuspendLayout()
        Me.GroupBox2003.SuspendLayout()
        Me.GroupBox2002.SuspendLayout()
        Me.GroupBox2004.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2003
        '
        Me.Label2003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2003.Location = New System.Drawing.Point(8, 20)
        Me.Label2003.Name = "Label2003"
        Me.Label2003.Size = New System.Drawing.Size(296, 24)
        Me.Label2003.Text = "ストレーナ長　　　　　　　　　　 L (m)"
        Me.Label2003.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2003
        '
        Me.TextBox2003.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2003.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2003.Name = "TextBox2003"
        Me.TextBox2003.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2003.TabIndex = 1
        Me.TextBox2003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2004
        '
        Me.Label2004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2004.Location = New System.Drawing.Point(8, 46)
        Me.Label2004.Name = "Label2004"
        Me.Label2004.Size = New System.Drawing.Size(296, 24)
        Me.Label2004.Text = "揚水管管径　　　　　　　　　　　 Ｄ (m)"
        Me.Label2004.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2004
        '
        Me.TextBox2004.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2004.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2004.Name = "TextBox2004"
        Me.TextBox2004.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2004.TabIndex = 2
        Me.TextBox2004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2005
        '
        Me.Label2005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2005.Location = New System.Drawing.Point(8, 72)
        Me.Label2005.Name = "Label2005"
        Me.Label2005.Size = New System.Drawing.Size(296, 24)
        Me.Label2005.Text = "排水管直管長　　　　　　　　　　Ls (m)"
        Me.Label2005.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2005
        '
        Me.TextBox2005.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2005.Location = New System.Drawing.Point(304, 72)
        Me.TextBox2005.Name = "TextBox2005"
        Me.TextBox2005.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2005.TabIndex = 3
        Me.TextBox2005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2041
        '
        Me.Label2041.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2041.Location = New System.Drawing.Point(8, 98)
        Me.Label2041.Name = "Label2041"
        Me.Label2041.Size = New System.Drawing.Size(296, 24)
        Me.Label2041.Text = "揚水ポンプ位置　　　　　　　　　SH (m)"
        Me.Label2041.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2041
        '
        Me.TextBox2041.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2041.Location = New System.Drawing.Point(304, 98)
        Me.TextBox2041.Name = "TextBox2041"
        Me.TextBox2041.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2041.TabIndex = 4
        Me.TextBox2041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2042
        '
        Me.Label2042.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2042.Location = New System.Drawing.Point(8, 124)
        Me.Label2042.Name = "Label2042"
        Me.Label2042.Size = New System.Drawing.Size(296, 24)
        Me.Label2042.Text = "地上揚程　　　　　　　　　　　　DH (m)"
        Me.Label2042.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2042
        '
        Me.TextBox2042.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2042.Location = New System.Drawing.Point(304, 124)
        Me.TextBox2042.Name = "TextBox2042"
        Me.TextBox2042.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2042.TabIndex = 5
        Me.TextBox2042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2006
        '
        Me.Label2006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2006.Location = New System.Drawing.Point(8, 150)
        Me.Label2006.Name = "Label2006"
        Me.Label2006.Size = New System.Drawing.Size(296, 24)
        Me.Label2006.Text = "エルボ(90°)個数　　　　　　　　n1 (個)"
        Me.Label2006.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2006
        '
        Me.TextBox2006.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2006.Location = New System.Drawing.Point(304, 150)
        Me.TextBox2006.Name = "TextBox2006"
        Me.TextBox2006.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2006.TabIndex = 6
        Me.TextBox2006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2007
        '
        Me.Label2007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2007.Location = New System.Drawing.Point(8, 176)
        Me.Label2007.Name = "Label2007"
        Me.Label2007.Size = New System.Drawing.Size(296, 24)
        Me.Label2007.Text = "エルボ(45°)個数　　　　　　　　n2 (個)"
        Me.Label2007.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2007
        '
        Me.TextBox2007.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2007.Location = New System.Drawing.Point(304, 176)
        Me.TextBox2007.Name = "TextBox2007"
        Me.TextBox2007.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2007.TabIndex = 7
        Me.TextBox2007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2008
        '
        Me.Label2008.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2008.Location = New System.Drawing.Point(8, 202)
        Me.Label2008.Name = "Label2008"
        Me.Label2008.Size = New System.Drawing.Size(296, 24)
        Me.Label2008.Text = "スリース弁個数　　　　　　　　　n3 (個)"
        Me.Label2008.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2008
        '
        Me.TextBox2008.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2008.Location = New System.Drawing.Point(304, 202)
        Me.TextBox2008.Name = "TextBox2008"
        Me.TextBox2008.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2008.TabIndex = 8
        Me.TextBox2008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2009
        '
        Me.Label2009.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2009.Location = New System.Drawing.Point(8, 228)
        Me.Label2009.Name = "Label2009"
        Me.Label2009.Size = New System.Drawing.Size(296, 24)
        Me.Label2009.Text = "チャッキ弁個数　　　　　　　　　n4 (個)"
        Me.Label2009.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2009
        '
        Me.TextBox2009.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2009.Location = New System.Drawing.Point(304, 228)
        Me.TextBox2009.Name = "TextBox2009"
        Me.TextBox2009.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2009.TabIndex = 9
        Me.TextBox2009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2001
        '
        Me.GroupBox2001.Controls.Add(Me.Label2003)
        Me.GroupBox2001.Controls.Add(Me.TextBox2003)
        Me.GroupBox2001.Controls.Add(Me.Label2004)
        Me.GroupBox2001.Controls.Add(Me.TextBox2004)
        Me.GroupBox2001.Controls.Add(Me.Label2005)
        Me.GroupBox2001.Controls.Add(Me.TextBox2005)
        Me.GroupBox2001.Controls.Add(Me.Label2041)
        Me.GroupBox2001.Controls.Add(Me.TextBox2041)
        Me.GroupBox2001.Controls.Add(Me.Label2042)
        Me.GroupBox2001.Controls.Add(Me.TextBox2042)
        Me.GroupBox2001.Controls.Add(Me.Label2006)
        Me.GroupBox2001.Controls.Add(Me.TextBox2006)
        Me.GroupBox2001.Controls.Add(Me.Label2007)
        Me.GroupBox2001.Controls.Add(Me.TextBox2007)
        Me.GroupBox2001.Controls.Add(Me.Label2008)
        Me.GroupBox2001.Controls.Add(Me.TextBox2008)
        Me.GroupBox2001.Controls.Add(Me.Label2009)
        Me.GroupBox2001.Controls.Add(Me.TextBox2009)
        Me.GroupBox2001.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2001.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2001.Name = "GroupBox2001"
        Me.GroupBox2001.Size = New System.Drawing.Size(400, 262)
        Me.GroupBox2001.TabStop = False
        Me.GroupBox2001.Text = "揚水管・排水管"
        '
        'Label2054
        '
        Me.Label2054.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2054.Location = New System.Drawing.Point(8, 20)
        Me.Label2054.Name = "Label2054"
        Me.Label2054.Size = New System.Drawing.Size(296, 24)
        Me.Label2054.Text = "揚水ポンプ口径　　　　　　　　 Dp (mm)"
        Me.Label2054.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2054
        '
        Me.TextBox2054.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2054.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2054.Name = "TextBox2054"
        Me.TextBox2054.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2054.TabIndex = 10
        Me.TextBox2054.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2049
        '
        Me.Label2049.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2049.Location = New System.Drawing.Point(8, 46)
        Me.Label2049.Name = "Label2049"
        Me.Label2049.Size = New System.Drawing.Size(296, 24)
        Me.Label2049.Text = "揚水ポンプの可能揚水量　　 qp (m3/min)"
        Me.Label2049.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2049
        '
        Me.TextBox2049.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2049.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2049.Name = "TextBox2049"
        Me.TextBox2049.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2049.TabIndex = 11
        Me.TextBox2049.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2028
        '
        Me.Label2028.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2028.Location = New System.Drawing.Point(8, 72)
        Me.Label2028.Name = "Label2028"
        Me.Label2028.Size = New System.Drawing.Size(296, 24)
        Me.Label2028.Text = "揚水ポンプの揚程　　　　　　　　Hp (m)"
        Me.Label2028.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2028
        '
        Me.TextBox2028.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2028.Location = New System.Drawing.Point(304, 72)
        Me.TextBox2028.Name = "TextBox2028"
        Me.TextBox2028.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2028.TabIndex = 12
        Me.TextBox2028.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2053
        '
        Me.Label2053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2053.Location = New System.Drawing.Point(8, 98)
        Me.Label2053.Name = "Label2053"
        Me.Label2053.Size = New System.Drawing.Size(296, 24)
        Me.Label2053.Text = "設計必要揚水量　　　　　　 qb (m3/min)"
        Me.Label2053.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2053
        '
        Me.TextBox2053.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2053.Location = New System.Drawing.Point(304, 98)
        Me.TextBox2053.Name = "TextBox2053"
        Me.TextBox2053.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2053.TabIndex = 13
        Me.TextBox2053.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2003
        '
        Me.GroupBox2003.Controls.Add(Me.Label2054)
        Me.GroupBox2003.Controls.Add(Me.TextBox2054)
        Me.GroupBox2003.Controls.Add(Me.Label2049)
        Me.GroupBox2003.Controls.Add(Me.TextBox2049)
        Me.GroupBox2003.Controls.Add(Me.Label2028)
        Me.GroupBox2003.Controls.Add(Me.TextBox2028)
        Me.GroupBox2003.Controls.Add(Me.Label2053)
        Me.GroupBox2003.Controls.Add(Me.TextBox2053)
        Me.GroupBox2003.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2003.Location = New System.Drawing.Point(8, 276)
        Me.GroupBox2003.Name = "GroupBox2003"
        Me.GroupBox2003.Size = New System.Drawing.Size(400, 132)
        Me.GroupBox2003.TabStop = False
        Me.GroupBox2003.Text = "揚水ポンプ"
        '
        'Label2010
        '
        Me.Label2010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2010.Location = New System.Drawing.Point(8, 20)
        Me.Label2010.Name = "Label2010"
        Me.Label2010.Size = New System.Drawing.Size(296, 24)
        Me.Label2010.Text = "ｆ0 の算定（0：式　1：入力）"
        Me.Label2010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2010
        '
        Me.TextBox2010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2010.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2010.Name = "TextBox2010"
        Me.TextBox2010.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2010.TabIndex = 14
        Me.TextBox2010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2044
        '
        Me.Label2044.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2044.Location = New System.Drawing.Point(8, 46)
        Me.Label2044.Name = "Label2044"
        Me.Label2044.Size = New System.Drawing.Size(296, 24)
        Me.Label2044.Text = "直管の損失係数（入力時）　　　　 ｆ0"
        Me.Label2044.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2044
        '
        Me.TextBox2044.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2044.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2044.Name = "TextBox2044"
        Me.TextBox2044.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2044.TabIndex = 15
        Me.TextBox2044.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2011
        '
        Me.Label2011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2011.Location = New System.Drawing.Point(8, 72)
        Me.Label2011.Name = "Label2011"
        Me.Label2011.Size = New System.Drawing.Size(296, 24)
        Me.Label2011.Text = "ｆ1 の出典（0：便覧　1：入力）"
        Me.Label2011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2011
        '
        Me.TextBox2011.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2011.Location = New System.Drawing.Point(304, 72)
        Me.TextBox2011.Name = "TextBox2011"
        Me.TextBox2011.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2011.TabIndex = 16
        Me.TextBox2011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2045
        '
        Me.Label2045.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2045.Location = New System.Drawing.Point(8, 98)
        Me.Label2045.Name = "Label2045"
        Me.Label2045.Size = New System.Drawing.Size(296, 24)
        Me.Label2045.Text = "エルボ(90°)の損失係数　　　　　ｆ1"
        Me.Label2045.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2045
        '
        Me.TextBox2045.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2045.Location = New System.Drawing.Point(304, 98)
        Me.TextBox2045.Name = "TextBox2045"
        Me.TextBox2045.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2045.TabIndex = 17
        Me.TextBox2045.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2012
        '
        Me.Label2012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2012.Location = New System.Drawing.Point(8, 124)
        Me.Label2012.Name = "Label2012"
        Me.Label2012.Size = New System.Drawing.Size(296, 24)
        Me.Label2012.Text = "ｆ2・ｆ4 の出典（0：便覧　1：入力）"
        Me.Label2012.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2012
        '
        Me.TextBox2012.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2012.Location = New System.Drawing.Point(304, 124)
        Me.TextBox2012.Name = "TextBox2012"
        Me.TextBox2012.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2012.TabIndex = 18
        Me.TextBox2012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2046
        '
        Me.Label2046.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2046.Location = New System.Drawing.Point(8, 150)
        Me.Label2046.Name = "Label2046"
        Me.Label2046.Size = New System.Drawing.Size(296, 24)
        Me.Label2046.Text = "エルボ(45°)の損失係数　　　　　ｆ2"
        Me.Label2046.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2046
        '
        Me.TextBox2046.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2046.Location = New System.Drawing.Point(304, 150)
        Me.TextBox2046.Name = "TextBox2046"
        Me.TextBox2046.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2046.TabIndex = 19
        Me.TextBox2046.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2013
        '
        Me.Label2013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2013.Location = New System.Drawing.Point(8, 176)
        Me.Label2013.Name = "Label2013"
        Me.Label2013.Size = New System.Drawing.Size(296, 24)
        Me.Label2013.Text = "ｆ3 の出典（0：便覧　1：入力）"
        Me.Label2013.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2013
        '
        Me.TextBox2013.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2013.Location = New System.Drawing.Point(304, 176)
        Me.TextBox2013.Name = "TextBox2013"
        Me.TextBox2013.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2013.TabIndex = 20
        Me.TextBox2013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2047
        '
        Me.Label2047.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2047.Location = New System.Drawing.Point(8, 202)
        Me.Label2047.Name = "Label2047"
        Me.Label2047.Size = New System.Drawing.Size(296, 24)
        Me.Label2047.Text = "スリース弁の損失係数　　　　　　ｆ3"
        Me.Label2047.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2047
        '
        Me.TextBox2047.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2047.Location = New System.Drawing.Point(304, 202)
        Me.TextBox2047.Name = "TextBox2047"
        Me.TextBox2047.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2047.TabIndex = 21
        Me.TextBox2047.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2048
        '
        Me.Label2048.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2048.Location = New System.Drawing.Point(8, 228)
        Me.Label2048.Name = "Label2048"
        Me.Label2048.Size = New System.Drawing.Size(296, 24)
        Me.Label2048.Text = "チャッキ弁の損失係数　　　　　　ｆ4"
        Me.Label2048.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2048
        '
        Me.TextBox2048.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2048.Location = New System.Drawing.Point(304, 228)
        Me.TextBox2048.Name = "TextBox2048"
        Me.TextBox2048.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2048.TabIndex = 22
        Me.TextBox2048.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2002
        '
        Me.GroupBox2002.Controls.Add(Me.Label2010)
        Me.GroupBox2002.Controls.Add(Me.TextBox2010)
        Me.GroupBox2002.Controls.Add(Me.Label2044)
        Me.GroupBox2002.Controls.Add(Me.TextBox2044)
        Me.GroupBox2002.Controls.Add(Me.Label2011)
        Me.GroupBox2002.Controls.Add(Me.TextBox2011)
        Me.GroupBox2002.Controls.Add(Me.Label2045)
        Me.GroupBox2002.Controls.Add(Me.TextBox2045)
        Me.GroupBox2002.Controls.Add(Me.Label2012)
        Me.GroupBox2002.Controls.Add(Me.TextBox2012)
        Me.GroupBox2002.Controls.Add(Me.Label2046)
        Me.GroupBox2002.Controls.Add(Me.TextBox2046)
        Me.GroupBox2002.Controls.Add(Me.Label2013)
        Me.GroupBox2002.Controls.Add(Me.TextBox2013)
        Me.GroupBox2002.Controls.Add(Me.Label2047)
        Me.GroupBox2002.Controls.Add(Me.TextBox2047)
        Me.GroupBox2002.Controls.Add(Me.Label2048)
        Me.GroupBox2002.Controls.Add(Me.TextBox2048)
        Me.GroupBox2002.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2002.Location = New System.Drawing.Point(416, 8)
        Me.GroupBox2002.Name = "GroupBox2002"
        Me.GroupBox2002.Size = New System.Drawing.Size(400, 262)
        Me.GroupBox2002.TabStop = False
        Me.GroupBox2002.Text = "損失係数"
        '
        'Label2043
        '
        Me.Label2043.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2043.Location = New System.Drawing.Point(8, 20)
        Me.Label2043.Name = "Label2043"
        Me.Label2043.Size = New System.Drawing.Size(296, 24)
        Me.Label2043.Text = "スクリーン位置　　　　　　　　　L0 (m)"
        Me.Label2043.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2043
        '
        Me.TextBox2043.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2043.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2043.Name = "TextBox2043"
        Me.TextBox2043.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2043.TabIndex = 23
        Me.TextBox2043.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2030
        '
        Me.Label2030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2030.Location = New System.Drawing.Point(8, 46)
        Me.Label2030.Name = "Label2030"
        Me.Label2030.Size = New System.Drawing.Size(296, 24)
        Me.Label2030.Text = "スクリーン長　　　　　　　　　　L1 (m)"
        Me.Label2030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2030
        '
        Me.TextBox2030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2030.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2030.Name = "TextBox2030"
        Me.TextBox2030.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2030.TabIndex = 24
        Me.TextBox2030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2031
        '
        Me.Label2031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2031.Location = New System.Drawing.Point(8, 72)
        Me.Label2031.Name = "Label2031"
        Me.Label2031.Size = New System.Drawing.Size(296, 24)
        Me.Label2031.Text = "スクリーン型（0：スリット　1：ワイヤー）"
        Me.Label2031.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2031
        '
        Me.TextBox2031.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2031.Location = New System.Drawing.Point(304, 72)
        Me.TextBox2031.Name = "TextBox2031"
        Me.TextBox2031.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2031.TabIndex = 25
        Me.TextBox2031.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2032
        '
        Me.Label2032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2032.Location = New System.Drawing.Point(8, 98)
        Me.Label2032.Name = "Label2032"
        Me.Label2032.Size = New System.Drawing.Size(296, 24)
        Me.Label2032.Text = "スクリーン外径　　　　　　　　　D1 (m)"
        Me.Label2032.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2032
        '
        Me.TextBox2032.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2032.Location = New System.Drawing.Point(304, 98)
        Me.TextBox2032.Name = "TextBox2032"
        Me.TextBox2032.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2032.TabIndex = 26
        Me.TextBox2032.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2033
        '
        Me.Label2033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2033.Location = New System.Drawing.Point(8, 124)
        Me.Label2033.Name = "Label2033"
        Me.Label2033.Size = New System.Drawing.Size(296, 24)
        Me.Label2033.Text = "開口率　　　　　　　　　　　　　μ (％)"
        Me.Label2033.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2033
        '
        Me.TextBox2033.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2033.Location = New System.Drawing.Point(304, 124)
        Me.TextBox2033.Name = "TextBox2033"
        Me.TextBox2033.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2033.TabIndex = 27
        Me.TextBox2033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2034
        '
        Me.Label2034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2034.Location = New System.Drawing.Point(8, 150)
        Me.Label2034.Name = "Label2034"
        Me.Label2034.Size = New System.Drawing.Size(296, 24)
        Me.Label2034.Text = "揚水区間の土砂の間隙率　　　　　P (％)"
        Me.Label2034.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2034
        '
        Me.TextBox2034.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2034.Location = New System.Drawing.Point(304, 150)
        Me.TextBox2034.Name = "TextBox2034"
        Me.TextBox2034.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2034.TabIndex = 28
        Me.TextBox2034.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2036
        '
        Me.Label2036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2036.Location = New System.Drawing.Point(8, 176)
        Me.Label2036.Name = "Label2036"
        Me.Label2036.Size = New System.Drawing.Size(296, 24)
        Me.Label2036.Text = "揚水区間の土砂の平均粒径　　　　d (cm)"
        Me.Label2036.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2036
        '
        Me.TextBox2036.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2036.Location = New System.Drawing.Point(304, 176)
        Me.TextBox2036.Name = "TextBox2036"
        Me.TextBox2036.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2036.TabIndex = 29
        Me.TextBox2036.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2037
        '
        Me.Label2037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2037.Location = New System.Drawing.Point(8, 202)
        Me.Label2037.Name = "Label2037"
        Me.Label2037.Size = New System.Drawing.Size(296, 24)
        Me.Label2037.Text = "ｕc の算定（0：岩垣公式　1：入力）"
        Me.Label2037.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2037
        '
        Me.TextBox2037.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2037.Location = New System.Drawing.Point(304, 202)
        Me.TextBox2037.Name = "TextBox2037"
        Me.TextBox2037.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2037.TabIndex = 30
        Me.TextBox2037.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2050
        '
        Me.Label2050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2050.Location = New System.Drawing.Point(8, 228)
        Me.Label2050.Name = "Label2050"
        Me.Label2050.Size = New System.Drawing.Size(296, 24)
        Me.Label2050.Text = "掃流限界流速（入力時）　 ｕc (m/sec)"
        Me.Label2050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2050
        '
        Me.TextBox2050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2050.Location = New System.Drawing.Point(304, 228)
        Me.TextBox2050.Name = "TextBox2050"
        Me.TextBox2050.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2050.TabIndex = 31
        Me.TextBox2050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2051
        '
        Me.Label2051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2051.Location = New System.Drawing.Point(8, 254)
        Me.Label2051.Name = "Label2051"
        Me.Label2051.Size = New System.Drawing.Size(296, 24)
        Me.Label2051.Text = "深井戸構造図の長さ　　　　　　　Ls (m)"
        Me.Label2051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2051
        '
        Me.TextBox2051.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2051.Location = New System.Drawing.Point(304, 254)
        Me.TextBox2051.Name = "TextBox2051"
        Me.TextBox2051.Size = New System.Drawing.Size(88, 24)
        Me.TextBox2051.TabIndex = 32
        Me.TextBox2051.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2004
        '
        Me.GroupBox2004.Controls.Add(Me.Label2043)
        Me.GroupBox2004.Controls.Add(Me.TextBox2043)
        Me.GroupBox2004.Controls.Add(Me.Label2030)
        Me.GroupBox2004.Controls.Add(Me.TextBox2030)
        Me.GroupBox2004.Controls.Add(Me.Label2031)
        Me.GroupBox2004.Controls.Add(Me.TextBox2031)
        Me.GroupBox2004.Controls.Add(Me.Label2032)
        Me.GroupBox2004.Controls.Add(Me.TextBox2032)
        Me.GroupBox2004.Controls.Add(Me.Label2033)
        Me.GroupBox2004.Controls.Add(Me.TextBox2033)
        Me.GroupBox2004.Controls.Add(Me.Label2034)
        Me.GroupBox2004.Controls.Add(Me.TextBox2034)
        Me.GroupBox2004.Controls.Add(Me.Label2036)
        Me.GroupBox2004.Controls.Add(Me.TextBox2036)
        Me.GroupBox2004.Controls.Add(Me.Label2037)
        Me.GroupBox2004.Controls.Add(Me.TextBox2037)
        Me.GroupBox2004.Controls.Add(Me.Label2050)
        Me.GroupBox2004.Controls.Add(Me.TextBox2050)
        Me.GroupBox2004.Controls.Add(Me.Label2051)
        Me.GroupBox2004.Controls.Add(Me.TextBox2051)
        Me.GroupBox2004.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2004.Location = New System.Drawing.Point(416, 276)
        Me.GroupBox2004.Name = "GroupBox2004"
        Me.GroupBox2004.Size = New System.Drawing.Size(400, 288)
        Me.GroupBox2004.TabStop = False
        Me.GroupBox2004.Text = "スクリーン"
        '
        'Button2001
        '
        Me.Button2001.Location = New System.Drawing.Point(626, 574)
        Me.Button2001.Name = "Button2001"
        Me.Button2001.Size = New System.Drawing.Size(90, 30)
        Me.Button2001.TabIndex = 100
        Me.Button2001.Text = "OK"
        Me.Button2001.UseVisualStyleBackColor = True
        '
        'Button2002
        '
        Me.Button2002.Location = New System.Drawing.Point(726, 574)
        Me.Button2002.Name = "Button2002"
        Me.Button2002.Size = New System.Drawing.Size(90, 30)
        Me.Button2002.TabIndex = 101
        Me.Button2002.Text = "キャンセル"
        Me.Button2002.UseVisualStyleBackColor = True
        '
        'Form20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 614)
        Me.Controls.Add(Me.GroupBox2001)
        Me.Controls.Add(Me.GroupBox2003)
        Me.Controls.Add(Me.GroupBox2002)
        Me.Controls.Add(Me.GroupBox2004)
        Me.Controls.Add(Me.Button2001)
        Me.Controls.Add(Me.Button2002)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form20"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設備設計"
        Me.GroupBox2001.ResumeLayout(False)
        Me.GroupBox2003.ResumeLayout(False)
        Me.GroupBox2002.ResumeLayout(False)
        Me.GroupBox2004.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
