<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

    Friend WithEvents GroupBox301 As System.Windows.Forms.GroupBox
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents ComboBox301 As System.Windows.Forms.ComboBox
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents TextBox301 As System.Windows.Forms.TextBox
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents TextBox302 As System.Windows.Forms.TextBox
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents TextBox303 As System.Windows.Forms.TextBox
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents TextBox304 As System.Windows.Forms.TextBox
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents TextBox305 As System.Windows.Forms.TextBox
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents TextBox306 As System.Windows.Forms.TextBox
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents TextBox307 As System.Windows.Forms.TextBox
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents TextBox308 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox302 As System.Windows.Forms.GroupBox
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents Label311 As System.Windows.Forms.Label
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents TextBox311 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox331 As System.Windows.Forms.TextBox
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents TextBox312 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox332 As System.Windows.Forms.TextBox
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents TextBox313 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox333 As System.Windows.Forms.TextBox
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents TextBox314 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox334 As System.Windows.Forms.TextBox
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents TextBox315 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox335 As System.Windows.Forms.TextBox
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents TextBox316 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox336 As System.Windows.Forms.TextBox
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents TextBox317 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox337 As System.Windows.Forms.TextBox
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents TextBox318 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox338 As System.Windows.Forms.TextBox
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents TextBox319 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox339 As System.Windows.Forms.TextBox
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents TextBox320 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox340 As System.Windows.Forms.TextBox
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents TextBox321 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox341 As System.Windows.Forms.TextBox
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents TextBox322 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox342 As System.Windows.Forms.TextBox
    Friend WithEvents Button301 As System.Windows.Forms.Button
    Friend WithEvents Button302 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox301 = New System.Windows.Forms.GroupBox
        Me.Label301 = New System.Windows.Forms.Label
        Me.ComboBox301 = New System.Windows.Forms.ComboBox
        Me.Label302 = New System.Windows.Forms.Label
        Me.TextBox301 = New System.Windows.Forms.TextBox
        Me.Label303 = New System.Windows.Forms.Label
        Me.TextBox302 = New System.Windows.Forms.TextBox
        Me.Label304 = New System.Windows.Forms.Label
        Me.TextBox303 = New System.Windows.Forms.TextBox
        Me.Label305 = New System.Windows.Forms.Label
        Me.TextBox304 = New System.Windows.Forms.TextBox
        Me.Label306 = New System.Windows.Forms.Label
        Me.TextBox305 = New System.Windows.Forms.TextBox
        Me.Label307 = New System.Windows.Forms.Label
        Me.TextBox306 = New System.Windows.Forms.TextBox
        Me.Label308 = New System.Windows.Forms.Label
        Me.TextBox307 = New System.Windows.Forms.TextBox
        Me.Label309 = New System.Windows.Forms.Label
        Me.TextBox308 = New System.Windows.Forms.TextBox
        Me.GroupBox302 = New System.Windows.Forms.GroupBox
        Me.Label310 = New System.Windows.Forms.Label
        Me.Label311 = New System.Windows.Forms.Label
        Me.Label312 = New System.Windows.Forms.Label
        Me.Label313 = New System.Windows.Forms.Label
        Me.TextBox311 = New System.Windows.Forms.TextBox
        Me.TextBox331 = New System.Windows.Forms.TextBox
        Me.Label314 = New System.Windows.Forms.Label
        Me.TextBox312 = New System.Windows.Forms.TextBox
        Me.TextBox332 = New System.Windows.Forms.TextBox
        Me.Label315 = New System.Windows.Forms.Label
        Me.TextBox313 = New System.Windows.Forms.TextBox
        Me.TextBox333 = New System.Windows.Forms.TextBox
        Me.Label316 = New System.Windows.Forms.Label
        Me.TextBox314 = New System.Windows.Forms.TextBox
        Me.TextBox334 = New System.Windows.Forms.TextBox
        Me.Label317 = New System.Windows.Forms.Label
        Me.TextBox315 = New System.Windows.Forms.TextBox
        Me.TextBox335 = New System.Windows.Forms.TextBox
        Me.Label318 = New System.Windows.Forms.Label
        Me.TextBox316 = New System.Windows.Forms.TextBox
        Me.TextBox336 = New System.Windows.Forms.TextBox
        Me.Label319 = New System.Windows.Forms.Label
        Me.TextBox317 = New System.Windows.Forms.TextBox
        Me.TextBox337 = New System.Windows.Forms.TextBox
        Me.Label320 = New System.Windows.Forms.Label
        Me.TextBox318 = New System.Windows.Forms.TextBox
        Me.TextBox338 = New System.Windows.Forms.TextBox
        Me.Label321 = New System.Windows.Forms.Label
        Me.TextBox319 = New System.Windows.Forms.TextBox
        Me.TextBox339 = New System.Windows.Forms.TextBox
        Me.Label322 = New System.Windows.Forms.Label
        Me.TextBox320 = New System.Windows.Forms.TextBox
        Me.TextBox340 = New System.Windows.Forms.TextBox
        Me.Label323 = New System.Windows.Forms.Label
        Me.TextBox321 = New System.Windows.Forms.TextBox
        Me.TextBox341 = New System.Windows.Forms.TextBox
        Me.Label324 = New System.Windows.Forms.Label
        Me.TextBox322 = New System.Windows.Forms.TextBox
        Me.TextBox342 = New System.Windows.Forms.TextBox
        Me.Button301 = New System.Windows.Forms.Button
        Me.Button302 = New System.Windows.Forms.Button
        Me.GroupBox301.SuspendLayout()
        Me.GroupBox302.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox301
        '
        Me.GroupBox301.Controls.Add(Me.TextBox308)
        Me.GroupBox301.Controls.Add(Me.Label309)
        Me.GroupBox301.Controls.Add(Me.TextBox307)
        Me.GroupBox301.Controls.Add(Me.Label308)
        Me.GroupBox301.Controls.Add(Me.TextBox306)
        Me.GroupBox301.Controls.Add(Me.Label307)
        Me.GroupBox301.Controls.Add(Me.TextBox305)
        Me.GroupBox301.Controls.Add(Me.Label306)
        Me.GroupBox301.Controls.Add(Me.TextBox304)
        Me.GroupBox301.Controls.Add(Me.Label305)
        Me.GroupBox301.Controls.Add(Me.TextBox303)
        Me.GroupBox301.Controls.Add(Me.Label304)
        Me.GroupBox301.Controls.Add(Me.TextBox302)
        Me.GroupBox301.Controls.Add(Me.Label303)
        Me.GroupBox301.Controls.Add(Me.TextBox301)
        Me.GroupBox301.Controls.Add(Me.Label302)
        Me.GroupBox301.Controls.Add(Me.ComboBox301)
        Me.GroupBox301.Controls.Add(Me.Label301)
        Me.GroupBox301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox301.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox301.Name = "GroupBox301"
        Me.GroupBox301.Size = New System.Drawing.Size(330, 320)
        Me.GroupBox301.TabIndex = 0
        Me.GroupBox301.TabStop = False
        Me.GroupBox301.Text = "仮想井戸半径"
        '
        'Label301
        '
        Me.Label301.Text = "仮想井戸半径の算定方法"
        Me.Label301.Location = New System.Drawing.Point(12, 24)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(300, 20)
        Me.Label301.TabIndex = 1
        '
        'ComboBox301
        '
        Me.ComboBox301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox301.FormattingEnabled = True
        Me.ComboBox301.Items.AddRange(New Object() {"入力値を用いる", "面積から計算する　ｒ＝√(Ａ／π)", "周長から計算する　ｒ＝Ｕ／２π", "面積又は周長の大きい方から計算する"})
        Me.ComboBox301.Location = New System.Drawing.Point(12, 52)
        Me.ComboBox301.Name = "ComboBox301"
        Me.ComboBox301.Size = New System.Drawing.Size(306, 20)
        Me.ComboBox301.TabIndex = 2
        '
        'Label302
        '
        Me.Label302.Text = "仮想井戸半径　ｒ (m)"
        Me.Label302.Location = New System.Drawing.Point(12, 80)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(180, 20)
        Me.Label302.TabIndex = 3
        '
        'TextBox301
        '
        Me.TextBox301.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox301.Location = New System.Drawing.Point(196, 80)
        Me.TextBox301.Name = "TextBox301"
        Me.TextBox301.Size = New System.Drawing.Size(122, 19)
        Me.TextBox301.TabIndex = 4
        '
        'Label303
        '
        Me.Label303.Text = "面積　Ａ (㎡)"
        Me.Label303.Location = New System.Drawing.Point(12, 108)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(180, 20)
        Me.Label303.TabIndex = 5
        '
        'TextBox302
        '
        Me.TextBox302.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox302.ReadOnly = True
        Me.TextBox302.Location = New System.Drawing.Point(196, 108)
        Me.TextBox302.Name = "TextBox302"
        Me.TextBox302.Size = New System.Drawing.Size(122, 19)
        Me.TextBox302.TabIndex = 6
        '
        'Label304
        '
        Me.Label304.Text = "周長　Ｕ (m)"
        Me.Label304.Location = New System.Drawing.Point(12, 136)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(180, 20)
        Me.Label304.TabIndex = 7
        '
        'TextBox303
        '
        Me.TextBox303.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox303.ReadOnly = True
        Me.TextBox303.Location = New System.Drawing.Point(196, 136)
        Me.TextBox303.Name = "TextBox303"
        Me.TextBox303.Size = New System.Drawing.Size(122, 19)
        Me.TextBox303.TabIndex = 8
        '
        'Label305
        '
        Me.Label305.Text = "ｒ＝√(Ａ／π) (m)"
        Me.Label305.Location = New System.Drawing.Point(12, 164)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(180, 20)
        Me.Label305.TabIndex = 9
        '
        'TextBox304
        '
        Me.TextBox304.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox304.ReadOnly = True
        Me.TextBox304.Location = New System.Drawing.Point(196, 164)
        Me.TextBox304.Name = "TextBox304"
        Me.TextBox304.Size = New System.Drawing.Size(122, 19)
        Me.TextBox304.TabIndex = 10
        '
        'Label306
        '
        Me.Label306.Text = "ｒ＝Ｕ／２π (m)"
        Me.Label306.Location = New System.Drawing.Point(12, 192)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(180, 20)
        Me.Label306.TabIndex = 11
        '
        'TextBox305
        '
        Me.TextBox305.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox305.ReadOnly = True
        Me.TextBox305.Location = New System.Drawing.Point(196, 192)
        Me.TextBox305.Name = "TextBox305"
        Me.TextBox305.Size = New System.Drawing.Size(122, 19)
        Me.TextBox305.TabIndex = 12
        '
        'Label307
        '
        Me.Label307.Text = "採用仮想井戸半径　ｒ (m)"
        Me.Label307.Location = New System.Drawing.Point(12, 220)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(180, 20)
        Me.Label307.TabIndex = 13
        '
        'TextBox306
        '
        Me.TextBox306.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox306.ReadOnly = True
        Me.TextBox306.Location = New System.Drawing.Point(196, 220)
        Me.TextBox306.Name = "TextBox306"
        Me.TextBox306.Size = New System.Drawing.Size(122, 19)
        Me.TextBox306.TabIndex = 14
        '
        'Label308
        '
        Me.Label308.Text = "図心　Ｘ (m)"
        Me.Label308.Location = New System.Drawing.Point(12, 248)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(180, 20)
        Me.Label308.TabIndex = 15
        '
        'TextBox307
        '
        Me.TextBox307.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox307.ReadOnly = True
        Me.TextBox307.Location = New System.Drawing.Point(196, 248)
        Me.TextBox307.Name = "TextBox307"
        Me.TextBox307.Size = New System.Drawing.Size(122, 19)
        Me.TextBox307.TabIndex = 16
        '
        'Label309
        '
        Me.Label309.Text = "図心　Ｙ (m)"
        Me.Label309.Location = New System.Drawing.Point(12, 276)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(180, 20)
        Me.Label309.TabIndex = 17
        '
        'TextBox308
        '
        Me.TextBox308.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox308.ReadOnly = True
        Me.TextBox308.Location = New System.Drawing.Point(196, 276)
        Me.TextBox308.Name = "TextBox308"
        Me.TextBox308.Size = New System.Drawing.Size(122, 19)
        Me.TextBox308.TabIndex = 18
        '
        'GroupBox302
        '
        Me.GroupBox302.Controls.Add(Me.TextBox342)
        Me.GroupBox302.Controls.Add(Me.TextBox322)
        Me.GroupBox302.Controls.Add(Me.Label324)
        Me.GroupBox302.Controls.Add(Me.TextBox341)
        Me.GroupBox302.Controls.Add(Me.TextBox321)
        Me.GroupBox302.Controls.Add(Me.Label323)
        Me.GroupBox302.Controls.Add(Me.TextBox340)
        Me.GroupBox302.Controls.Add(Me.TextBox320)
        Me.GroupBox302.Controls.Add(Me.Label322)
        Me.GroupBox302.Controls.Add(Me.TextBox339)
        Me.GroupBox302.Controls.Add(Me.TextBox319)
        Me.GroupBox302.Controls.Add(Me.Label321)
        Me.GroupBox302.Controls.Add(Me.TextBox338)
        Me.GroupBox302.Controls.Add(Me.TextBox318)
        Me.GroupBox302.Controls.Add(Me.Label320)
        Me.GroupBox302.Controls.Add(Me.TextBox337)
        Me.GroupBox302.Controls.Add(Me.TextBox317)
        Me.GroupBox302.Controls.Add(Me.Label319)
        Me.GroupBox302.Controls.Add(Me.TextBox336)
        Me.GroupBox302.Controls.Add(Me.TextBox316)
        Me.GroupBox302.Controls.Add(Me.Label318)
        Me.GroupBox302.Controls.Add(Me.TextBox335)
        Me.GroupBox302.Controls.Add(Me.TextBox315)
        Me.GroupBox302.Controls.Add(Me.Label317)
        Me.GroupBox302.Controls.Add(Me.TextBox334)
        Me.GroupBox302.Controls.Add(Me.TextBox314)
        Me.GroupBox302.Controls.Add(Me.Label316)
        Me.GroupBox302.Controls.Add(Me.TextBox333)
        Me.GroupBox302.Controls.Add(Me.TextBox313)
        Me.GroupBox302.Controls.Add(Me.Label315)
        Me.GroupBox302.Controls.Add(Me.TextBox332)
        Me.GroupBox302.Controls.Add(Me.TextBox312)
        Me.GroupBox302.Controls.Add(Me.Label314)
        Me.GroupBox302.Controls.Add(Me.TextBox331)
        Me.GroupBox302.Controls.Add(Me.TextBox311)
        Me.GroupBox302.Controls.Add(Me.Label313)
        Me.GroupBox302.Controls.Add(Me.Label312)
        Me.GroupBox302.Controls.Add(Me.Label311)
        Me.GroupBox302.Controls.Add(Me.Label310)
        Me.GroupBox302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox302.Location = New System.Drawing.Point(354, 12)
        Me.GroupBox302.Name = "GroupBox302"
        Me.GroupBox302.Size = New System.Drawing.Size(242, 390)
        Me.GroupBox302.TabIndex = 19
        Me.GroupBox302.TabStop = False
        Me.GroupBox302.Text = "形状範囲の座標(m)"
        '
        'Label310
        '
        Me.Label310.Text = "番号"
        Me.Label310.Location = New System.Drawing.Point(12, 20)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(40, 20)
        Me.Label310.TabIndex = 20
        '
        'Label311
        '
        Me.Label311.Text = "Ｘ座標(m)"
        Me.Label311.Location = New System.Drawing.Point(60, 20)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(80, 20)
        Me.Label311.TabIndex = 21
        '
        'Label312
        '
        Me.Label312.Text = "Ｙ座標(m)"
        Me.Label312.Location = New System.Drawing.Point(150, 20)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(80, 20)
        Me.Label312.TabIndex = 22
        '
        'Label313
        '
        Me.Label313.Text = "1"
        Me.Label313.Location = New System.Drawing.Point(12, 44)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(40, 20)
        Me.Label313.TabIndex = 23
        '
        'TextBox311
        '
        Me.TextBox311.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox311.Location = New System.Drawing.Point(60, 44)
        Me.TextBox311.Name = "TextBox311"
        Me.TextBox311.Size = New System.Drawing.Size(80, 19)
        Me.TextBox311.TabIndex = 24
        '
        'TextBox331
        '
        Me.TextBox331.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox331.Location = New System.Drawing.Point(150, 44)
        Me.TextBox331.Name = "TextBox331"
        Me.TextBox331.Size = New System.Drawing.Size(80, 19)
        Me.TextBox331.TabIndex = 25
        '
        'Label314
        '
        Me.Label314.Text = "2"
        Me.Label314.Location = New System.Drawing.Point(12, 72)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(40, 20)
        Me.Label314.TabIndex = 26
        '
        'TextBox312
        '
        Me.TextBox312.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox312.Location = New System.Drawing.Point(60, 72)
        Me.TextBox312.Name = "TextBox312"
        Me.TextBox312.Size = New System.Drawing.Size(80, 19)
        Me.TextBox312.TabIndex = 27
        '
        'TextBox332
        '
        Me.TextBox332.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox332.Location = New System.Drawing.Point(150, 72)
        Me.TextBox332.Name = "TextBox332"
        Me.TextBox332.Size = New System.Drawing.Size(80, 19)
        Me.TextBox332.TabIndex = 28
        '
        'Label315
        '
        Me.Label315.Text = "3"
        Me.Label315.Location = New System.Drawing.Point(12, 100)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(40, 20)
        Me.Label315.TabIndex = 29
        '
        'TextBox313
        '
        Me.TextBox313.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox313.Location = New System.Drawing.Point(60, 100)
        Me.TextBox313.Name = "TextBox313"
        Me.TextBox313.Size = New System.Drawing.Size(80, 19)
        Me.TextBox313.TabIndex = 30
        '
        'TextBox333
        '
        Me.TextBox333.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox333.Location = New System.Drawing.Point(150, 100)
        Me.TextBox333.Name = "TextBox333"
        Me.TextBox333.Size = New System.Drawing.Size(80, 19)
        Me.TextBox333.TabIndex = 31
        '
        'Label316
        '
        Me.Label316.Text = "4"
        Me.Label316.Location = New System.Drawing.Point(12, 128)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(40, 20)
        Me.Label316.TabIndex = 32
        '
        'TextBox314
        '
        Me.TextBox314.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox314.Location = New System.Drawing.Point(60, 128)
        Me.TextBox314.Name = "TextBox314"
        Me.TextBox314.Size = New System.Drawing.Size(80, 19)
        Me.TextBox314.TabIndex = 33
        '
        'TextBox334
        '
        Me.TextBox334.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox334.Location = New System.Drawing.Point(150, 128)
        Me.TextBox334.Name = "TextBox334"
        Me.TextBox334.Size = New System.Drawing.Size(80, 19)
        Me.TextBox334.TabIndex = 34
        '
        'Label317
        '
        Me.Label317.Text = "5"
        Me.Label317.Location = New System.Drawing.Point(12, 156)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(40, 20)
        Me.Label317.TabIndex = 35
        '
        'TextBox315
        '
        Me.TextBox315.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox315.Location = New System.Drawing.Point(60, 156)
        Me.TextBox315.Name = "TextBox315"
        Me.TextBox315.Size = New System.Drawing.Size(80, 19)
        Me.TextBox315.TabIndex = 36
        '
        'TextBox335
        '
        Me.TextBox335.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox335.Location = New System.Drawing.Point(150, 156)
        Me.TextBox335.Name = "TextBox335"
        Me.TextBox335.Size = New System.Drawing.Size(80, 19)
        Me.TextBox335.TabIndex = 37
        '
        'Label318
        '
        Me.Label318.Text = "6"
        Me.Label318.Location = New System.Drawing.Point(12, 184)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(40, 20)
        Me.Label318.TabIndex = 38
        '
        'TextBox316
        '
        Me.TextBox316.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox316.Location = New System.Drawing.Point(60, 184)
        Me.TextBox316.Name = "TextBox316"
        Me.TextBox316.Size = New System.Drawing.Size(80, 19)
        Me.TextBox316.TabIndex = 39
        '
        'TextBox336
        '
        Me.TextBox336.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox336.Location = New System.Drawing.Point(150, 184)
        Me.TextBox336.Name = "TextBox336"
        Me.TextBox336.Size = New System.Drawing.Size(80, 19)
        Me.TextBox336.TabIndex = 40
        '
        'Label319
        '
        Me.Label319.Text = "7"
        Me.Label319.Location = New System.Drawing.Point(12, 212)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(40, 20)
        Me.Label319.TabIndex = 41
        '
        'TextBox317
        '
        Me.TextBox317.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox317.Location = New System.Drawing.Point(60, 212)
        Me.TextBox317.Name = "TextBox317"
        Me.TextBox317.Size = New System.Drawing.Size(80, 19)
        Me.TextBox317.TabIndex = 42
        '
        'TextBox337
        '
        Me.TextBox337.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox337.Location = New System.Drawing.Point(150, 212)
        Me.TextBox337.Name = "TextBox337"
        Me.TextBox337.Size = New System.Drawing.Size(80, 19)
        Me.TextBox337.TabIndex = 43
        '
        'Label320
        '
        Me.Label320.Text = "8"
        Me.Label320.Location = New System.Drawing.Point(12, 240)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(40, 20)
        Me.Label320.TabIndex = 44
        '
        'TextBox318
        '
        Me.TextBox318.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox318.Location = New System.Drawing.Point(60, 240)
        Me.TextBox318.Name = "TextBox318"
        Me.TextBox318.Size = New System.Drawing.Size(80, 19)
        Me.TextBox318.TabIndex = 45
        '
        'TextBox338
        '
        Me.TextBox338.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox338.Location = New System.Drawing.Point(150, 240)
        Me.TextBox338.Name = "TextBox338"
        Me.TextBox338.Size = New System.Drawing.Size(80, 19)
        Me.TextBox338.TabIndex = 46
        '
        'Label321
        '
        Me.Label321.Text = "9"
        Me.Label321.Location = New System.Drawing.Point(12, 268)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(40, 20)
        Me.Label321.TabIndex = 47
        '
        'TextBox319
        '
        Me.TextBox319.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox319.Location = New System.Drawing.Point(60, 268)
        Me.TextBox319.Name = "TextBox319"
        Me.TextBox319.Size = New System.Drawing.Size(80, 19)
        Me.TextBox319.TabIndex = 48
        '
        'TextBox339
        '
        Me.TextBox339.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox339.Location = New System.Drawing.Point(150, 268)
        Me.TextBox339.Name = "TextBox339"
        Me.TextBox339.Size = New System.Drawing.Size(80, 19)
        Me.TextBox339.TabIndex = 49
        '
        'Label322
        '
        Me.Label322.Text = "10"
        Me.Label322.Location = New System.Drawing.Point(12, 296)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(40, 20)
        Me.Label322.TabIndex = 50
        '
        'TextBox320
        '
        Me.TextBox320.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox320.Location = New System.Drawing.Point(60, 296)
        Me.TextBox320.Name = "TextBox320"
        Me.TextBox320.Size = New System.Drawing.Size(80, 19)
        Me.TextBox320.TabIndex = 51
        '
        'TextBox340
        '
        Me.TextBox340.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox340.Location = New System.Drawing.Point(150, 296)
        Me.TextBox340.Name = "TextBox340"
        Me.TextBox340.Size = New System.Drawing.Size(80, 19)
        Me.TextBox340.TabIndex = 52
        '
        'Label323
        '
        Me.Label323.Text = "11"
        Me.Label323.Location = New System.Drawing.Point(12, 324)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(40, 20)
        Me.Label323.TabIndex = 53
        '
        'TextBox321
        '
        Me.TextBox321.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox321.Location = New System.Drawing.Point(60, 324)
        Me.TextBox321.Name = "TextBox321"
        Me.TextBox321.Size = New System.Drawing.Size(80, 19)
        Me.TextBox321.TabIndex = 54
        '
        'TextBox341
        '
        Me.TextBox341.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox341.Location = New System.Drawing.Point(150, 324)
        Me.TextBox341.Name = "TextBox341"
        Me.TextBox341.Size = New System.Drawing.Size(80, 19)
        Me.TextBox341.TabIndex = 55
        '
        'Label324
        '
        Me.Label324.Text = "12"
        Me.Label324.Location = New System.Drawing.Point(12, 352)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(40, 20)
        Me.Label324.TabIndex = 56
        '
        'TextBox322
        '
        Me.TextBox322.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox322.Location = New System.Drawing.Point(60, 352)
        Me.TextBox322.Name = "TextBox322"
        Me.TextBox322.Size = New System.Drawing.Size(80, 19)
        Me.TextBox322.TabIndex = 57
        '
        'TextBox342
        '
        Me.TextBox342.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox342.Location = New System.Drawing.Point(150, 352)
        Me.TextBox342.Name = "TextBox342"
        Me.TextBox342.Size = New System.Drawing.Size(80, 19)
        Me.TextBox342.TabIndex = 58
        '
        'Button301
        '
        Me.Button301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button301.Location = New System.Drawing.Point(404, 418)
        Me.Button301.Name = "Button301"
        Me.Button301.Size = New System.Drawing.Size(90, 30)
        Me.Button301.TabIndex = 59
        Me.Button301.Text = "OK"
        Me.Button301.UseVisualStyleBackColor = True
        '
        'Button302
        '
        Me.Button302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button302.Location = New System.Drawing.Point(504, 418)
        Me.Button302.Name = "Button302"
        Me.Button302.Size = New System.Drawing.Size(90, 30)
        Me.Button302.TabIndex = 60
        Me.Button302.Text = "キャンセル"
        Me.Button302.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 464)
        Me.Controls.Add(Me.GroupBox301)
        Me.Controls.Add(Me.GroupBox302)
        Me.Controls.Add(Me.Button301)
        Me.Controls.Add(Me.Button302)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "仮想井戸半径・形状"
        Me.GroupBox301.ResumeLayout(False)
        Me.GroupBox301.PerformLayout()
        Me.GroupBox302.ResumeLayout(False)
        Me.GroupBox302.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
