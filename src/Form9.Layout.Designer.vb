Partial Class Form9
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form9))
        Me.Label919 = New System.Windows.Forms.Label
        Me.Label920 = New System.Windows.Forms.Label
        Me.Label921 = New System.Windows.Forms.Label
        Me.Button902 = New System.Windows.Forms.Button
        Me.Button901 = New System.Windows.Forms.Button
        Me.TabControl901 = New System.Windows.Forms.TabControl
        Me.TabPage901 = New System.Windows.Forms.TabPage
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox911 = New System.Windows.Forms.TextBox
        Me.Label909 = New System.Windows.Forms.Label
        Me.TextBox910 = New System.Windows.Forms.TextBox
        Me.TextBox905 = New System.Windows.Forms.TextBox
        Me.Label908 = New System.Windows.Forms.Label
        Me.TextBox909 = New System.Windows.Forms.TextBox
        Me.TextBox904 = New System.Windows.Forms.TextBox
        Me.Label907 = New System.Windows.Forms.Label
        Me.TextBox908 = New System.Windows.Forms.TextBox
        Me.TextBox903 = New System.Windows.Forms.TextBox
        Me.Label906 = New System.Windows.Forms.Label
        Me.TextBox907 = New System.Windows.Forms.TextBox
        Me.TextBox902 = New System.Windows.Forms.TextBox
        Me.Label905 = New System.Windows.Forms.Label
        Me.TextBox906 = New System.Windows.Forms.TextBox
        Me.TextBox901 = New System.Windows.Forms.TextBox
        Me.Label903 = New System.Windows.Forms.Label
        Me.Label902 = New System.Windows.Forms.Label
        Me.Label901 = New System.Windows.Forms.Label
        Me.Label904 = New System.Windows.Forms.Label
        Me.TabPage902 = New System.Windows.Forms.TabPage
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.TextBox31 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox922 = New System.Windows.Forms.TextBox
        Me.Label918 = New System.Windows.Forms.Label
        Me.TextBox921 = New System.Windows.Forms.TextBox
        Me.TextBox916 = New System.Windows.Forms.TextBox
        Me.Label917 = New System.Windows.Forms.Label
        Me.TextBox920 = New System.Windows.Forms.TextBox
        Me.TextBox915 = New System.Windows.Forms.TextBox
        Me.Label916 = New System.Windows.Forms.Label
        Me.TextBox919 = New System.Windows.Forms.TextBox
        Me.TextBox914 = New System.Windows.Forms.TextBox
        Me.Label915 = New System.Windows.Forms.Label
        Me.TextBox918 = New System.Windows.Forms.TextBox
        Me.TextBox913 = New System.Windows.Forms.TextBox
        Me.Label914 = New System.Windows.Forms.Label
        Me.TextBox917 = New System.Windows.Forms.TextBox
        Me.TextBox912 = New System.Windows.Forms.TextBox
        Me.Label912 = New System.Windows.Forms.Label
        Me.Label911 = New System.Windows.Forms.Label
        Me.Label910 = New System.Windows.Forms.Label
        Me.Label913 = New System.Windows.Forms.Label
        Me.Button903 = New System.Windows.Forms.Button
        Me.Button904 = New System.Windows.Forms.Button
        Me.TextBox67 = New System.Windows.Forms.TextBox
        Me.TabControl901.SuspendLayout()
        Me.TabPage901.SuspendLayout()
        Me.TabPage902.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label919
        '
        Me.Label919.Location = New System.Drawing.Point(16, 672)
        Me.Label919.Name = "Label919"
        Me.Label919.Size = New System.Drawing.Size(288, 23)
        Me.Label919.TabIndex = 2
        Me.Label919.Text = "*総揚水量設計値　＝総揚水量計算値×安全率"
        Me.Label919.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label920
        '
        Me.Label920.Location = New System.Drawing.Point(16, 688)
        Me.Label920.Name = "Label920"
        Me.Label920.Size = New System.Drawing.Size(496, 23)
        Me.Label920.TabIndex = 3
        Me.Label920.Text = "*ウエル１本当り可能揚水量設計値＝ウエル1本当り可能揚水量計算値×井戸効率"
        Me.Label920.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label921
        '
        Me.Label921.Location = New System.Drawing.Point(16, 704)
        Me.Label921.Name = "Label921"
        Me.Label921.Size = New System.Drawing.Size(392, 23)
        Me.Label921.TabIndex = 4
        Me.Label921.Text = "*ディープウエル必要本数＝総揚水量設計値／限界揚水量設計値"
        Me.Label921.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button902
        '
        Me.Button902.BackColor = System.Drawing.SystemColors.Control
        Me.Button902.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button902.Location = New System.Drawing.Point(424, 8)
        Me.Button902.Name = "Button902"
        Me.Button902.Size = New System.Drawing.Size(88, 24)
        Me.Button902.TabIndex = 26
        Me.Button902.Text = "キャンセル"
        Me.Button902.UseVisualStyleBackColor = False
        '
        'Button901
        '
        Me.Button901.BackColor = System.Drawing.SystemColors.Control
        Me.Button901.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button901.Location = New System.Drawing.Point(317, 8)
        Me.Button901.Name = "Button901"
        Me.Button901.Size = New System.Drawing.Size(88, 23)
        Me.Button901.TabIndex = 25
        Me.Button901.Text = "OK"
        Me.Button901.UseVisualStyleBackColor = False
        '
        'TabControl901
        '
        Me.TabControl901.Controls.Add(Me.TabPage901)
        Me.TabControl901.Controls.Add(Me.TabPage902)
        Me.TabControl901.Location = New System.Drawing.Point(16, 92)
        Me.TabControl901.Multiline = True
        Me.TabControl901.Name = "TabControl901"
        Me.TabControl901.SelectedIndex = 0
        Me.TabControl901.Size = New System.Drawing.Size(496, 568)
        Me.TabControl901.TabIndex = 27
        '
        'TabPage901
        '
        Me.TabPage901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage901.Controls.Add(Me.TextBox63)
        Me.TabPage901.Controls.Add(Me.TextBox64)
        Me.TabPage901.Controls.Add(Me.Label31)
        Me.TabPage901.Controls.Add(Me.Label22)
        Me.TabPage901.Controls.Add(Me.TextBox43)
        Me.TabPage901.Controls.Add(Me.TextBox44)
        Me.TabPage901.Controls.Add(Me.TextBox45)
        Me.TabPage901.Controls.Add(Me.TextBox46)
        Me.TabPage901.Controls.Add(Me.TextBox47)
        Me.TabPage901.Controls.Add(Me.TextBox48)
        Me.TabPage901.Controls.Add(Me.TextBox49)
        Me.TabPage901.Controls.Add(Me.TextBox50)
        Me.TabPage901.Controls.Add(Me.TextBox51)
        Me.TabPage901.Controls.Add(Me.TextBox52)
        Me.TabPage901.Controls.Add(Me.Label25)
        Me.TabPage901.Controls.Add(Me.Label24)
        Me.TabPage901.Controls.Add(Me.Label23)
        Me.TabPage901.Controls.Add(Me.Label12)
        Me.TabPage901.Controls.Add(Me.TextBox22)
        Me.TabPage901.Controls.Add(Me.TextBox21)
        Me.TabPage901.Controls.Add(Me.Label8)
        Me.TabPage901.Controls.Add(Me.TextBox20)
        Me.TabPage901.Controls.Add(Me.TextBox19)
        Me.TabPage901.Controls.Add(Me.Label9)
        Me.TabPage901.Controls.Add(Me.TextBox18)
        Me.TabPage901.Controls.Add(Me.TextBox17)
        Me.TabPage901.Controls.Add(Me.Label10)
        Me.TabPage901.Controls.Add(Me.TextBox16)
        Me.TabPage901.Controls.Add(Me.TextBox15)
        Me.TabPage901.Controls.Add(Me.Label11)
        Me.TabPage901.Controls.Add(Me.TextBox14)
        Me.TabPage901.Controls.Add(Me.TextBox13)
        Me.TabPage901.Controls.Add(Me.Label7)
        Me.TabPage901.Controls.Add(Me.TextBox12)
        Me.TabPage901.Controls.Add(Me.TextBox11)
        Me.TabPage901.Controls.Add(Me.Label6)
        Me.TabPage901.Controls.Add(Me.TextBox10)
        Me.TabPage901.Controls.Add(Me.TextBox9)
        Me.TabPage901.Controls.Add(Me.Label5)
        Me.TabPage901.Controls.Add(Me.TextBox8)
        Me.TabPage901.Controls.Add(Me.TextBox7)
        Me.TabPage901.Controls.Add(Me.Label4)
        Me.TabPage901.Controls.Add(Me.TextBox6)
        Me.TabPage901.Controls.Add(Me.TextBox5)
        Me.TabPage901.Controls.Add(Me.Label3)
        Me.TabPage901.Controls.Add(Me.TextBox4)
        Me.TabPage901.Controls.Add(Me.TextBox3)
        Me.TabPage901.Controls.Add(Me.Label2)
        Me.TabPage901.Controls.Add(Me.TextBox1)
        Me.TabPage901.Controls.Add(Me.TextBox911)
        Me.TabPage901.Controls.Add(Me.Label909)
        Me.TabPage901.Controls.Add(Me.TextBox910)
        Me.TabPage901.Controls.Add(Me.TextBox905)
        Me.TabPage901.Controls.Add(Me.Label908)
        Me.TabPage901.Controls.Add(Me.TextBox909)
        Me.TabPage901.Controls.Add(Me.TextBox904)
        Me.TabPage901.Controls.Add(Me.Label907)
        Me.TabPage901.Controls.Add(Me.TextBox908)
        Me.TabPage901.Controls.Add(Me.TextBox903)
        Me.TabPage901.Controls.Add(Me.Label906)
        Me.TabPage901.Controls.Add(Me.TextBox907)
        Me.TabPage901.Controls.Add(Me.TextBox902)
        Me.TabPage901.Controls.Add(Me.Label905)
        Me.TabPage901.Controls.Add(Me.TextBox906)
        Me.TabPage901.Controls.Add(Me.TextBox901)
        Me.TabPage901.Controls.Add(Me.Label903)
        Me.TabPage901.Controls.Add(Me.Label902)
        Me.TabPage901.Controls.Add(Me.Label901)
        Me.TabPage901.Controls.Add(Me.Label904)
        Me.TabPage901.Location = New System.Drawing.Point(4, 23)
        Me.TabPage901.Name = "TabPage901"
        Me.TabPage901.Size = New System.Drawing.Size(488, 541)
        Me.TabPage901.TabIndex = 0
        Me.TabPage901.Text = "定常状態"
        '
        'TextBox63
        '
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox63.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox63.Location = New System.Drawing.Point(296, 80)
        Me.TextBox63.Multiline = True
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(88, 24)
        Me.TextBox63.TabIndex = 97
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox64
        '
        Me.TextBox64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox64.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox64.Location = New System.Drawing.Point(208, 80)
        Me.TextBox64.Multiline = True
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(88, 24)
        Me.TextBox64.TabIndex = 96
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(200, 24)
        Me.Label31.TabIndex = 95
        Me.Label31.Text = "見かけの影響半径    R'(m)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(208, 256)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 32)
        Me.Label22.TabIndex = 94
        Me.Label22.Text = "透水係数 k(m/min)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox43
        '
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox43.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox43.Location = New System.Drawing.Point(208, 288)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(88, 24)
        Me.TextBox43.TabIndex = 93
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox44
        '
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox44.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox44.Location = New System.Drawing.Point(208, 312)
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(88, 24)
        Me.TextBox44.TabIndex = 92
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox45
        '
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox45.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox45.Location = New System.Drawing.Point(208, 336)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(88, 24)
        Me.TextBox45.TabIndex = 91
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox46
        '
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox46.Location = New System.Drawing.Point(208, 360)
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(88, 24)
        Me.TextBox46.TabIndex = 90
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox47
        '
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox47.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox47.Location = New System.Drawing.Point(208, 384)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(88, 24)
        Me.TextBox47.TabIndex = 89
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox48
        '
        Me.TextBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox48.Location = New System.Drawing.Point(208, 408)
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(88, 24)
        Me.TextBox48.TabIndex = 88
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox49
        '
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox49.Location = New System.Drawing.Point(208, 432)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(88, 24)
        Me.TextBox49.TabIndex = 87
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox50
        '
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox50.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox50.Location = New System.Drawing.Point(208, 456)
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(88, 24)
        Me.TextBox50.TabIndex = 86
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox51
        '
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox51.Location = New System.Drawing.Point(208, 480)
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(88, 24)
        Me.TextBox51.TabIndex = 85
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox52
        '
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox52.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox52.Location = New System.Drawing.Point(208, 504)
        Me.TextBox52.Multiline = True
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(88, 24)
        Me.TextBox52.TabIndex = 84
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(384, 256)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 32)
        Me.Label25.TabIndex = 83
        Me.Label25.Text = "揚水量 Qi    (m3/min)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(296, 256)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 32)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "影響半径 R     (m)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 256)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 272)
        Me.Label23.TabIndex = 81
        Me.Label23.Text = "層別総揚水量 Qi (m3/min)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(80, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 32)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "層番号"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox22
        '
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox22.Location = New System.Drawing.Point(384, 504)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(88, 24)
        Me.TextBox22.TabIndex = 79
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox21
        '
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(296, 504)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(88, 24)
        Me.TextBox21.TabIndex = 78
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(80, 504)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 24)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "第10層 Q10(m3/min)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox20
        '
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox20.Location = New System.Drawing.Point(384, 480)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(88, 24)
        Me.TextBox20.TabIndex = 76
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox19
        '
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox19.Location = New System.Drawing.Point(296, 480)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(88, 24)
        Me.TextBox19.TabIndex = 75
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(80, 480)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 24)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = "第９層 Q9 (m3/min)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox18
        '
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox18.Location = New System.Drawing.Point(384, 456)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(88, 24)
        Me.TextBox18.TabIndex = 73
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox17
        '
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox17.Location = New System.Drawing.Point(296, 456)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(88, 24)
        Me.TextBox17.TabIndex = 72
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(80, 456)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 24)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "第８層 Q8 (m3/min)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(384, 432)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(88, 24)
        Me.TextBox16.TabIndex = 70
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(296, 432)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(88, 24)
        Me.TextBox15.TabIndex = 69
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(80, 432)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 24)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "第７層 Q7 (m3/min)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox14.Location = New System.Drawing.Point(384, 408)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(88, 24)
        Me.TextBox14.TabIndex = 67
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(296, 408)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(88, 24)
        Me.TextBox13.TabIndex = 66
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(80, 408)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 24)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "第６層 Q6 (m3/min)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(384, 384)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(88, 24)
        Me.TextBox12.TabIndex = 64
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(296, 384)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(88, 24)
        Me.TextBox11.TabIndex = 63
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(80, 384)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "第５層 Q5 (m3/min)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(384, 360)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(88, 24)
        Me.TextBox10.TabIndex = 61
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.Location = New System.Drawing.Point(296, 360)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(88, 24)
        Me.TextBox9.TabIndex = 60
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(80, 360)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 24)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "第４層 Q4 (m3/min)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(384, 336)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(88, 24)
        Me.TextBox8.TabIndex = 58
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(296, 336)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(88, 24)
        Me.TextBox7.TabIndex = 57
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(80, 336)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 24)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "第３層 Q3 (m3/min)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(384, 312)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(88, 24)
        Me.TextBox6.TabIndex = 55
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(296, 312)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(88, 24)
        Me.TextBox5.TabIndex = 54
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(80, 312)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 24)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "第２層 Q2 (m3/min)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(384, 288)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(88, 24)
        Me.TextBox4.TabIndex = 52
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(296, 288)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(88, 24)
        Me.TextBox3.TabIndex = 51
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 24)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "第１層 Q1 (m3/min)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox1.Location = New System.Drawing.Point(208, 186)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(264, 59)
        Me.TextBox1.TabIndex = 48
        '
        'TextBox911
        '
        Me.TextBox911.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox911.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox911.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox911.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox911.Location = New System.Drawing.Point(384, 152)
        Me.TextBox911.Multiline = True
        Me.TextBox911.Name = "TextBox911"
        Me.TextBox911.Size = New System.Drawing.Size(88, 24)
        Me.TextBox911.TabIndex = 47
        Me.TextBox911.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label909
        '
        Me.Label909.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label909.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label909.Location = New System.Drawing.Point(384, 128)
        Me.Label909.Name = "Label909"
        Me.Label909.Size = New System.Drawing.Size(88, 24)
        Me.Label909.TabIndex = 46
        Me.Label909.Text = "設置数"
        Me.Label909.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox910
        '
        Me.TextBox910.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox910.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox910.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox910.Location = New System.Drawing.Point(296, 152)
        Me.TextBox910.Multiline = True
        Me.TextBox910.Name = "TextBox910"
        Me.TextBox910.ReadOnly = True
        Me.TextBox910.Size = New System.Drawing.Size(88, 24)
        Me.TextBox910.TabIndex = 45
        Me.TextBox910.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox905
        '
        Me.TextBox905.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox905.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox905.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox905.Location = New System.Drawing.Point(208, 152)
        Me.TextBox905.Multiline = True
        Me.TextBox905.Name = "TextBox905"
        Me.TextBox905.ReadOnly = True
        Me.TextBox905.Size = New System.Drawing.Size(88, 24)
        Me.TextBox905.TabIndex = 44
        Me.TextBox905.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label908
        '
        Me.Label908.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label908.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label908.Location = New System.Drawing.Point(8, 152)
        Me.Label908.Name = "Label908"
        Me.Label908.Size = New System.Drawing.Size(200, 24)
        Me.Label908.TabIndex = 43
        Me.Label908.Text = "ディープウエル必要本数 n(本)"
        Me.Label908.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox909
        '
        Me.TextBox909.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox909.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox909.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox909.Location = New System.Drawing.Point(296, 128)
        Me.TextBox909.Multiline = True
        Me.TextBox909.Name = "TextBox909"
        Me.TextBox909.ReadOnly = True
        Me.TextBox909.Size = New System.Drawing.Size(88, 24)
        Me.TextBox909.TabIndex = 42
        Me.TextBox909.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox904
        '
        Me.TextBox904.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox904.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox904.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox904.Location = New System.Drawing.Point(208, 128)
        Me.TextBox904.Multiline = True
        Me.TextBox904.Name = "TextBox904"
        Me.TextBox904.ReadOnly = True
        Me.TextBox904.Size = New System.Drawing.Size(88, 24)
        Me.TextBox904.TabIndex = 41
        Me.TextBox904.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label907
        '
        Me.Label907.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label907.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label907.Location = New System.Drawing.Point(8, 128)
        Me.Label907.Name = "Label907"
        Me.Label907.Size = New System.Drawing.Size(200, 24)
        Me.Label907.TabIndex = 40
        Me.Label907.Text = "DW1本当り可能揚水量 q (m3/min)"
        Me.Label907.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox908
        '
        Me.TextBox908.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox908.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox908.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox908.Location = New System.Drawing.Point(296, 104)
        Me.TextBox908.Multiline = True
        Me.TextBox908.Name = "TextBox908"
        Me.TextBox908.ReadOnly = True
        Me.TextBox908.Size = New System.Drawing.Size(88, 24)
        Me.TextBox908.TabIndex = 39
        Me.TextBox908.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox903
        '
        Me.TextBox903.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox903.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox903.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox903.Location = New System.Drawing.Point(208, 104)
        Me.TextBox903.Multiline = True
        Me.TextBox903.Name = "TextBox903"
        Me.TextBox903.ReadOnly = True
        Me.TextBox903.Size = New System.Drawing.Size(88, 24)
        Me.TextBox903.TabIndex = 38
        Me.TextBox903.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label906
        '
        Me.Label906.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label906.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label906.Location = New System.Drawing.Point(8, 104)
        Me.Label906.Name = "Label906"
        Me.Label906.Size = New System.Drawing.Size(200, 24)
        Me.Label906.TabIndex = 37
        Me.Label906.Text = "掘削部全体の揚水量  Qo (m3/min)"
        Me.Label906.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox907
        '
        Me.TextBox907.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox907.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox907.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox907.Location = New System.Drawing.Point(296, 56)
        Me.TextBox907.Multiline = True
        Me.TextBox907.Name = "TextBox907"
        Me.TextBox907.ReadOnly = True
        Me.TextBox907.Size = New System.Drawing.Size(88, 24)
        Me.TextBox907.TabIndex = 36
        Me.TextBox907.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox902
        '
        Me.TextBox902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox902.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox902.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox902.Location = New System.Drawing.Point(208, 56)
        Me.TextBox902.Multiline = True
        Me.TextBox902.Name = "TextBox902"
        Me.TextBox902.ReadOnly = True
        Me.TextBox902.Size = New System.Drawing.Size(88, 24)
        Me.TextBox902.TabIndex = 35
        Me.TextBox902.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label905
        '
        Me.Label905.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label905.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label905.Location = New System.Drawing.Point(8, 56)
        Me.Label905.Name = "Label905"
        Me.Label905.Size = New System.Drawing.Size(200, 24)
        Me.Label905.TabIndex = 34
        Me.Label905.Text = "影響半径　   　 　  R (m)"
        Me.Label905.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox906
        '
        Me.TextBox906.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox906.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox906.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox906.Location = New System.Drawing.Point(296, 32)
        Me.TextBox906.Multiline = True
        Me.TextBox906.Name = "TextBox906"
        Me.TextBox906.ReadOnly = True
        Me.TextBox906.Size = New System.Drawing.Size(88, 24)
        Me.TextBox906.TabIndex = 33
        Me.TextBox906.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox901
        '
        Me.TextBox901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox901.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox901.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox901.Location = New System.Drawing.Point(208, 32)
        Me.TextBox901.Multiline = True
        Me.TextBox901.Name = "TextBox901"
        Me.TextBox901.ReadOnly = True
        Me.TextBox901.Size = New System.Drawing.Size(88, 24)
        Me.TextBox901.TabIndex = 32
        Me.TextBox901.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label903
        '
        Me.Label903.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label903.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label903.Location = New System.Drawing.Point(296, 8)
        Me.Label903.Name = "Label903"
        Me.Label903.Size = New System.Drawing.Size(88, 24)
        Me.Label903.TabIndex = 31
        Me.Label903.Text = "設計値"
        Me.Label903.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label902
        '
        Me.Label902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label902.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label902.Location = New System.Drawing.Point(208, 8)
        Me.Label902.Name = "Label902"
        Me.Label902.Size = New System.Drawing.Size(88, 24)
        Me.Label902.TabIndex = 30
        Me.Label902.Text = "計算結果"
        Me.Label902.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label901
        '
        Me.Label901.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label901.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label901.Location = New System.Drawing.Point(8, 8)
        Me.Label901.Name = "Label901"
        Me.Label901.Size = New System.Drawing.Size(200, 24)
        Me.Label901.TabIndex = 29
        Me.Label901.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label904
        '
        Me.Label904.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label904.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label904.Location = New System.Drawing.Point(8, 32)
        Me.Label904.Name = "Label904"
        Me.Label904.Size = New System.Drawing.Size(200, 24)
        Me.Label904.TabIndex = 28
        Me.Label904.Text = "仮想井戸半径　 　  ｒ (m)"
        Me.Label904.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage902
        '
        Me.TabPage902.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage902.Controls.Add(Me.TextBox65)
        Me.TabPage902.Controls.Add(Me.TextBox66)
        Me.TabPage902.Controls.Add(Me.Label32)
        Me.TabPage902.Controls.Add(Me.Label30)
        Me.TabPage902.Controls.Add(Me.TextBox53)
        Me.TabPage902.Controls.Add(Me.TextBox54)
        Me.TabPage902.Controls.Add(Me.TextBox55)
        Me.TabPage902.Controls.Add(Me.TextBox56)
        Me.TabPage902.Controls.Add(Me.TextBox57)
        Me.TabPage902.Controls.Add(Me.TextBox58)
        Me.TabPage902.Controls.Add(Me.TextBox59)
        Me.TabPage902.Controls.Add(Me.TextBox60)
        Me.TabPage902.Controls.Add(Me.TextBox61)
        Me.TabPage902.Controls.Add(Me.TextBox62)
        Me.TabPage902.Controls.Add(Me.Label29)
        Me.TabPage902.Controls.Add(Me.Label28)
        Me.TabPage902.Controls.Add(Me.Label27)
        Me.TabPage902.Controls.Add(Me.Label26)
        Me.TabPage902.Controls.Add(Me.TextBox42)
        Me.TabPage902.Controls.Add(Me.TextBox41)
        Me.TabPage902.Controls.Add(Me.Label1)
        Me.TabPage902.Controls.Add(Me.TextBox40)
        Me.TabPage902.Controls.Add(Me.TextBox39)
        Me.TabPage902.Controls.Add(Me.Label13)
        Me.TabPage902.Controls.Add(Me.TextBox38)
        Me.TabPage902.Controls.Add(Me.TextBox37)
        Me.TabPage902.Controls.Add(Me.Label14)
        Me.TabPage902.Controls.Add(Me.TextBox36)
        Me.TabPage902.Controls.Add(Me.TextBox35)
        Me.TabPage902.Controls.Add(Me.Label15)
        Me.TabPage902.Controls.Add(Me.TextBox34)
        Me.TabPage902.Controls.Add(Me.TextBox33)
        Me.TabPage902.Controls.Add(Me.Label16)
        Me.TabPage902.Controls.Add(Me.TextBox32)
        Me.TabPage902.Controls.Add(Me.TextBox31)
        Me.TabPage902.Controls.Add(Me.Label17)
        Me.TabPage902.Controls.Add(Me.TextBox30)
        Me.TabPage902.Controls.Add(Me.TextBox29)
        Me.TabPage902.Controls.Add(Me.Label18)
        Me.TabPage902.Controls.Add(Me.TextBox28)
        Me.TabPage902.Controls.Add(Me.TextBox27)
        Me.TabPage902.Controls.Add(Me.Label19)
        Me.TabPage902.Controls.Add(Me.TextBox26)
        Me.TabPage902.Controls.Add(Me.TextBox25)
        Me.TabPage902.Controls.Add(Me.Label20)
        Me.TabPage902.Controls.Add(Me.TextBox24)
        Me.TabPage902.Controls.Add(Me.TextBox23)
        Me.TabPage902.Controls.Add(Me.Label21)
        Me.TabPage902.Controls.Add(Me.TextBox2)
        Me.TabPage902.Controls.Add(Me.TextBox922)
        Me.TabPage902.Controls.Add(Me.Label918)
        Me.TabPage902.Controls.Add(Me.TextBox921)
        Me.TabPage902.Controls.Add(Me.TextBox916)
        Me.TabPage902.Controls.Add(Me.Label917)
        Me.TabPage902.Controls.Add(Me.TextBox920)
        Me.TabPage902.Controls.Add(Me.TextBox915)
        Me.TabPage902.Controls.Add(Me.Label916)
        Me.TabPage902.Controls.Add(Me.TextBox919)
        Me.TabPage902.Controls.Add(Me.TextBox914)
        Me.TabPage902.Controls.Add(Me.Label915)
        Me.TabPage902.Controls.Add(Me.TextBox918)
        Me.TabPage902.Controls.Add(Me.TextBox913)
        Me.TabPage902.Controls.Add(Me.Label914)
        Me.TabPage902.Controls.Add(Me.TextBox917)
        Me.TabPage902.Controls.Add(Me.TextBox912)
        Me.TabPage902.Controls.Add(Me.Label912)
        Me.TabPage902.Controls.Add(Me.Label911)
        Me.TabPage902.Controls.Add(Me.Label910)
        Me.TabPage902.Controls.Add(Me.Label913)
        Me.TabPage902.Location = New System.Drawing.Point(4, 23)
        Me.TabPage902.Name = "TabPage902"
        Me.TabPage902.Size = New System.Drawing.Size(488, 521)
        Me.TabPage902.TabIndex = 1
        Me.TabPage902.Text = "非定常状態"
        '
        'TextBox65
        '
        Me.TextBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox65.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox65.Location = New System.Drawing.Point(296, 80)
        Me.TextBox65.Multiline = True
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.ReadOnly = True
        Me.TextBox65.Size = New System.Drawing.Size(88, 24)
        Me.TextBox65.TabIndex = 128
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox66
        '
        Me.TextBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox66.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox66.Location = New System.Drawing.Point(208, 80)
        Me.TextBox66.Multiline = True
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(88, 24)
        Me.TextBox66.TabIndex = 127
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 80)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(200, 24)
        Me.Label32.TabIndex = 126
        Me.Label32.Text = "見かけの影響半径　  R'(m)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(208, 224)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 32)
        Me.Label30.TabIndex = 125
        Me.Label30.Text = "透水係数 k(m/min)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox53
        '
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox53.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox53.Location = New System.Drawing.Point(208, 256)
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(88, 24)
        Me.TextBox53.TabIndex = 124
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox54
        '
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox54.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox54.Location = New System.Drawing.Point(208, 280)
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(88, 24)
        Me.TextBox54.TabIndex = 123
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox55
        '
        Me.TextBox55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox55.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox55.Location = New System.Drawing.Point(208, 304)
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(88, 24)
        Me.TextBox55.TabIndex = 122
        Me.TextBox55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox56
        '
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox56.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox56.Location = New System.Drawing.Point(208, 328)
        Me.TextBox56.Multiline = True
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(88, 24)
        Me.TextBox56.TabIndex = 121
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox57
        '
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox57.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox57.Location = New System.Drawing.Point(208, 352)
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(88, 24)
        Me.TextBox57.TabIndex = 120
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox58
        '
        Me.TextBox58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox58.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox58.Location = New System.Drawing.Point(208, 376)
        Me.TextBox58.Multiline = True
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        Me.TextBox58.Size = New System.Drawing.Size(88, 24)
        Me.TextBox58.TabIndex = 119
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox59
        '
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox59.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox59.Location = New System.Drawing.Point(208, 400)
        Me.TextBox59.Multiline = True
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(88, 24)
        Me.TextBox59.TabIndex = 118
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox60
        '
        Me.TextBox60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox60.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox60.Location = New System.Drawing.Point(208, 424)
        Me.TextBox60.Multiline = True
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(88, 24)
        Me.TextBox60.TabIndex = 117
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox61
        '
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox61.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox61.Location = New System.Drawing.Point(208, 448)
        Me.TextBox61.Multiline = True
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(88, 24)
        Me.TextBox61.TabIndex = 116
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox62
        '
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox62.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox62.Location = New System.Drawing.Point(208, 472)
        Me.TextBox62.Multiline = True
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.ReadOnly = True
        Me.TextBox62.Size = New System.Drawing.Size(88, 24)
        Me.TextBox62.TabIndex = 115
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(384, 224)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(88, 32)
        Me.Label29.TabIndex = 114
        Me.Label29.Text = "揚水量 q"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(296, 224)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 32)
        Me.Label28.TabIndex = 113
        Me.Label28.Text = "影響半径 R(m)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(80, 224)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(128, 32)
        Me.Label27.TabIndex = 112
        Me.Label27.Text = "層番号"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 24)
        Me.Label26.TabIndex = 111
        Me.Label26.Text = "DW1本当り可能揚水量 q (m3/min)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox42
        '
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox42.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox42.Location = New System.Drawing.Point(384, 472)
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(88, 24)
        Me.TextBox42.TabIndex = 109
        Me.TextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox41
        '
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox41.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox41.Location = New System.Drawing.Point(296, 472)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(88, 24)
        Me.TextBox41.TabIndex = 108
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(80, 472)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 24)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "第10層 Q10(m3/min)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox40
        '
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox40.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox40.Location = New System.Drawing.Point(384, 448)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(88, 24)
        Me.TextBox40.TabIndex = 106
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox39
        '
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox39.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox39.Location = New System.Drawing.Point(296, 448)
        Me.TextBox39.Multiline = True
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(88, 24)
        Me.TextBox39.TabIndex = 105
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(80, 448)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 24)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "第９層 Q9 (m3/min)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox38
        '
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox38.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox38.Location = New System.Drawing.Point(384, 424)
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(88, 24)
        Me.TextBox38.TabIndex = 103
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox37
        '
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox37.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox37.Location = New System.Drawing.Point(296, 424)
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(88, 24)
        Me.TextBox37.TabIndex = 102
        Me.TextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(80, 424)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 24)
        Me.Label14.TabIndex = 101
        Me.Label14.Text = "第８層 Q8 (m3/min)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox36
        '
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox36.Location = New System.Drawing.Point(384, 400)
        Me.TextBox36.Multiline = True
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(88, 24)
        Me.TextBox36.TabIndex = 100
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox35
        '
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox35.Location = New System.Drawing.Point(296, 400)
        Me.TextBox35.Multiline = True
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(88, 24)
        Me.TextBox35.TabIndex = 99
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(80, 400)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 24)
        Me.Label15.TabIndex = 98
        Me.Label15.Text = "第７層 Q7 (m3/min)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox34
        '
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox34.Location = New System.Drawing.Point(384, 376)
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(88, 24)
        Me.TextBox34.TabIndex = 97
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox33
        '
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox33.Location = New System.Drawing.Point(296, 376)
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(88, 24)
        Me.TextBox33.TabIndex = 96
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(80, 376)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 24)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "第６層 Q6 (m3/min)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox32
        '
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox32.Location = New System.Drawing.Point(384, 352)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(88, 24)
        Me.TextBox32.TabIndex = 94
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox31
        '
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox31.Location = New System.Drawing.Point(296, 352)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(88, 24)
        Me.TextBox31.TabIndex = 93
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(80, 352)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 24)
        Me.Label17.TabIndex = 92
        Me.Label17.Text = "第５層 Q5 (m3/min)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox30
        '
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox30.Location = New System.Drawing.Point(384, 328)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(88, 24)
        Me.TextBox30.TabIndex = 91
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox29
        '
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox29.Location = New System.Drawing.Point(296, 328)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(88, 24)
        Me.TextBox29.TabIndex = 90
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(80, 328)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 24)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "第４層 Q4 (m3/min)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox28
        '
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox28.Location = New System.Drawing.Point(384, 304)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(88, 24)
        Me.TextBox28.TabIndex = 88
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox27.Location = New System.Drawing.Point(296, 304)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(88, 24)
        Me.TextBox27.TabIndex = 87
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(80, 304)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 24)
        Me.Label19.TabIndex = 86
        Me.Label19.Text = "第３層 Q3 (m3/min)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox26
        '
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox26.Location = New System.Drawing.Point(384, 280)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(88, 24)
        Me.TextBox26.TabIndex = 85
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox25
        '
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(296, 280)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(88, 24)
        Me.TextBox25.TabIndex = 84
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(80, 280)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 24)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "第２層 Q2 (m3/min)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox24
        '
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox24.Location = New System.Drawing.Point(384, 256)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(88, 24)
        Me.TextBox24.TabIndex = 82
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox23
        '
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox23.Location = New System.Drawing.Point(296, 256)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(88, 24)
        Me.TextBox23.TabIndex = 81
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(80, 256)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 24)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "第１層 Q1 (m3/min)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox2.Location = New System.Drawing.Point(208, 182)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(264, 40)
        Me.TextBox2.TabIndex = 48
        '
        'TextBox922
        '
        Me.TextBox922.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox922.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox922.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox922.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox922.Location = New System.Drawing.Point(384, 152)
        Me.TextBox922.Multiline = True
        Me.TextBox922.Name = "TextBox922"
        Me.TextBox922.Size = New System.Drawing.Size(88, 24)
        Me.TextBox922.TabIndex = 47
        Me.TextBox922.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label918
        '
        Me.Label918.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label918.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label918.Location = New System.Drawing.Point(384, 128)
        Me.Label918.Name = "Label918"
        Me.Label918.Size = New System.Drawing.Size(88, 24)
        Me.Label918.TabIndex = 46
        Me.Label918.Text = "設置数"
        Me.Label918.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox921
        '
        Me.TextBox921.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox921.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox921.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox921.Location = New System.Drawing.Point(296, 152)
        Me.TextBox921.Multiline = True
        Me.TextBox921.Name = "TextBox921"
        Me.TextBox921.ReadOnly = True
        Me.TextBox921.Size = New System.Drawing.Size(88, 24)
        Me.TextBox921.TabIndex = 45
        Me.TextBox921.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox916
        '
        Me.TextBox916.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox916.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox916.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox916.Location = New System.Drawing.Point(208, 152)
        Me.TextBox916.Multiline = True
        Me.TextBox916.Name = "TextBox916"
        Me.TextBox916.ReadOnly = True
        Me.TextBox916.Size = New System.Drawing.Size(88, 24)
        Me.TextBox916.TabIndex = 44
        Me.TextBox916.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label917
        '
        Me.Label917.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label917.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label917.Location = New System.Drawing.Point(8, 152)
        Me.Label917.Name = "Label917"
        Me.Label917.Size = New System.Drawing.Size(200, 24)
        Me.Label917.TabIndex = 43
        Me.Label917.Text = "ディープウエル必要本数 n(本)"
        Me.Label917.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox920
        '
        Me.TextBox920.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox920.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox920.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox920.Location = New System.Drawing.Point(296, 128)
        Me.TextBox920.Multiline = True
        Me.TextBox920.Name = "TextBox920"
        Me.TextBox920.ReadOnly = True
        Me.TextBox920.Size = New System.Drawing.Size(88, 24)
        Me.TextBox920.TabIndex = 42
        Me.TextBox920.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox915
        '
        Me.TextBox915.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox915.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox915.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox915.Location = New System.Drawing.Point(208, 128)
        Me.TextBox915.Multiline = True
        Me.TextBox915.Name = "TextBox915"
        Me.TextBox915.ReadOnly = True
        Me.TextBox915.Size = New System.Drawing.Size(88, 24)
        Me.TextBox915.TabIndex = 41
        Me.TextBox915.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label916
        '
        Me.Label916.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label916.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label916.Location = New System.Drawing.Point(8, 224)
        Me.Label916.Name = "Label916"
        Me.Label916.Size = New System.Drawing.Size(72, 272)
        Me.Label916.TabIndex = 40
        Me.Label916.Text = "層別総揚水量 Qi (m3/min)"
        Me.Label916.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox919
        '
        Me.TextBox919.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox919.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox919.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox919.Location = New System.Drawing.Point(296, 104)
        Me.TextBox919.Multiline = True
        Me.TextBox919.Name = "TextBox919"
        Me.TextBox919.ReadOnly = True
        Me.TextBox919.Size = New System.Drawing.Size(88, 24)
        Me.TextBox919.TabIndex = 39
        Me.TextBox919.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox914
        '
        Me.TextBox914.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox914.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox914.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox914.Location = New System.Drawing.Point(208, 104)
        Me.TextBox914.Multiline = True
        Me.TextBox914.Name = "TextBox914"
        Me.TextBox914.ReadOnly = True
        Me.TextBox914.Size = New System.Drawing.Size(88, 24)
        Me.TextBox914.TabIndex = 38
        Me.TextBox914.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label915
        '
        Me.Label915.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label915.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label915.Location = New System.Drawing.Point(8, 104)
        Me.Label915.Name = "Label915"
        Me.Label915.Size = New System.Drawing.Size(200, 24)
        Me.Label915.TabIndex = 37
        Me.Label915.Text = "総揚水量   　 　  　Q (m3/min)"
        Me.Label915.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox918
        '
        Me.TextBox918.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox918.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox918.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox918.Location = New System.Drawing.Point(296, 56)
        Me.TextBox918.Multiline = True
        Me.TextBox918.Name = "TextBox918"
        Me.TextBox918.ReadOnly = True
        Me.TextBox918.Size = New System.Drawing.Size(88, 24)
        Me.TextBox918.TabIndex = 36
        Me.TextBox918.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox913
        '
        Me.TextBox913.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox913.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox913.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox913.Location = New System.Drawing.Point(208, 56)
        Me.TextBox913.Multiline = True
        Me.TextBox913.Name = "TextBox913"
        Me.TextBox913.ReadOnly = True
        Me.TextBox913.Size = New System.Drawing.Size(88, 24)
        Me.TextBox913.TabIndex = 35
        Me.TextBox913.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label914
        '
        Me.Label914.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label914.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label914.Location = New System.Drawing.Point(8, 56)
        Me.Label914.Name = "Label914"
        Me.Label914.Size = New System.Drawing.Size(200, 24)
        Me.Label914.TabIndex = 34
        Me.Label914.Text = "影響半径　          R (m)"
        Me.Label914.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox917
        '
        Me.TextBox917.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox917.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox917.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox917.Location = New System.Drawing.Point(296, 32)
        Me.TextBox917.Multiline = True
        Me.TextBox917.Name = "TextBox917"
        Me.TextBox917.ReadOnly = True
        Me.TextBox917.Size = New System.Drawing.Size(88, 24)
        Me.TextBox917.TabIndex = 33
        Me.TextBox917.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox912
        '
        Me.TextBox912.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox912.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox912.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox912.Location = New System.Drawing.Point(208, 32)
        Me.TextBox912.Multiline = True
        Me.TextBox912.Name = "TextBox912"
        Me.TextBox912.ReadOnly = True
        Me.TextBox912.Size = New System.Drawing.Size(88, 24)
        Me.TextBox912.TabIndex = 32
        Me.TextBox912.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label912
        '
        Me.Label912.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label912.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label912.Location = New System.Drawing.Point(296, 8)
        Me.Label912.Name = "Label912"
        Me.Label912.Size = New System.Drawing.Size(88, 24)
        Me.Label912.TabIndex = 31
        Me.Label912.Text = "設計値"
        Me.Label912.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label911
        '
        Me.Label911.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label911.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label911.Location = New System.Drawing.Point(208, 8)
        Me.Label911.Name = "Label911"
        Me.Label911.Size = New System.Drawing.Size(88, 24)
        Me.Label911.TabIndex = 30
        Me.Label911.Text = "計算結果"
        Me.Label911.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label910
        '
        Me.Label910.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label910.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label910.Location = New System.Drawing.Point(8, 8)
        Me.Label910.Name = "Label910"
        Me.Label910.Size = New System.Drawing.Size(200, 24)
        Me.Label910.TabIndex = 29
        Me.Label910.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label913
        '
        Me.Label913.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label913.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label913.Location = New System.Drawing.Point(8, 32)
        Me.Label913.Name = "Label913"
        Me.Label913.Size = New System.Drawing.Size(200, 24)
        Me.Label913.TabIndex = 28
        Me.Label913.Text = "仮想井戸半径　     ｒ (m)"
        Me.Label913.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button903
        '
        Me.Button903.BackColor = System.Drawing.SystemColors.Control
        Me.Button903.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button903.Location = New System.Drawing.Point(20, 16)
        Me.Button903.Name = "Button903"
        Me.Button903.Size = New System.Drawing.Size(168, 32)
        Me.Button903.TabIndex = 28
        Me.Button903.Text = "計算処理"
        Me.Button903.UseVisualStyleBackColor = False
        '
        'Button904
        '
        Me.Button904.Location = New System.Drawing.Point(356, 54)
        Me.Button904.Name = "Button904"
        Me.Button904.Size = New System.Drawing.Size(152, 24)
        Me.Button904.TabIndex = 29
        Me.Button904.Text = "ウエル設置数変更"
        '
        'TextBox67
        '
        Me.TextBox67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox67.Location = New System.Drawing.Point(20, 54)
        Me.TextBox67.Multiline = True
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(168, 24)
        Me.TextBox67.TabIndex = 32
        '
        'Form9
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(520, 736)
        Me.Controls.Add(Me.TextBox67)
        Me.Controls.Add(Me.Button904)
        Me.Controls.Add(Me.Button903)
        Me.Controls.Add(Me.TabControl901)
        Me.Controls.Add(Me.Button902)
        Me.Controls.Add(Me.Button901)
        Me.Controls.Add(Me.Label921)
        Me.Controls.Add(Me.Label920)
        Me.Controls.Add(Me.Label919)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "揚水量・ディープウエル本数の決定"
        Me.TabControl901.ResumeLayout(False)
        Me.TabPage901.ResumeLayout(False)
        Me.TabPage901.PerformLayout()
        Me.TabPage902.ResumeLayout(False)
        Me.TabPage902.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
