<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form18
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

    Friend WithEvents Button1801 As System.Windows.Forms.Button
    Friend WithEvents Button1802 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1801 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1801 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1802 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1803 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1801 As System.Windows.Forms.Label
    Friend WithEvents TextBox1801 As System.Windows.Forms.TextBox
    Friend WithEvents Label1802 As System.Windows.Forms.Label
    Friend WithEvents TextBox1802 As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1801 = New System.Windows.Forms.Button
        Me.Button1802 = New System.Windows.Forms.Button
        Me.GroupBox1801 = New System.Windows.Forms.GroupBox
        Me.RadioButton1801 = New System.Windows.Forms.RadioButton
        Me.RadioButton1802 = New System.Windows.Forms.RadioButton
        Me.RadioButton1803 = New System.Windows.Forms.RadioButton
        Me.Label1801 = New System.Windows.Forms.Label
        Me.TextBox1801 = New System.Windows.Forms.TextBox
        Me.Label1802 = New System.Windows.Forms.Label
        Me.TextBox1802 = New System.Windows.Forms.TextBox
        Me.GroupBox1801.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1801
        '
        Me.Button1801.Location = New System.Drawing.Point(200, 190)
        Me.Button1801.Name = "Button1801"
        Me.Button1801.Size = New System.Drawing.Size(90, 30)
        Me.Button1801.TabIndex = 3
        Me.Button1801.Text = "OK"
        Me.Button1801.UseVisualStyleBackColor = True
        '
        'Button1802
        '
        Me.Button1802.Location = New System.Drawing.Point(300, 190)
        Me.Button1802.Name = "Button1802"
        Me.Button1802.Size = New System.Drawing.Size(90, 30)
        Me.Button1802.TabIndex = 4
        Me.Button1802.Text = "キャンセル"
        Me.Button1802.UseVisualStyleBackColor = True
        '
        'GroupBox1801
        '
        Me.GroupBox1801.Controls.Add(Me.RadioButton1801)
        Me.GroupBox1801.Controls.Add(Me.RadioButton1802)
        Me.GroupBox1801.Controls.Add(Me.RadioButton1803)
        Me.GroupBox1801.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1801.Name = "GroupBox1801"
        Me.GroupBox1801.Size = New System.Drawing.Size(376, 100)
        Me.GroupBox1801.TabIndex = 0
        Me.GroupBox1801.TabStop = False
        Me.GroupBox1801.Text = "計画地下水位の計画位置"
        '
        'RadioButton1801
        '
        Me.RadioButton1801.Location = New System.Drawing.Point(15, 20)
        Me.RadioButton1801.Name = "RadioButton1801"
        Me.RadioButton1801.Size = New System.Drawing.Size(350, 20)
        Me.RadioButton1801.TabIndex = 0
        Me.RadioButton1801.Text = "ディープウエルを配置した平面形状の図心位置とする"
        Me.RadioButton1801.UseVisualStyleBackColor = True
        '
        'RadioButton1802
        '
        Me.RadioButton1802.Location = New System.Drawing.Point(15, 45)
        Me.RadioButton1802.Name = "RadioButton1802"
        Me.RadioButton1802.Size = New System.Drawing.Size(350, 20)
        Me.RadioButton1802.TabIndex = 1
        Me.RadioButton1802.Text = "掘削部の平面形状の図心位置とする"
        Me.RadioButton1802.UseVisualStyleBackColor = True
        '
        'RadioButton1803
        '
        Me.RadioButton1803.Location = New System.Drawing.Point(15, 70)
        Me.RadioButton1803.Name = "RadioButton1803"
        Me.RadioButton1803.Size = New System.Drawing.Size(350, 20)
        Me.RadioButton1803.TabIndex = 2
        Me.RadioButton1803.Text = "任意の位置とする"
        Me.RadioButton1803.UseVisualStyleBackColor = True
        '
        'Label1801
        '
        Me.Label1801.AutoSize = True
        Me.Label1801.Location = New System.Drawing.Point(12, 125)
        Me.Label1801.Name = "Label1801"
        Me.Label1801.Size = New System.Drawing.Size(220, 12)
        Me.Label1801.Text = "Ｐ：計画位置の座標　Ｘ(m)"
        '
        'TextBox1801
        '
        Me.TextBox1801.Location = New System.Drawing.Point(270, 122)
        Me.TextBox1801.Name = "TextBox1801"
        Me.TextBox1801.ReadOnly = True
        Me.TextBox1801.Size = New System.Drawing.Size(118, 19)
        Me.TextBox1801.TabIndex = 1
        Me.TextBox1801.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1802
        '
        Me.Label1802.AutoSize = True
        Me.Label1802.Location = New System.Drawing.Point(12, 155)
        Me.Label1802.Name = "Label1802"
        Me.Label1802.Size = New System.Drawing.Size(220, 12)
        Me.Label1802.Text = "Ｐ：計画位置の座標　Ｙ(m)"
        '
        'TextBox1802
        '
        Me.TextBox1802.Location = New System.Drawing.Point(270, 152)
        Me.TextBox1802.Name = "TextBox1802"
        Me.TextBox1802.ReadOnly = True
        Me.TextBox1802.Size = New System.Drawing.Size(118, 19)
        Me.TextBox1802.TabIndex = 2
        Me.TextBox1802.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Form18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 230)
        Me.Controls.Add(Me.GroupBox1801)
        Me.Controls.Add(Me.Label1801)
        Me.Controls.Add(Me.TextBox1801)
        Me.Controls.Add(Me.Label1802)
        Me.Controls.Add(Me.TextBox1802)
        Me.Controls.Add(Me.Button1801)
        Me.Controls.Add(Me.Button1802)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "計画地下水位の計画位置"
        Me.GroupBox1801.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
