<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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

    Friend WithEvents GroupBox201 As System.Windows.Forms.GroupBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents TextBox201 As System.Windows.Forms.TextBox
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents ComboBox201 As System.Windows.Forms.ComboBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents ComboBox202 As System.Windows.Forms.ComboBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents ComboBox203 As System.Windows.Forms.ComboBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents ComboBox204 As System.Windows.Forms.ComboBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents ComboBox205 As System.Windows.Forms.ComboBox
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents ComboBox206 As System.Windows.Forms.ComboBox
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents ComboBox207 As System.Windows.Forms.ComboBox
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents ComboBox208 As System.Windows.Forms.ComboBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents ComboBox209 As System.Windows.Forms.ComboBox
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents ComboBox210 As System.Windows.Forms.ComboBox
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents TextBox202 As System.Windows.Forms.TextBox
    Friend WithEvents Button201 As System.Windows.Forms.Button
    Friend WithEvents Button202 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox201 = New System.Windows.Forms.GroupBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.TextBox201 = New System.Windows.Forms.TextBox
        Me.Label202 = New System.Windows.Forms.Label
        Me.ComboBox201 = New System.Windows.Forms.ComboBox
        Me.Label203 = New System.Windows.Forms.Label
        Me.ComboBox202 = New System.Windows.Forms.ComboBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.ComboBox203 = New System.Windows.Forms.ComboBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.ComboBox204 = New System.Windows.Forms.ComboBox
        Me.Label206 = New System.Windows.Forms.Label
        Me.ComboBox205 = New System.Windows.Forms.ComboBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.ComboBox206 = New System.Windows.Forms.ComboBox
        Me.Label208 = New System.Windows.Forms.Label
        Me.ComboBox207 = New System.Windows.Forms.ComboBox
        Me.Label209 = New System.Windows.Forms.Label
        Me.ComboBox208 = New System.Windows.Forms.ComboBox
        Me.Label210 = New System.Windows.Forms.Label
        Me.ComboBox209 = New System.Windows.Forms.ComboBox
        Me.Label211 = New System.Windows.Forms.Label
        Me.ComboBox210 = New System.Windows.Forms.ComboBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.TextBox202 = New System.Windows.Forms.TextBox
        Me.Button201 = New System.Windows.Forms.Button
        Me.Button202 = New System.Windows.Forms.Button
        Me.GroupBox201.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox201
        '
        Me.GroupBox201.Controls.Add(Me.TextBox202)
        Me.GroupBox201.Controls.Add(Me.Label212)
        Me.GroupBox201.Controls.Add(Me.ComboBox210)
        Me.GroupBox201.Controls.Add(Me.Label211)
        Me.GroupBox201.Controls.Add(Me.ComboBox209)
        Me.GroupBox201.Controls.Add(Me.Label210)
        Me.GroupBox201.Controls.Add(Me.ComboBox208)
        Me.GroupBox201.Controls.Add(Me.Label209)
        Me.GroupBox201.Controls.Add(Me.ComboBox207)
        Me.GroupBox201.Controls.Add(Me.Label208)
        Me.GroupBox201.Controls.Add(Me.ComboBox206)
        Me.GroupBox201.Controls.Add(Me.Label207)
        Me.GroupBox201.Controls.Add(Me.ComboBox205)
        Me.GroupBox201.Controls.Add(Me.Label206)
        Me.GroupBox201.Controls.Add(Me.ComboBox204)
        Me.GroupBox201.Controls.Add(Me.Label205)
        Me.GroupBox201.Controls.Add(Me.ComboBox203)
        Me.GroupBox201.Controls.Add(Me.Label204)
        Me.GroupBox201.Controls.Add(Me.ComboBox202)
        Me.GroupBox201.Controls.Add(Me.Label203)
        Me.GroupBox201.Controls.Add(Me.ComboBox201)
        Me.GroupBox201.Controls.Add(Me.Label202)
        Me.GroupBox201.Controls.Add(Me.TextBox201)
        Me.GroupBox201.Controls.Add(Me.Label201)
        Me.GroupBox201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox201.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox201.Name = "GroupBox201"
        Me.GroupBox201.Size = New System.Drawing.Size(596, 370)
        Me.GroupBox201.TabIndex = 0
        Me.GroupBox201.TabStop = False
        Me.GroupBox201.Text = "基本データ"
        '
        'Label201
        '
        Me.Label201.Text = "工事名"
        Me.Label201.Location = New System.Drawing.Point(16, 24)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(190, 20)
        Me.Label201.TabIndex = 1
        '
        'TextBox201
        '
        Me.TextBox201.MaxLength = 60
        Me.TextBox201.Location = New System.Drawing.Point(210, 24)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(370, 19)
        Me.TextBox201.TabIndex = 2
        '
        'Label202
        '
        Me.Label202.Text = "経過時間"
        Me.Label202.Location = New System.Drawing.Point(16, 52)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(190, 20)
        Me.Label202.TabIndex = 3
        '
        'ComboBox201
        '
        Me.ComboBox201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox201.FormattingEnabled = True
        Me.ComboBox201.Items.AddRange(New Object() {"定常状態", "非定常状態"})
        Me.ComboBox201.Location = New System.Drawing.Point(210, 52)
        Me.ComboBox201.Name = "ComboBox201"
        Me.ComboBox201.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox201.TabIndex = 4
        '
        'Label203
        '
        Me.Label203.Text = "影響半径の算定方法"
        Me.Label203.Location = New System.Drawing.Point(16, 80)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(190, 20)
        Me.Label203.TabIndex = 5
        '
        'ComboBox202
        '
        Me.ComboBox202.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox202.FormattingEnabled = True
        Me.ComboBox202.Items.AddRange(New Object() {"計算式により求める", "入力値を用いる"})
        Me.ComboBox202.Location = New System.Drawing.Point(210, 80)
        Me.ComboBox202.Name = "ComboBox202"
        Me.ComboBox202.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox202.TabIndex = 6
        '
        'Label204
        '
        Me.Label204.Text = "地下水状態"
        Me.Label204.Location = New System.Drawing.Point(16, 108)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(190, 20)
        Me.Label204.TabIndex = 7
        '
        'ComboBox203
        '
        Me.ComboBox203.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox203.FormattingEnabled = True
        Me.ComboBox203.Items.AddRange(New Object() {"被圧地下水", "不圧地下水"})
        Me.ComboBox203.Location = New System.Drawing.Point(210, 108)
        Me.ComboBox203.Name = "ComboBox203"
        Me.ComboBox203.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox203.TabIndex = 8
        '
        'Label205
        '
        Me.Label205.Text = "適用条件"
        Me.Label205.Location = New System.Drawing.Point(16, 136)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(190, 20)
        Me.Label205.TabIndex = 9
        '
        'ComboBox204
        '
        Me.ComboBox204.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox204.FormattingEnabled = True
        Me.ComboBox204.Items.AddRange(New Object() {"被圧地下水完全貫入状態", "被圧地下水不完全貫入状態", "不圧地下水完全貫入状態", "不圧地下水不完全貫入状態", "軸対称浸透被圧帯水層不完全貫入状態(井底からのみ排水)", "断面２次元浸透被圧帯水層完全貫入状態", "断面２次元浸透被圧帯水層不完全貫入状態", "断面２次元浸透不圧帯水層完全貫入状態", "断面２次元浸透不圧帯水層不完全貫入状態", "断面２次元浸透不圧帯水層完全貫入状態(不透水層が深い)", "軸対称被圧完全貫入状態(非定常)", "軸対称不圧完全貫入状態(非定常)"})
        Me.ComboBox204.Location = New System.Drawing.Point(210, 136)
        Me.ComboBox204.Name = "ComboBox204"
        Me.ComboBox204.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox204.TabIndex = 10
        '
        'Label206
        '
        Me.Label206.Text = "必要揚水量の計算"
        Me.Label206.Location = New System.Drawing.Point(16, 164)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(190, 20)
        Me.Label206.TabIndex = 11
        '
        'ComboBox205
        '
        Me.ComboBox205.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox205.FormattingEnabled = True
        Me.ComboBox205.Items.AddRange(New Object() {"掘削部全体の必要揚水量を群井戸として計算", "掘削部全体の必要揚水量を単一井戸として計算"})
        Me.ComboBox205.Location = New System.Drawing.Point(210, 164)
        Me.ComboBox205.Name = "ComboBox205"
        Me.ComboBox205.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox205.TabIndex = 12
        '
        'Label207
        '
        Me.Label207.Text = "透水係数の単位"
        Me.Label207.Location = New System.Drawing.Point(16, 192)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(190, 20)
        Me.Label207.TabIndex = 13
        '
        'ComboBox206
        '
        Me.ComboBox206.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox206.FormattingEnabled = True
        Me.ComboBox206.Items.AddRange(New Object() {"m/min", "m/sec", "cm/min", "cm/sec"})
        Me.ComboBox206.Location = New System.Drawing.Point(210, 192)
        Me.ComboBox206.Name = "ComboBox206"
        Me.ComboBox206.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox206.TabIndex = 14
        '
        'Label208
        '
        Me.Label208.Text = "止水壁"
        Me.Label208.Location = New System.Drawing.Point(16, 220)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(190, 20)
        Me.Label208.TabIndex = 15
        '
        'ComboBox207
        '
        Me.ComboBox207.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox207.FormattingEnabled = True
        Me.ComboBox207.Items.AddRange(New Object() {"有", "無"})
        Me.ComboBox207.Location = New System.Drawing.Point(210, 220)
        Me.ComboBox207.Name = "ComboBox207"
        Me.ComboBox207.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox207.TabIndex = 16
        '
        'Label209
        '
        Me.Label209.Text = "平均透水係数の算定方法"
        Me.Label209.Location = New System.Drawing.Point(16, 248)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(190, 20)
        Me.Label209.TabIndex = 17
        '
        'ComboBox208
        '
        Me.ComboBox208.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox208.FormattingEnabled = True
        Me.ComboBox208.Items.AddRange(New Object() {"帯水層全体の加重平均値", "水位低下計画範囲加重平均値"})
        Me.ComboBox208.Location = New System.Drawing.Point(210, 248)
        Me.ComboBox208.Name = "ComboBox208"
        Me.ComboBox208.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox208.TabIndex = 18
        '
        'Label210
        '
        Me.Label210.Text = "影響圏"
        Me.Label210.Location = New System.Drawing.Point(16, 276)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(190, 20)
        Me.Label210.TabIndex = 19
        '
        'ComboBox209
        '
        Me.ComboBox209.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox209.FormattingEnabled = True
        Me.ComboBox209.Items.AddRange(New Object() {"影響圏を無視する", "影響圏を無視しない"})
        Me.ComboBox209.Location = New System.Drawing.Point(210, 276)
        Me.ComboBox209.Name = "ComboBox209"
        Me.ComboBox209.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox209.TabIndex = 20
        '
        'Label211
        '
        Me.Label211.Text = "井戸状態"
        Me.Label211.Location = New System.Drawing.Point(16, 304)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(190, 20)
        Me.Label211.TabIndex = 21
        '
        'ComboBox210
        '
        Me.ComboBox210.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox210.FormattingEnabled = True
        Me.ComboBox210.Items.AddRange(New Object() {"完全貫入井戸", "不完全貫入井戸"})
        Me.ComboBox210.Location = New System.Drawing.Point(210, 304)
        Me.ComboBox210.Name = "ComboBox210"
        Me.ComboBox210.Size = New System.Drawing.Size(370, 20)
        Me.ComboBox210.TabIndex = 22
        '
        'Label212
        '
        Me.Label212.Text = "断面２次元浸透延長 L (m)"
        Me.Label212.Location = New System.Drawing.Point(16, 332)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(190, 20)
        Me.Label212.TabIndex = 23
        '
        'TextBox202
        '
        Me.TextBox202.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox202.Location = New System.Drawing.Point(210, 332)
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.Size = New System.Drawing.Size(120, 19)
        Me.TextBox202.TabIndex = 24
        '
        'Button201
        '
        Me.Button201.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button201.Location = New System.Drawing.Point(418, 392)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(90, 30)
        Me.Button201.TabIndex = 25
        Me.Button201.Text = "OK"
        Me.Button201.UseVisualStyleBackColor = True
        '
        'Button202
        '
        Me.Button202.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button202.Location = New System.Drawing.Point(518, 392)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(90, 30)
        Me.Button202.TabIndex = 26
        Me.Button202.Text = "キャンセル"
        Me.Button202.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 434)
        Me.Controls.Add(Me.GroupBox201)
        Me.Controls.Add(Me.Button201)
        Me.Controls.Add(Me.Button202)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "基本データ"
        Me.GroupBox201.ResumeLayout(False)
        Me.GroupBox201.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
