<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form21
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

    Friend WithEvents Button2101 As System.Windows.Forms.Button
    Friend WithEvents Button2102 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2101 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2102 As System.Windows.Forms.Label
    Friend WithEvents TextBox2102 As System.Windows.Forms.TextBox
    Friend WithEvents Label2144 As System.Windows.Forms.Label
    Friend WithEvents TextBox2144 As System.Windows.Forms.TextBox
    Friend WithEvents Label2114 As System.Windows.Forms.Label
    Friend WithEvents Label2115 As System.Windows.Forms.Label
    Friend WithEvents TextBox2115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2120 As System.Windows.Forms.TextBox
    Friend WithEvents Label2116 As System.Windows.Forms.Label
    Friend WithEvents TextBox2116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2121 As System.Windows.Forms.TextBox
    Friend WithEvents Label2117 As System.Windows.Forms.Label
    Friend WithEvents TextBox2117 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2122 As System.Windows.Forms.TextBox
    Friend WithEvents Label2118 As System.Windows.Forms.Label
    Friend WithEvents TextBox2118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2123 As System.Windows.Forms.TextBox
    Friend WithEvents Label2119 As System.Windows.Forms.Label
    Friend WithEvents TextBox2119 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2124 As System.Windows.Forms.TextBox
    Friend WithEvents Label2125 As System.Windows.Forms.Label
    Friend WithEvents TextBox2125 As System.Windows.Forms.TextBox
    Friend WithEvents Label2126 As System.Windows.Forms.Label
    Friend WithEvents TextBox2126 As System.Windows.Forms.TextBox
    Friend WithEvents Label2128 As System.Windows.Forms.Label
    Friend WithEvents TextBox2128 As System.Windows.Forms.TextBox
    Friend WithEvents Label2197 As System.Windows.Forms.Label
    Friend WithEvents TextBox2197 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2102 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2101 As System.Windows.Forms.Label
    Friend WithEvents TextBox2101 As System.Windows.Forms.TextBox
    Friend WithEvents Label2135 As System.Windows.Forms.Label
    Friend WithEvents TextBox2135 As System.Windows.Forms.TextBox
    Friend WithEvents Label2150 As System.Windows.Forms.Label
    Friend WithEvents TextBox2150 As System.Windows.Forms.TextBox
    Friend WithEvents Label2198 As System.Windows.Forms.Label
    Friend WithEvents TextBox2198 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2103 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2140 As System.Windows.Forms.Label
    Friend WithEvents TextBox2140 As System.Windows.Forms.TextBox
    Friend WithEvents Label2153 As System.Windows.Forms.Label
    Friend WithEvents TextBox2153 As System.Windows.Forms.TextBox
    Friend WithEvents Label2199 As System.Windows.Forms.Label
    Friend WithEvents TextBox2199 As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2101 = New System.Windows.Forms.Button
        Me.Button2102 = New System.Windows.Forms.Button
        Me.GroupBox2101 = New System.Windows.Forms.GroupBox
        Me.Label2102 = New System.Windows.Forms.Label
        Me.TextBox2102 = New System.Windows.Forms.TextBox
        Me.Label2144 = New System.Windows.Forms.Label
        Me.TextBox2144 = New System.Windows.Forms.TextBox
        Me.Label2114 = New System.Windows.Forms.Label
        Me.Label2115 = New System.Windows.Forms.Label
        Me.TextBox2115 = New System.Windows.Forms.TextBox
        Me.TextBox2120 = New System.Windows.Forms.TextBox
        Me.Label2116 = New System.Windows.Forms.Label
        Me.TextBox2116 = New System.Windows.Forms.TextBox
        Me.TextBox2121 = New System.Windows.Forms.TextBox
        Me.Label2117 = New System.Windows.Forms.Label
        Me.TextBox2117 = New System.Windows.Forms.TextBox
        Me.TextBox2122 = New System.Windows.Forms.TextBox
        Me.Label2118 = New System.Windows.Forms.Label
        Me.TextBox2118 = New System.Windows.Forms.TextBox
        Me.TextBox2123 = New System.Windows.Forms.TextBox
        Me.Label2119 = New System.Windows.Forms.Label
        Me.TextBox2119 = New System.Windows.Forms.TextBox
        Me.TextBox2124 = New System.Windows.Forms.TextBox
        Me.Label2125 = New System.Windows.Forms.Label
        Me.TextBox2125 = New System.Windows.Forms.TextBox
        Me.Label2126 = New System.Windows.Forms.Label
        Me.TextBox2126 = New System.Windows.Forms.TextBox
        Me.Label2128 = New System.Windows.Forms.Label
        Me.TextBox2128 = New System.Windows.Forms.TextBox
        Me.Label2197 = New System.Windows.Forms.Label
        Me.TextBox2197 = New System.Windows.Forms.TextBox
        Me.GroupBox2102 = New System.Windows.Forms.GroupBox
        Me.Label2101 = New System.Windows.Forms.Label
        Me.TextBox2101 = New System.Windows.Forms.TextBox
        Me.Label2135 = New System.Windows.Forms.Label
        Me.TextBox2135 = New System.Windows.Forms.TextBox
        Me.Label2150 = New System.Windows.Forms.Label
        Me.TextBox2150 = New System.Windows.Forms.TextBox
        Me.Label2198 = New System.Windows.Forms.Label
        Me.TextBox2198 = New System.Windows.Forms.TextBox
        Me.GroupBox2103 = New System.Windows.Forms.GroupBox
        Me.Label2140 = New System.Windows.Forms.Label
        Me.TextBox2140 = New System.Windows.Forms.TextBox
        Me.Label2153 = New System.Windows.Forms.Label
        Me.TextBox2153 = New System.Windows.Forms.TextBox
        Me.Label2199 = New System.Windows.Forms.Label
        Me.TextBox2199 = New System.Windows.Forms.TextBox
        Me.GroupBox2101.SuspendLayout()
        Me.GroupBox2102.SuspendLayout()
        Me.GroupBox2103.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2102
        '
        Me.Label2102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2102.Location = New System.Drawing.Point(8, 20)
        Me.Label2102.Name = "Label2102"
        Me.Label2102.Size = New System.Drawing.Size(296, 24)
        Me.Label2102.Text = "管内流速　　　　　　　　　　 Ｖ (m/sec)"
        Me.Label2102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2102
        '
        Me.TextBox2102.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2102.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2102.Name = "TextBox2102"
        Me.TextBox2102.ReadOnly = True
        Me.TextBox2102.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2102.TabIndex = 1
        Me.TextBox2102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2144
        '
        Me.Label2144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2144.Location = New System.Drawing.Point(8, 46)
        Me.Label2144.Name = "Label2144"
        Me.Label2144.Size = New System.Drawing.Size(296, 24)
        Me.Label2144.Text = "直管の損失係数　　　　　　　　　　 ｆ0"
        Me.Label2144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2144
        '
        Me.TextBox2144.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2144.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2144.Name = "TextBox2144"
        Me.TextBox2144.ReadOnly = True
        Me.TextBox2144.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2144.TabIndex = 2
        Me.TextBox2144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2114
        '
        Me.Label2114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2114.Location = New System.Drawing.Point(8, 72)
        Me.Label2114.Name = "Label2114"
        Me.Label2114.Size = New System.Drawing.Size(392, 24)
        Me.Label2114.Text = "損失水頭 (m)　　　　　　　　　 hf　　　　 Hf"
        Me.Label2114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2115
        '
        Me.Label2115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2115.Location = New System.Drawing.Point(8, 98)
        Me.Label2115.Name = "Label2115"
        Me.Label2115.Size = New System.Drawing.Size(232, 24)
        Me.Label2115.Text = "直管（1m当り）　　hf0・Hf0"
        Me.Label2115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2115
        '
        Me.TextBox2115.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2115.Location = New System.Drawing.Point(240, 98)
        Me.TextBox2115.Name = "TextBox2115"
        Me.TextBox2115.ReadOnly = True
        Me.TextBox2115.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2115.TabIndex = 3
        Me.TextBox2115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2120
        '
        Me.TextBox2120.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2120.Location = New System.Drawing.Point(320, 98)
        Me.TextBox2120.Name = "TextBox2120"
        Me.TextBox2120.ReadOnly = True
        Me.TextBox2120.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2120.TabIndex = 4
        Me.TextBox2120.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2116
        '
        Me.Label2116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2116.Location = New System.Drawing.Point(8, 124)
        Me.Label2116.Name = "Label2116"
        Me.Label2116.Size = New System.Drawing.Size(232, 24)
        Me.Label2116.Text = "エルボ(90°)　　　hf1・Hf1"
        Me.Label2116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2116
        '
        Me.TextBox2116.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2116.Location = New System.Drawing.Point(240, 124)
        Me.TextBox2116.Name = "TextBox2116"
        Me.TextBox2116.ReadOnly = True
        Me.TextBox2116.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2116.TabIndex = 5
        Me.TextBox2116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2121
        '
        Me.TextBox2121.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2121.Location = New System.Drawing.Point(320, 124)
        Me.TextBox2121.Name = "TextBox2121"
        Me.TextBox2121.ReadOnly = True
        Me.TextBox2121.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2121.TabIndex = 6
        Me.TextBox2121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2117
        '
        Me.Label2117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2117.Location = New System.Drawing.Point(8, 150)
        Me.Label2117.Name = "Label2117"
        Me.Label2117.Size = New System.Drawing.Size(232, 24)
        Me.Label2117.Text = "エルボ(45°)　　　hf2・Hf2"
        Me.Label2117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2117
        '
        Me.TextBox2117.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2117.Location = New System.Drawing.Point(240, 150)
        Me.TextBox2117.Name = "TextBox2117"
        Me.TextBox2117.ReadOnly = True
        Me.TextBox2117.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2117.TabIndex = 7
        Me.TextBox2117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2122
        '
        Me.TextBox2122.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2122.Location = New System.Drawing.Point(320, 150)
        Me.TextBox2122.Name = "TextBox2122"
        Me.TextBox2122.ReadOnly = True
        Me.TextBox2122.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2122.TabIndex = 8
        Me.TextBox2122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2118
        '
        Me.Label2118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2118.Location = New System.Drawing.Point(8, 176)
        Me.Label2118.Name = "Label2118"
        Me.Label2118.Size = New System.Drawing.Size(232, 24)
        Me.Label2118.Text = "スリース弁　　　　hf3・Hf3"
        Me.Label2118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2118
        '
        Me.TextBox2118.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2118.Location = New System.Drawing.Point(240, 176)
        Me.TextBox2118.Name = "TextBox2118"
        Me.TextBox2118.ReadOnly = True
        Me.TextBox2118.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2118.TabIndex = 9
        Me.TextBox2118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2123
        '
        Me.TextBox2123.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2123.Location = New System.Drawing.Point(320, 176)
        Me.TextBox2123.Name = "TextBox2123"
        Me.TextBox2123.ReadOnly = True
        Me.TextBox2123.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2123.TabIndex = 10
        Me.TextBox2123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2119
        '
        Me.Label2119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2119.Location = New System.Drawing.Point(8, 202)
        Me.Label2119.Name = "Label2119"
        Me.Label2119.Size = New System.Drawing.Size(232, 24)
        Me.Label2119.Text = "チャッキ弁　　　　hf4・Hf4"
        Me.Label2119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2119
        '
        Me.TextBox2119.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2119.Location = New System.Drawing.Point(240, 202)
        Me.TextBox2119.Name = "TextBox2119"
        Me.TextBox2119.ReadOnly = True
        Me.TextBox2119.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2119.TabIndex = 11
        Me.TextBox2119.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2124
        '
        Me.TextBox2124.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2124.Location = New System.Drawing.Point(320, 202)
        Me.TextBox2124.Name = "TextBox2124"
        Me.TextBox2124.ReadOnly = True
        Me.TextBox2124.Size = New System.Drawing.Size(80, 24)
        Me.TextBox2124.TabIndex = 12
        Me.TextBox2124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2125
        '
        Me.Label2125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2125.Location = New System.Drawing.Point(8, 228)
        Me.Label2125.Name = "Label2125"
        Me.Label2125.Size = New System.Drawing.Size(296, 24)
        Me.Label2125.Text = "損失水頭の合計　　　　　　　　ΣHf (m)"
        Me.Label2125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2125
        '
        Me.TextBox2125.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2125.Location = New System.Drawing.Point(304, 228)
        Me.TextBox2125.Name = "TextBox2125"
        Me.TextBox2125.ReadOnly = True
        Me.TextBox2125.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2125.TabIndex = 13
        Me.TextBox2125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2126
        '
        Me.Label2126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2126.Location = New System.Drawing.Point(8, 254)
        Me.Label2126.Name = "Label2126"
        Me.Label2126.Size = New System.Drawing.Size(296, 24)
        Me.Label2126.Text = "揚排水管路の実揚程　　　　　　　 Ｈ (m)"
        Me.Label2126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2126
        '
        Me.TextBox2126.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2126.Location = New System.Drawing.Point(304, 254)
        Me.TextBox2126.Name = "TextBox2126"
        Me.TextBox2126.ReadOnly = True
        Me.TextBox2126.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2126.TabIndex = 14
        Me.TextBox2126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2128
        '
        Me.Label2128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2128.Location = New System.Drawing.Point(8, 280)
        Me.Label2128.Name = "Label2128"
        Me.Label2128.Size = New System.Drawing.Size(296, 24)
        Me.Label2128.Text = "使用揚水ポンプの揚程　　　　　　Hp (m)"
        Me.Label2128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2128
        '
        Me.TextBox2128.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2128.Location = New System.Drawing.Point(304, 280)
        Me.TextBox2128.Name = "TextBox2128"
        Me.TextBox2128.ReadOnly = True
        Me.TextBox2128.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2128.TabIndex = 15
        Me.TextBox2128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2197
        '
        Me.Label2197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2197.Location = New System.Drawing.Point(8, 306)
        Me.Label2197.Name = "Label2197"
        Me.Label2197.Size = New System.Drawing.Size(296, 24)
        Me.Label2197.Text = "判定（Ｈ ≦ Hp）"
        Me.Label2197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2197
        '
        Me.TextBox2197.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2197.Location = New System.Drawing.Point(304, 306)
        Me.TextBox2197.Name = "TextBox2197"
        Me.TextBox2197.ReadOnly = True
        Me.TextBox2197.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2197.TabIndex = 16
        Me.TextBox2197.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2101
        '
        Me.GroupBox2101.Controls.Add(Me.Label2102)
        Me.GroupBox2101.Controls.Add(Me.TextBox2102)
        Me.GroupBox2101.Controls.Add(Me.Label2144)
        Me.GroupBox2101.Controls.Add(Me.TextBox2144)
        Me.GroupBox2101.Controls.Add(Me.Label2114)
        Me.GroupBox2101.Controls.Add(Me.Label2115)
        Me.GroupBox2101.Controls.Add(Me.TextBox2115)
        Me.GroupBox2101.Controls.Add(Me.TextBox2120)
        Me.GroupBox2101.Controls.Add(Me.Label2116)
        Me.GroupBox2101.Controls.Add(Me.TextBox2116)
        Me.GroupBox2101.Controls.Add(Me.TextBox2121)
        Me.GroupBox2101.Controls.Add(Me.Label2117)
        Me.GroupBox2101.Controls.Add(Me.TextBox2117)
        Me.GroupBox2101.Controls.Add(Me.TextBox2122)
        Me.GroupBox2101.Controls.Add(Me.Label2118)
        Me.GroupBox2101.Controls.Add(Me.TextBox2118)
        Me.GroupBox2101.Controls.Add(Me.TextBox2123)
        Me.GroupBox2101.Controls.Add(Me.Label2119)
        Me.GroupBox2101.Controls.Add(Me.TextBox2119)
        Me.GroupBox2101.Controls.Add(Me.TextBox2124)
        Me.GroupBox2101.Controls.Add(Me.Label2125)
        Me.GroupBox2101.Controls.Add(Me.TextBox2125)
        Me.GroupBox2101.Controls.Add(Me.Label2126)
        Me.GroupBox2101.Controls.Add(Me.TextBox2126)
        Me.GroupBox2101.Controls.Add(Me.Label2128)
        Me.GroupBox2101.Controls.Add(Me.TextBox2128)
        Me.GroupBox2101.Controls.Add(Me.Label2197)
        Me.GroupBox2101.Controls.Add(Me.TextBox2197)
        Me.GroupBox2101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2101.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2101.Name = "GroupBox2101"
        Me.GroupBox2101.Size = New System.Drawing.Size(408, 340)
        Me.GroupBox2101.TabStop = False
        Me.GroupBox2101.Text = "揚水ポンプ揚程の照査"
        '
        'Label2101
        '
        Me.Label2101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2101.Location = New System.Drawing.Point(8, 20)
        Me.Label2101.Name = "Label2101"
        Me.Label2101.Size = New System.Drawing.Size(296, 24)
        Me.Label2101.Text = "スクリーンの流入面積　　　　　 Ａ (m2)"
        Me.Label2101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2101
        '
        Me.TextBox2101.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2101.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2101.Name = "TextBox2101"
        Me.TextBox2101.ReadOnly = True
        Me.TextBox2101.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2101.TabIndex = 17
        Me.TextBox2101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2135
        '
        Me.Label2135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2135.Location = New System.Drawing.Point(8, 46)
        Me.Label2135.Name = "Label2135"
        Me.Label2135.Size = New System.Drawing.Size(296, 24)
        Me.Label2135.Text = "スクリーンの流入速度　　　　Ｖ (m/sec)"
        Me.Label2135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2135
        '
        Me.TextBox2135.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2135.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2135.Name = "TextBox2135"
        Me.TextBox2135.ReadOnly = True
        Me.TextBox2135.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2135.TabIndex = 18
        Me.TextBox2135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2150
        '
        Me.Label2150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2150.Location = New System.Drawing.Point(8, 72)
        Me.Label2150.Name = "Label2150"
        Me.Label2150.Size = New System.Drawing.Size(296, 24)
        Me.Label2150.Text = "掃流限界流速　　　　　　　 ｕc (m/sec)"
        Me.Label2150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2150
        '
        Me.TextBox2150.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2150.Location = New System.Drawing.Point(304, 72)
        Me.TextBox2150.Name = "TextBox2150"
        Me.TextBox2150.ReadOnly = True
        Me.TextBox2150.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2150.TabIndex = 19
        Me.TextBox2150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2198
        '
        Me.Label2198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2198.Location = New System.Drawing.Point(8, 98)
        Me.Label2198.Name = "Label2198"
        Me.Label2198.Size = New System.Drawing.Size(296, 24)
        Me.Label2198.Text = "判定（Ｖ ≦ ｕc）"
        Me.Label2198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2198
        '
        Me.TextBox2198.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2198.Location = New System.Drawing.Point(304, 98)
        Me.TextBox2198.Name = "TextBox2198"
        Me.TextBox2198.ReadOnly = True
        Me.TextBox2198.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2198.TabIndex = 20
        Me.TextBox2198.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2102
        '
        Me.GroupBox2102.Controls.Add(Me.Label2101)
        Me.GroupBox2102.Controls.Add(Me.TextBox2101)
        Me.GroupBox2102.Controls.Add(Me.Label2135)
        Me.GroupBox2102.Controls.Add(Me.TextBox2135)
        Me.GroupBox2102.Controls.Add(Me.Label2150)
        Me.GroupBox2102.Controls.Add(Me.TextBox2150)
        Me.GroupBox2102.Controls.Add(Me.Label2198)
        Me.GroupBox2102.Controls.Add(Me.TextBox2198)
        Me.GroupBox2102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2102.Location = New System.Drawing.Point(424, 8)
        Me.GroupBox2102.Name = "GroupBox2102"
        Me.GroupBox2102.Size = New System.Drawing.Size(408, 132)
        Me.GroupBox2102.TabStop = False
        Me.GroupBox2102.Text = "スクリーンの流入速度"
        '
        'Label2140
        '
        Me.Label2140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2140.Location = New System.Drawing.Point(8, 20)
        Me.Label2140.Name = "Label2140"
        Me.Label2140.Size = New System.Drawing.Size(296, 24)
        Me.Label2140.Text = "スクリーンの可能揚水量　 Qp (m3/min)"
        Me.Label2140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2140
        '
        Me.TextBox2140.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2140.Location = New System.Drawing.Point(304, 20)
        Me.TextBox2140.Name = "TextBox2140"
        Me.TextBox2140.ReadOnly = True
        Me.TextBox2140.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2140.TabIndex = 21
        Me.TextBox2140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2153
        '
        Me.Label2153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2153.Location = New System.Drawing.Point(8, 46)
        Me.Label2153.Name = "Label2153"
        Me.Label2153.Size = New System.Drawing.Size(296, 24)
        Me.Label2153.Text = "設計必要揚水量　　　　　 qb (m3/min)"
        Me.Label2153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2153
        '
        Me.TextBox2153.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2153.Location = New System.Drawing.Point(304, 46)
        Me.TextBox2153.Name = "TextBox2153"
        Me.TextBox2153.ReadOnly = True
        Me.TextBox2153.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2153.TabIndex = 22
        Me.TextBox2153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2199
        '
        Me.Label2199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2199.Location = New System.Drawing.Point(8, 72)
        Me.Label2199.Name = "Label2199"
        Me.Label2199.Size = New System.Drawing.Size(296, 24)
        Me.Label2199.Text = "判定（Qp ＞ qb）"
        Me.Label2199.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2199
        '
        Me.TextBox2199.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2199.Location = New System.Drawing.Point(304, 72)
        Me.TextBox2199.Name = "TextBox2199"
        Me.TextBox2199.ReadOnly = True
        Me.TextBox2199.Size = New System.Drawing.Size(96, 24)
        Me.TextBox2199.TabIndex = 23
        Me.TextBox2199.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2103
        '
        Me.GroupBox2103.Controls.Add(Me.Label2140)
        Me.GroupBox2103.Controls.Add(Me.TextBox2140)
        Me.GroupBox2103.Controls.Add(Me.Label2153)
        Me.GroupBox2103.Controls.Add(Me.TextBox2153)
        Me.GroupBox2103.Controls.Add(Me.Label2199)
        Me.GroupBox2103.Controls.Add(Me.TextBox2199)
        Me.GroupBox2103.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2103.Location = New System.Drawing.Point(424, 150)
        Me.GroupBox2103.Name = "GroupBox2103"
        Me.GroupBox2103.Size = New System.Drawing.Size(408, 106)
        Me.GroupBox2103.TabStop = False
        Me.GroupBox2103.Text = "スクリーンの揚水量"
        '
        'Button2101
        '
        Me.Button2101.Location = New System.Drawing.Point(642, 372)
        Me.Button2101.Name = "Button2101"
        Me.Button2101.Size = New System.Drawing.Size(90, 30)
        Me.Button2101.TabIndex = 100
        Me.Button2101.Text = "OK"
        Me.Button2101.UseVisualStyleBackColor = True
        '
        'Button2102
        '
        Me.Button2102.Location = New System.Drawing.Point(742, 372)
        Me.Button2102.Name = "Button2102"
        Me.Button2102.Size = New System.Drawing.Size(90, 30)
        Me.Button2102.TabIndex = 101
        Me.Button2102.Text = "キャンセル"
        Me.Button2102.UseVisualStyleBackColor = True
        '
        'Form21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 412)
        Me.Controls.Add(Me.GroupBox2101)
        Me.Controls.Add(Me.GroupBox2102)
        Me.Controls.Add(Me.GroupBox2103)
        Me.Controls.Add(Me.Button2101)
        Me.Controls.Add(Me.Button2102)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form21"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設備の設計"
        Me.GroupBox2101.ResumeLayout(False)
        Me.GroupBox2102.ResumeLayout(False)
        Me.GroupBox2103.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
