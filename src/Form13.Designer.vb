<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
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

    Friend WithEvents GroupBox1301 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1301 As System.Windows.Forms.TextBox
    Friend WithEvents Label1301 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1302 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1302 As System.Windows.Forms.TextBox
    Friend WithEvents Label1302 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1303 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1304 As System.Windows.Forms.TextBox
    Friend WithEvents Label1304 As System.Windows.Forms.Label
    Friend WithEvents Label1303 As System.Windows.Forms.Label
    Friend WithEvents Button1302 As System.Windows.Forms.Button
    Friend WithEvents Button1301 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1301 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1303 As System.Windows.Forms.TextBox
    Friend WithEvents Button1303 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form13))
        Me.GroupBox1301 = New System.Windows.Forms.GroupBox
        Me.TextBox1301 = New System.Windows.Forms.TextBox
        Me.Label1301 = New System.Windows.Forms.Label
        Me.GroupBox1302 = New System.Windows.Forms.GroupBox
        Me.TextBox1302 = New System.Windows.Forms.TextBox
        Me.Label1302 = New System.Windows.Forms.Label
        Me.GroupBox1303 = New System.Windows.Forms.GroupBox
        Me.TextBox1304 = New System.Windows.Forms.TextBox
        Me.Label1304 = New System.Windows.Forms.Label
        Me.Label1303 = New System.Windows.Forms.Label
        Me.ComboBox1301 = New System.Windows.Forms.ComboBox
        Me.Button1303 = New System.Windows.Forms.Button
        Me.Button1302 = New System.Windows.Forms.Button
        Me.Button1301 = New System.Windows.Forms.Button
        Me.TextBox1303 = New System.Windows.Forms.TextBox
        Me.GroupBox1301.SuspendLayout()
        Me.GroupBox1302.SuspendLayout()
        Me.GroupBox1303.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1301
        '
        Me.GroupBox1301.Controls.Add(Me.TextBox1301)
        Me.GroupBox1301.Controls.Add(Me.Label1301)
        Me.GroupBox1301.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox1301.Name = "GroupBox1301"
        Me.GroupBox1301.Size = New System.Drawing.Size(312, 64)
        Me.GroupBox1301.TabIndex = 0
        Me.GroupBox1301.TabStop = False
        Me.GroupBox1301.Text = "定常状態"
        '
        'TextBox1301
        '
        Me.TextBox1301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1301.Location = New System.Drawing.Point(208, 24)
        Me.TextBox1301.Multiline = True
        Me.TextBox1301.Name = "TextBox1301"
        Me.TextBox1301.ReadOnly = True
        Me.TextBox1301.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1301.TabIndex = 206
        Me.TextBox1301.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1301
        '
        Me.Label1301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1301.Location = New System.Drawing.Point(8, 24)
        Me.Label1301.Name = "Label1301"
        Me.Label1301.Size = New System.Drawing.Size(200, 24)
        Me.Label1301.TabIndex = 205
        Me.Label1301.Text = "必要揚水量   ｑo (m3/min)"
        Me.Label1301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1302
        '
        Me.GroupBox1302.Controls.Add(Me.TextBox1302)
        Me.GroupBox1302.Controls.Add(Me.Label1302)
        Me.GroupBox1302.Location = New System.Drawing.Point(16, 104)
        Me.GroupBox1302.Name = "GroupBox1302"
        Me.GroupBox1302.Size = New System.Drawing.Size(312, 64)
        Me.GroupBox1302.TabIndex = 1
        Me.GroupBox1302.TabStop = False
        Me.GroupBox1302.Text = "非定常状態"
        '
        'TextBox1302
        '
        Me.TextBox1302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1302.Location = New System.Drawing.Point(208, 24)
        Me.TextBox1302.Multiline = True
        Me.TextBox1302.Name = "TextBox1302"
        Me.TextBox1302.ReadOnly = True
        Me.TextBox1302.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1302.TabIndex = 206
        Me.TextBox1302.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1302
        '
        Me.Label1302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1302.Location = New System.Drawing.Point(8, 24)
        Me.Label1302.Name = "Label1302"
        Me.Label1302.Size = New System.Drawing.Size(200, 24)
        Me.Label1302.TabIndex = 205
        Me.Label1302.Text = "必要揚水量   ｑo (m3/min)"
        Me.Label1302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1303
        '
        Me.GroupBox1303.Controls.Add(Me.TextBox1304)
        Me.GroupBox1303.Controls.Add(Me.Label1304)
        Me.GroupBox1303.Controls.Add(Me.Label1303)
        Me.GroupBox1303.Controls.Add(Me.ComboBox1301)
        Me.GroupBox1303.Controls.Add(Me.Button1303)
        Me.GroupBox1303.Location = New System.Drawing.Point(16, 184)
        Me.GroupBox1303.Name = "GroupBox1303"
        Me.GroupBox1303.Size = New System.Drawing.Size(448, 176)
        Me.GroupBox1303.TabIndex = 2
        Me.GroupBox1303.TabStop = False
        Me.GroupBox1303.Text = "揚水ポンプの選定"
        '
        'TextBox1304
        '
        Me.TextBox1304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1304.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1304.Location = New System.Drawing.Point(240, 136)
        Me.TextBox1304.Multiline = True
        Me.TextBox1304.Name = "TextBox1304"
        Me.TextBox1304.Size = New System.Drawing.Size(88, 24)
        Me.TextBox1304.TabIndex = 208
        Me.TextBox1304.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1304
        '
        Me.Label1304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1304.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1304.Location = New System.Drawing.Point(8, 136)
        Me.Label1304.Name = "Label1304"
        Me.Label1304.Size = New System.Drawing.Size(232, 24)
        Me.Label1304.TabIndex = 207
        Me.Label1304.Text = "揚水ポンプ可能揚水量 Qｑ (m3/min)"
        Me.Label1304.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1303
        '
        Me.Label1303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1303.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1303.Location = New System.Drawing.Point(8, 24)
        Me.Label1303.Name = "Label1303"
        Me.Label1303.Size = New System.Drawing.Size(112, 112)
        Me.Label1303.TabIndex = 205
        Me.Label1303.Text = "使用揚水ポンプ"
        Me.Label1303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1301
        '
        Me.ComboBox1301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox1301.Items.AddRange(New Object() {"入力", "口径   40㎜　 0.15m3/min", "口径   50㎜　 0.25m3/min", "口径   65㎜　 0.40m3/min", "口径   80㎜　 0.65m3/min", "口径  100㎜ 　1.00m3/min", "口径  125㎜　 1.65m3/min", "口径  150㎜　 2.55m3/min", "口径  200㎜　 4.00m3/min", "口径  250㎜　 6.50m3/min", "口径  300㎜  10.00m3/min", "口径  360㎜　14.00m3/min", "口径  400㎜　16.00m3/min", "口径  450㎜　25.00m3/min", "口径  500㎜　30.00m3/min", "口径  550㎜　37.00m3/min", "口径  600㎜　45.00m3/min", "口径  700㎜　60.00m3/min", "口径  800㎜　85.00m3/min", "口径  900㎜　95.00m3/min", "口径 1000㎜ 130.00m3/min"})
        Me.ComboBox1301.Location = New System.Drawing.Point(120, 24)
        Me.ComboBox1301.MaxDropDownItems = 22
        Me.ComboBox1301.Name = "ComboBox1301"
        Me.ComboBox1301.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1301.Size = New System.Drawing.Size(208, 96)
        Me.ComboBox1301.TabIndex = 33
        '
        'Button1303
        '
        Me.Button1303.BackColor = System.Drawing.SystemColors.Control
        Me.Button1303.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1303.Location = New System.Drawing.Point(352, 24)
        Me.Button1303.Name = "Button1303"
        Me.Button1303.Size = New System.Drawing.Size(80, 24)
        Me.Button1303.TabIndex = 210
        Me.Button1303.Text = "OK"
        Me.Button1303.UseVisualStyleBackColor = False
        '
        'Button1302
        '
        Me.Button1302.BackColor = System.Drawing.SystemColors.Control
        Me.Button1302.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1302.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1302.Location = New System.Drawing.Point(368, 64)
        Me.Button1302.Name = "Button1302"
        Me.Button1302.Size = New System.Drawing.Size(80, 24)
        Me.Button1302.TabIndex = 32
        Me.Button1302.Text = "キャンセル"
        Me.Button1302.UseVisualStyleBackColor = False
        '
        'Button1301
        '
        Me.Button1301.BackColor = System.Drawing.SystemColors.Control
        Me.Button1301.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1301.Enabled = False
        Me.Button1301.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1301.Location = New System.Drawing.Point(368, 24)
        Me.Button1301.Name = "Button1301"
        Me.Button1301.Size = New System.Drawing.Size(80, 24)
        Me.Button1301.TabIndex = 31
        Me.Button1301.Text = "OK"
        Me.Button1301.UseVisualStyleBackColor = False
        Me.Button1301.Visible = False
        '
        'TextBox1303
        '
        Me.TextBox1303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1303.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1303.Location = New System.Drawing.Point(136, 296)
        Me.TextBox1303.Multiline = True
        Me.TextBox1303.Name = "TextBox1303"
        Me.TextBox1303.Size = New System.Drawing.Size(208, 24)
        Me.TextBox1303.TabIndex = 209
        Me.TextBox1303.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Form13
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(496, 453)
        Me.Controls.Add(Me.TextBox1303)
        Me.Controls.Add(Me.Button1301)
        Me.Controls.Add(Me.GroupBox1303)
        Me.Controls.Add(Me.GroupBox1302)
        Me.Controls.Add(Me.GroupBox1301)
        Me.Controls.Add(Me.Button1302)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form13"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "揚水ポンプの選定"
        Me.GroupBox1301.ResumeLayout(False)
        Me.GroupBox1301.PerformLayout()
        Me.GroupBox1302.ResumeLayout(False)
        Me.GroupBox1302.PerformLayout()
        Me.GroupBox1303.ResumeLayout(False)
        Me.GroupBox1303.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
