<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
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

    Friend WithEvents Button1001 As System.Windows.Forms.Button
    Friend WithEvents Button1002 As System.Windows.Forms.Button
    Friend WithEvents Button1003 As System.Windows.Forms.Button
    Friend WithEvents TabControl1001 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1001 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1002 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1001 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1002 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1001 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1002 As System.Windows.Forms.RadioButton
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1001 = New System.Windows.Forms.Button
        Me.Button1002 = New System.Windows.Forms.Button
        Me.Button1003 = New System.Windows.Forms.Button
        Me.TabControl1001 = New System.Windows.Forms.TabControl
        Me.TabPage1001 = New System.Windows.Forms.TabPage
        Me.TabPage1002 = New System.Windows.Forms.TabPage
        Me.TextBox1001 = New System.Windows.Forms.TextBox
        Me.TextBox1002 = New System.Windows.Forms.TextBox
        Me.RadioButton1001 = New System.Windows.Forms.RadioButton
        Me.RadioButton1002 = New System.Windows.Forms.RadioButton
        Me.TabControl1001.SuspendLayout()
        Me.TabPage1001.SuspendLayout()
        Me.TabPage1002.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1001
        '
        Me.Button1001.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1001.Location = New System.Drawing.Point(568, 24)
        Me.Button1001.Name = "Button1001"
        Me.Button1001.Size = New System.Drawing.Size(90, 30)
        Me.Button1001.TabIndex = 0
        Me.Button1001.Text = "OK"
        Me.Button1001.UseVisualStyleBackColor = True
        '
        'Button1002
        '
        Me.Button1002.Location = New System.Drawing.Point(568, 60)
        Me.Button1002.Name = "Button1002"
        Me.Button1002.Size = New System.Drawing.Size(90, 30)
        Me.Button1002.TabIndex = 1
        Me.Button1002.Text = "キャンセル"
        Me.Button1002.UseVisualStyleBackColor = True
        '
        'Button1003
        '
        Me.Button1003.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1003.Location = New System.Drawing.Point(16, 8)
        Me.Button1003.Name = "Button1003"
        Me.Button1003.Size = New System.Drawing.Size(176, 32)
        Me.Button1003.TabIndex = 2
        Me.Button1003.Text = "計算処理"
        Me.Button1003.UseVisualStyleBackColor = True
        '
        'RadioButton1001
        '
        Me.RadioButton1001.Location = New System.Drawing.Point(208, 4)
        Me.RadioButton1001.Name = "RadioButton1001"
        Me.RadioButton1001.Size = New System.Drawing.Size(340, 20)
        Me.RadioButton1001.TabIndex = 3
        Me.RadioButton1001.Text = "Ｑｗ：配置したディープウエルによる総揚水量"
        '
        'RadioButton1002
        '
        Me.RadioButton1002.Location = New System.Drawing.Point(208, 24)
        Me.RadioButton1002.Name = "RadioButton1002"
        Me.RadioButton1002.Size = New System.Drawing.Size(340, 20)
        Me.RadioButton1002.TabIndex = 4
        Me.RadioButton1002.Text = "Ｑｏ・ｆ：掘削部全体を所定の水位低下量にする必要揚水量"
        '
        'TextBox1001
        '
        Me.TextBox1001.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1001.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1001.Multiline = True
        Me.TextBox1001.Name = "TextBox1001"
        Me.TextBox1001.ReadOnly = True
        Me.TextBox1001.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1001.WordWrap = False
        '
        'TabPage1001
        '
        Me.TabPage1001.Controls.Add(Me.TextBox1001)
        Me.TabPage1001.Name = "TabPage1001"
        Me.TabPage1001.Text = "定常状態"
        '
        'TextBox1002
        '
        Me.TextBox1002.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1002.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1002.Multiline = True
        Me.TextBox1002.Name = "TextBox1002"
        Me.TextBox1002.ReadOnly = True
        Me.TextBox1002.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1002.WordWrap = False
        '
        'TabPage1002
        '
        Me.TabPage1002.Controls.Add(Me.TextBox1002)
        Me.TabPage1002.Name = "TabPage1002"
        Me.TabPage1002.Text = "非定常状態"
        '
        'TabControl1001
        '
        Me.TabControl1001.Controls.Add(Me.TabPage1001)
        Me.TabControl1001.Controls.Add(Me.TabPage1002)
        Me.TabControl1001.Location = New System.Drawing.Point(8, 48)
        Me.TabControl1001.Name = "TabControl1001"
        Me.TabControl1001.SelectedIndex = 0
        Me.TabControl1001.Size = New System.Drawing.Size(552, 416)
        Me.TabControl1001.TabIndex = 5
        '
        'Form10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 472)
        Me.Controls.Add(Me.Button1001)
        Me.Controls.Add(Me.Button1002)
        Me.Controls.Add(Me.Button1003)
        Me.Controls.Add(Me.RadioButton1001)
        Me.Controls.Add(Me.RadioButton1002)
        Me.Controls.Add(Me.TabControl1001)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "群井戸または単一井戸の水位低下量"
        Me.TabControl1001.ResumeLayout(False)
        Me.TabPage1001.ResumeLayout(False)
        Me.TabPage1001.PerformLayout()
        Me.TabPage1002.ResumeLayout(False)
        Me.TabPage1002.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
