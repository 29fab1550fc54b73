<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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

    Friend WithEvents PictureBox401 As System.Windows.Forms.PictureBox
    Friend WithEvents Label410 As System.Windows.Forms.Label
    Friend WithEvents Label409 As System.Windows.Forms.Label
    Friend WithEvents Button402 As System.Windows.Forms.Button
    Friend WithEvents Button401 As System.Windows.Forms.Button
    Friend WithEvents Label406 As System.Windows.Forms.Label
    Friend WithEvents Label401 As System.Windows.Forms.Label
    Friend WithEvents Label404 As System.Windows.Forms.Label
    Friend WithEvents Label403 As System.Windows.Forms.Label
    Friend WithEvents Label402 As System.Windows.Forms.Label
    Friend WithEvents Label405 As System.Windows.Forms.Label
    Friend WithEvents Label407 As System.Windows.Forms.Label
    Friend WithEvents GroupBox401 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox404 As System.Windows.Forms.GroupBox
    Friend WithEvents Label514 As System.Windows.Forms.Label
    Friend WithEvents Label515 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.PictureBox401 = New System.Windows.Forms.PictureBox
        Me.Label410 = New System.Windows.Forms.Label
        Me.Label409 = New System.Windows.Forms.Label
        Me.Label408 = New System.Windows.Forms.Label
        Me.TextBox408 = New System.Windows.Forms.TextBox
        Me.TextBox409 = New System.Windows.Forms.TextBox
        Me.TextBox410 = New System.Windows.Forms.TextBox
        Me.Button402 = New System.Windows.Forms.Button
        Me.Button401 = New System.Windows.Forms.Button
        Me.TextBox403 = New System.Windows.Forms.TextBox
        Me.Label406 = New System.Windows.Forms.Label
        Me.Label401 = New System.Windows.Forms.Label
        Me.TextBox402 = New System.Windows.Forms.TextBox
        Me.Label404 = New System.Windows.Forms.Label
        Me.TextBox401 = New System.Windows.Forms.TextBox
        Me.Label403 = New System.Windows.Forms.Label
        Me.TextBox405 = New System.Windows.Forms.TextBox
        Me.TextBox406 = New System.Windows.Forms.TextBox
        Me.Label402 = New System.Windows.Forms.Label
        Me.TextBox407 = New System.Windows.Forms.TextBox
        Me.Label405 = New System.Windows.Forms.Label
        Me.Label407 = New System.Windows.Forms.Label
        Me.TextBox404 = New System.Windows.Forms.TextBox
        Me.GroupBox401 = New System.Windows.Forms.GroupBox
        Me.Radio402 = New System.Windows.Forms.RadioButton
        Me.Radio401 = New System.Windows.Forms.RadioButton
        Me.GroupBox404 = New System.Windows.Forms.GroupBox
        Me.Label514 = New System.Windows.Forms.Label
        Me.Label515 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox402 = New System.Windows.Forms.GroupBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        CType(Me.PictureBox401, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox401.SuspendLayout()
        Me.GroupBox404.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox402.SuspendLayout()
        Me.SuspendLayout()
        'PictureBox401
        Me.PictureBox401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PictureBox401.Location = New System.Drawing.Point(406, 12)
        Me.PictureBox401.Name = "PictureBox401"
        Me.PictureBox401.Size = New System.Drawing.Size(336, 244)
        Me.PictureBox401.TabIndex = 23
        Me.PictureBox401.TabStop = False
        'Label410
        Me.Label410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label410.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label410.Location = New System.Drawing.Point(8, 380)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(296, 24)
        Me.Label410.TabIndex = 22
        Me.Label410.Text = "揚水安全率                             ｆ"
        Me.Label410.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label409
        Me.Label409.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label409.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label409.Location = New System.Drawing.Point(8, 356)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(296, 24)
        Me.Label409.TabIndex = 21
        Me.Label409.Text = "貯留係数                               S"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label408
        Me.Label408.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label408.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label408.Location = New System.Drawing.Point(8, 332)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(296, 24)
        Me.Label408.TabIndex = 20
        Me.Label408.Text = "透水係数(加重平均値:層別データより)K(m/min)"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox408
        Me.TextBox408.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox408.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox408.Location = New System.Drawing.Point(304, 332)
        Me.TextBox408.Multiline = True
        Me.TextBox408.Name = "TextBox408"
        Me.TextBox408.ReadOnly = True
        Me.TextBox408.Size = New System.Drawing.Size(152, 24)
        Me.TextBox408.TabIndex = 8
        Me.TextBox408.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox409
        Me.TextBox409.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox409.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox409.Location = New System.Drawing.Point(304, 356)
        Me.TextBox409.Multiline = True
        Me.TextBox409.Name = "TextBox409"
        Me.TextBox409.Size = New System.Drawing.Size(152, 24)
        Me.TextBox409.TabIndex = 9
        Me.TextBox409.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox410
        Me.TextBox410.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox410.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox410.Location = New System.Drawing.Point(304, 380)
        Me.TextBox410.Multiline = True
        Me.TextBox410.Name = "TextBox410"
        Me.TextBox410.Size = New System.Drawing.Size(88, 24)
        Me.TextBox410.TabIndex = 10
        Me.TextBox410.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Button402
        Me.Button402.BackColor = System.Drawing.SystemColors.Control
        Me.Button402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button402.Location = New System.Drawing.Point(304, 49)
        Me.Button402.Name = "Button402"
        Me.Button402.Size = New System.Drawing.Size(88, 23)
        Me.Button402.TabIndex = 12
        Me.Button402.Text = "キャンセル"
        Me.Button402.UseVisualStyleBackColor = False
        'Button401
        Me.Button401.BackColor = System.Drawing.SystemColors.Control
        Me.Button401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button401.Location = New System.Drawing.Point(304, 17)
        Me.Button401.Name = "Button401"
        Me.Button401.Size = New System.Drawing.Size(88, 23)
        Me.Button401.TabIndex = 11
        Me.Button401.Text = "OK"
        Me.Button401.UseVisualStyleBackColor = False
        'TextBox403
        Me.TextBox403.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox403.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox403.Location = New System.Drawing.Point(304, 164)
        Me.TextBox403.Multiline = True
        Me.TextBox403.Name = "TextBox403"
        Me.TextBox403.ReadOnly = True
        Me.TextBox403.Size = New System.Drawing.Size(88, 24)
        Me.TextBox403.TabIndex = 3
        Me.TextBox403.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label406
        Me.Label406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label406.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label406.Location = New System.Drawing.Point(8, 284)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(296, 24)
        Me.Label406.TabIndex = 18
        Me.Label406.Text = "フィルター長(ウェル内への流入部分長さ)FL(m)"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label401
        Me.Label401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label401.Location = New System.Drawing.Point(8, 116)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(296, 24)
        Me.Label401.TabIndex = 13
        Me.Label401.Text = "地表面から初期水位までの深さ　 　     GL(m)"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox402
        Me.TextBox402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox402.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox402.Location = New System.Drawing.Point(304, 140)
        Me.TextBox402.Multiline = True
        Me.TextBox402.Name = "TextBox402"
        Me.TextBox402.ReadOnly = True
        Me.TextBox402.Size = New System.Drawing.Size(88, 24)
        Me.TextBox402.TabIndex = 2
        Me.TextBox402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label404
        Me.Label404.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label404.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label404.Location = New System.Drawing.Point(8, 188)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(296, 24)
        Me.Label404.TabIndex = 16
        Me.Label404.Text = "計画水位低下量  　　　　　　　　  　  S (m)"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox401
        Me.TextBox401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox401.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox401.Location = New System.Drawing.Point(304, 116)
        Me.TextBox401.Multiline = True
        Me.TextBox401.Name = "TextBox401"
        Me.TextBox401.Size = New System.Drawing.Size(88, 24)
        Me.TextBox401.TabIndex = 1
        Me.TextBox401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label403
        Me.Label403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label403.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label403.Location = New System.Drawing.Point(8, 164)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(296, 24)
        Me.Label403.TabIndex = 15
        Me.Label403.Text = "帯水層の厚さ　 　 　　　　    　  　　B (m)"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox405
        Me.TextBox405.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox405.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox405.Location = New System.Drawing.Point(304, 260)
        Me.TextBox405.Multiline = True
        Me.TextBox405.Name = "TextBox405"
        Me.TextBox405.Size = New System.Drawing.Size(88, 24)
        Me.TextBox405.TabIndex = 5
        Me.TextBox405.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox406
        Me.TextBox406.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox406.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox406.Location = New System.Drawing.Point(304, 284)
        Me.TextBox406.Multiline = True
        Me.TextBox406.Name = "TextBox406"
        Me.TextBox406.Size = New System.Drawing.Size(88, 24)
        Me.TextBox406.TabIndex = 6
        Me.TextBox406.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label402
        Me.Label402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label402.Location = New System.Drawing.Point(8, 140)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(296, 24)
        Me.Label402.TabIndex = 14
        Me.Label402.Text = "初期水位から帯水層下端までの深さ　    H (m)"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox407
        Me.TextBox407.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox407.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox407.Location = New System.Drawing.Point(304, 308)
        Me.TextBox407.Multiline = True
        Me.TextBox407.Name = "TextBox407"
        Me.TextBox407.Size = New System.Drawing.Size(88, 24)
        Me.TextBox407.TabIndex = 7
        Me.TextBox407.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label405
        Me.Label405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label405.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label405.Location = New System.Drawing.Point(8, 260)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(296, 24)
        Me.Label405.TabIndex = 17
        Me.Label405.Text = "井戸の半径　　　　　　　　　 　   　 ｒw(m)"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label407
        Me.Label407.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label407.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label407.Location = New System.Drawing.Point(8, 308)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(296, 24)
        Me.Label407.TabIndex = 19
        Me.Label407.Text = "井戸効率                         　　　ξ"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox404
        Me.TextBox404.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox404.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox404.Location = New System.Drawing.Point(304, 188)
        Me.TextBox404.Multiline = True
        Me.TextBox404.Name = "TextBox404"
        Me.TextBox404.Size = New System.Drawing.Size(88, 24)
        Me.TextBox404.TabIndex = 4
        Me.TextBox404.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'GroupBox401
        Me.GroupBox401.Controls.Add(Me.Radio402)
        Me.GroupBox401.Controls.Add(Me.Radio401)
        Me.GroupBox401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox401.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox401.Name = "GroupBox401"
        Me.GroupBox401.Size = New System.Drawing.Size(231, 64)
        Me.GroupBox401.TabIndex = 0
        Me.GroupBox401.TabStop = False
        Me.GroupBox401.Text = "地下水状態"
        'Radio402
        Me.Radio402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio402.Location = New System.Drawing.Point(16, 40)
        Me.Radio402.Name = "Radio402"
        Me.Radio402.Size = New System.Drawing.Size(209, 18)
        Me.Radio402.TabIndex = 1
        Me.Radio402.Text = "不圧地下水(基本データで選択)"
        Me.Radio402.UseWaitCursor = True
        'Radio401
        Me.Radio401.AutoCheck = False
        Me.Radio401.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Radio401.Location = New System.Drawing.Point(16, 16)
        Me.Radio401.Name = "Radio401"
        Me.Radio401.Size = New System.Drawing.Size(210, 16)
        Me.Radio401.TabIndex = 0
        Me.Radio401.Text = "被圧地下水(基本データで選択)"
        'GroupBox404
        Me.GroupBox404.Controls.Add(Me.Label514)
        Me.GroupBox404.Controls.Add(Me.Label515)
        Me.GroupBox404.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox404.Location = New System.Drawing.Point(463, 352)
        Me.GroupBox404.Name = "GroupBox404"
        Me.GroupBox404.Size = New System.Drawing.Size(278, 72)
        Me.GroupBox404.TabIndex = 29
        Me.GroupBox404.TabStop = False
        Me.GroupBox404.Text = "*参考：貯留係数の概略値"
        'Label514
        Me.Label514.Location = New System.Drawing.Point(16, 19)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(252, 23)
        Me.Label514.TabIndex = 0
        Me.Label514.Text = "被圧地下水の場合　S=0.005～0.0005"
        Me.Label514.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label515
        Me.Label515.Location = New System.Drawing.Point(16, 47)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(240, 16)
        Me.Label515.TabIndex = 1
        Me.Label515.Text = "不圧地下水の場合　S=0.1～0.3"
        Me.Label515.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(304, 499)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 224)
        Me.PictureBox1.TabIndex = 98
        Me.PictureBox1.TabStop = False
        'TextBox12
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox12.Location = New System.Drawing.Point(144, 667)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(136, 24)
        Me.TextBox12.TabIndex = 118
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox10
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox10.Location = New System.Drawing.Point(144, 643)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(136, 24)
        Me.TextBox10.TabIndex = 115
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label6
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(144, 523)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 24)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "透水係数　K(m/min)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label11
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 643)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 24)
        Me.Label11.TabIndex = 116
        Me.Label11.Text = "5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox3
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox3.Location = New System.Drawing.Point(56, 571)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(88, 24)
        Me.TextBox3.TabIndex = 105
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label10
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 619)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "4"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label7
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 547)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 22)
        Me.Label7.TabIndex = 104
        Me.Label7.Text = "1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox16
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox16.Location = New System.Drawing.Point(144, 715)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(136, 24)
        Me.TextBox16.TabIndex = 124
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox14
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox14.Location = New System.Drawing.Point(144, 691)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(136, 24)
        Me.TextBox14.TabIndex = 121
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox18
        Me.TextBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox18.Location = New System.Drawing.Point(144, 739)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(136, 24)
        Me.TextBox18.TabIndex = 127
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox2
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox2.Location = New System.Drawing.Point(144, 547)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(136, 24)
        Me.TextBox2.TabIndex = 100
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox20
        Me.TextBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox20.Location = New System.Drawing.Point(144, 763)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(136, 24)
        Me.TextBox20.TabIndex = 130
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox19
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox19.Location = New System.Drawing.Point(56, 763)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(88, 24)
        Me.TextBox19.TabIndex = 129
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label5
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(56, 523)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "層厚　h(m)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox7
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox7.Location = New System.Drawing.Point(56, 619)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(88, 24)
        Me.TextBox7.TabIndex = 111
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label17
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 714)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 24)
        Me.Label17.TabIndex = 125
        Me.Label17.Text = "8"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox13
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox13.Location = New System.Drawing.Point(56, 691)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(88, 24)
        Me.TextBox13.TabIndex = 120
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox15
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox15.Location = New System.Drawing.Point(56, 715)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(88, 24)
        Me.TextBox15.TabIndex = 123
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label12
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 665)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 24)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "6"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label19
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 762)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 24)
        Me.Label19.TabIndex = 131
        Me.Label19.Text = "10"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox9
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox9.Location = New System.Drawing.Point(56, 643)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(88, 24)
        Me.TextBox9.TabIndex = 114
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label8
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 570)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 24)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "2"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox1
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox1.Location = New System.Drawing.Point(56, 547)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1.TabIndex = 99
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox17
        Me.TextBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox17.Location = New System.Drawing.Point(56, 739)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(88, 24)
        Me.TextBox17.TabIndex = 126
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox11
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox11.Location = New System.Drawing.Point(56, 667)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(88, 24)
        Me.TextBox11.TabIndex = 117
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label9
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 595)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 24)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "3"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox8
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox8.Location = New System.Drawing.Point(144, 619)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(136, 24)
        Me.TextBox8.TabIndex = 112
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label4
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 523)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 24)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "層番号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label16
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 690)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 24)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "7"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox4
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox4.Location = New System.Drawing.Point(144, 571)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(136, 24)
        Me.TextBox4.TabIndex = 106
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox6
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox6.Location = New System.Drawing.Point(144, 595)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(136, 24)
        Me.TextBox6.TabIndex = 109
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label18
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 738)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 24)
        Me.Label18.TabIndex = 128
        Me.Label18.Text = "9"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TextBox5
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox5.Location = New System.Drawing.Point(56, 595)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(88, 24)
        Me.TextBox5.TabIndex = 108
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label2
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 499)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 24)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "各層別地質データ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label1
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(293, 767)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(448, 21)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "＊　被圧地下水層1層目の不透水層の透水係数は 0 で入力する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        'Label13
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(403, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(186, 24)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "注：平均透水係数について"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label14
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(296, 24)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "内水位以深の井戸の長さ　 　   　  　　t (m)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label15
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(293, 739)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(376, 16)
        Me.Label15.TabIndex = 133
        Me.Label15.Text = "＊　各層のデータは地表面より順番に入力する"
        'TextBox21
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(304, 237)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(88, 24)
        Me.TextBox21.TabIndex = 138
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox22
        Me.TextBox22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox22.Location = New System.Drawing.Point(12, 78)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(380, 32)
        Me.TextBox22.TabIndex = 139
        'Label3
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(403, 284)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(338, 48)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "被圧地下水の場合の平均透水係数の算定方法は基本データの算定方法に関わらず帯水層全体の平均とする"
        'Label20
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 212)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(296, 24)
        Me.Label20.TabIndex = 140
        Me.Label20.Text = "井戸の帯水層への貫入長 　　　　　  　 W (m)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox23
        Me.TextBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox23.Location = New System.Drawing.Point(304, 212)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(88, 24)
        Me.TextBox23.TabIndex = 141
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label21
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 452)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(296, 24)
        Me.Label21.TabIndex = 142
        Me.Label21.Text = "止水壁の透水係数                  Kw(m/min)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'GroupBox402
        Me.GroupBox402.Controls.Add(Me.TextBox26)
        Me.GroupBox402.Controls.Add(Me.Label23)
        Me.GroupBox402.Controls.Add(Me.TextBox25)
        Me.GroupBox402.Controls.Add(Me.Label22)
        Me.GroupBox402.Controls.Add(Me.TextBox24)
        Me.GroupBox402.Controls.Add(Me.Label21)
        Me.GroupBox402.Controls.Add(Me.TextBox23)
        Me.GroupBox402.Controls.Add(Me.Label20)
        Me.GroupBox402.Controls.Add(Me.Label3)
        Me.GroupBox402.Controls.Add(Me.TextBox22)
        Me.GroupBox402.Controls.Add(Me.TextBox21)
        Me.GroupBox402.Controls.Add(Me.Label15)
        Me.GroupBox402.Controls.Add(Me.Label14)
        Me.GroupBox402.Controls.Add(Me.Label13)
        Me.GroupBox402.Controls.Add(Me.Label1)
        Me.GroupBox402.Controls.Add(Me.Label2)
        Me.GroupBox402.Controls.Add(Me.TextBox5)
        Me.GroupBox402.Controls.Add(Me.Label18)
        Me.GroupBox402.Controls.Add(Me.TextBox6)
        Me.GroupBox402.Controls.Add(Me.TextBox4)
        Me.GroupBox402.Controls.Add(Me.Label16)
        Me.GroupBox402.Controls.Add(Me.Label4)
        Me.GroupBox402.Controls.Add(Me.TextBox8)
        Me.GroupBox402.Controls.Add(Me.Label9)
        Me.GroupBox402.Controls.Add(Me.TextBox11)
        Me.GroupBox402.Controls.Add(Me.TextBox17)
        Me.GroupBox402.Controls.Add(Me.TextBox1)
        Me.GroupBox402.Controls.Add(Me.Label8)
        Me.GroupBox402.Controls.Add(Me.TextBox9)
        Me.GroupBox402.Controls.Add(Me.Label19)
        Me.GroupBox402.Controls.Add(Me.Label12)
        Me.GroupBox402.Controls.Add(Me.TextBox15)
        Me.GroupBox402.Controls.Add(Me.TextBox13)
        Me.GroupBox402.Controls.Add(Me.Label17)
        Me.GroupBox402.Controls.Add(Me.TextBox7)
        Me.GroupBox402.Controls.Add(Me.Label5)
        Me.GroupBox402.Controls.Add(Me.TextBox19)
        Me.GroupBox402.Controls.Add(Me.TextBox20)
        Me.GroupBox402.Controls.Add(Me.TextBox2)
        Me.GroupBox402.Controls.Add(Me.TextBox18)
        Me.GroupBox402.Controls.Add(Me.TextBox14)
        Me.GroupBox402.Controls.Add(Me.TextBox16)
        Me.GroupBox402.Controls.Add(Me.Label7)
        Me.GroupBox402.Controls.Add(Me.Label10)
        Me.GroupBox402.Controls.Add(Me.TextBox3)
        Me.GroupBox402.Controls.Add(Me.Label11)
        Me.GroupBox402.Controls.Add(Me.Label6)
        Me.GroupBox402.Controls.Add(Me.TextBox10)
        Me.GroupBox402.Controls.Add(Me.TextBox12)
        Me.GroupBox402.Controls.Add(Me.PictureBox1)
        Me.GroupBox402.Controls.Add(Me.GroupBox404)
        Me.GroupBox402.Controls.Add(Me.GroupBox401)
        Me.GroupBox402.Controls.Add(Me.TextBox404)
        Me.GroupBox402.Controls.Add(Me.Label407)
        Me.GroupBox402.Controls.Add(Me.Label405)
        Me.GroupBox402.Controls.Add(Me.TextBox407)
        Me.GroupBox402.Controls.Add(Me.Label402)
        Me.GroupBox402.Controls.Add(Me.TextBox406)
        Me.GroupBox402.Controls.Add(Me.TextBox405)
        Me.GroupBox402.Controls.Add(Me.Label403)
        Me.GroupBox402.Controls.Add(Me.TextBox401)
        Me.GroupBox402.Controls.Add(Me.Label404)
        Me.GroupBox402.Controls.Add(Me.TextBox402)
        Me.GroupBox402.Controls.Add(Me.Label401)
        Me.GroupBox402.Controls.Add(Me.Label406)
        Me.GroupBox402.Controls.Add(Me.TextBox403)
        Me.GroupBox402.Controls.Add(Me.Button401)
        Me.GroupBox402.Controls.Add(Me.Button402)
        Me.GroupBox402.Controls.Add(Me.TextBox410)
        Me.GroupBox402.Controls.Add(Me.TextBox409)
        Me.GroupBox402.Controls.Add(Me.TextBox408)
        Me.GroupBox402.Controls.Add(Me.Label408)
        Me.GroupBox402.Controls.Add(Me.Label409)
        Me.GroupBox402.Controls.Add(Me.Label410)
        Me.GroupBox402.Controls.Add(Me.PictureBox401)
        Me.GroupBox402.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox402.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox402.Name = "GroupBox402"
        Me.GroupBox402.Size = New System.Drawing.Size(753, 797)
        Me.GroupBox402.TabIndex = 25
        Me.GroupBox402.TabStop = False
        'TextBox26
        Me.TextBox26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox26.Location = New System.Drawing.Point(304, 428)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(88, 24)
        Me.TextBox26.TabIndex = 147
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label23
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 428)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(296, 24)
        Me.Label23.TabIndex = 146
        Me.Label23.Text = "止水壁の深さ(地表から先端まで)　  　Lw (m)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox25
        Me.TextBox25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(304, 404)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(88, 24)
        Me.TextBox25.TabIndex = 145
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label22
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 404)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(296, 24)
        Me.Label22.TabIndex = 144
        Me.Label22.Text = "止水壁の厚さ　 　 　　　　    　  　ｄ (m)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TextBox24
        Me.TextBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox24.Location = New System.Drawing.Point(304, 453)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(152, 24)
        Me.TextBox24.TabIndex = 143
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Form4
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(768, 807)
        Me.Controls.Add(Me.GroupBox402)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地下水状態・定常状態 "
        CType(Me.PictureBox401, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox401.ResumeLayout(False)
        Me.GroupBox404.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox402.ResumeLayout(False)
        Me.GroupBox402.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
