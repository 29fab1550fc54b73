<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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

    Friend WithEvents Button1101 As System.Windows.Forms.Button
    Friend WithEvents Button1102 As System.Windows.Forms.Button
    Friend WithEvents Button1103 As System.Windows.Forms.Button
    Friend WithEvents TabControl1101 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1101 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1102 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1102 As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1101 = New System.Windows.Forms.Button
        Me.Button1102 = New System.Windows.Forms.Button
        Me.Button1103 = New System.Windows.Forms.Button
        Me.TabControl1101 = New System.Windows.Forms.TabControl
        Me.TabPage1101 = New System.Windows.Forms.TabPage
        Me.TabPage1102 = New System.Windows.Forms.TabPage
        Me.TextBox1101 = New System.Windows.Forms.TextBox
        Me.TextBox1102 = New System.Windows.Forms.TextBox
        Me.TabControl1101.SuspendLayout()
        Me.TabPage1101.SuspendLayout()
        Me.TabPage1102.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1101
        '
        Me.Button1101.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1101.Location = New System.Drawing.Point(568, 24)
        Me.Button1101.Name = "Button1101"
        Me.Button1101.Size = New System.Drawing.Size(90, 30)
        Me.Button1101.TabIndex = 0
        Me.Button1101.Text = "OK"
        Me.Button1101.UseVisualStyleBackColor = True
        '
        'Button1102
        '
        Me.Button1102.Location = New System.Drawing.Point(568, 60)
        Me.Button1102.Name = "Button1102"
        Me.Button1102.Size = New System.Drawing.Size(90, 30)
        Me.Button1102.TabIndex = 1
        Me.Button1102.Text = "キャンセル"
        Me.Button1102.UseVisualStyleBackColor = True
        '
        'Button1103
        '
        Me.Button1103.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1103.Location = New System.Drawing.Point(16, 8)
        Me.Button1103.Name = "Button1103"
        Me.Button1103.Size = New System.Drawing.Size(176, 32)
        Me.Button1103.TabIndex = 2
        Me.Button1103.Text = "計算処理"
        Me.Button1103.UseVisualStyleBackColor = True
        '
        'TextBox1101
        '
        Me.TextBox1101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1101.Multiline = True
        Me.TextBox1101.Name = "TextBox1101"
        Me.TextBox1101.ReadOnly = True
        Me.TextBox1101.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1101.WordWrap = False
        '
        'TabPage1101
        '
        Me.TabPage1101.Controls.Add(Me.TextBox1101)
        Me.TabPage1101.Name = "TabPage1101"
        Me.TabPage1101.Text = "定常状態"
        '
        'TextBox1102
        '
        Me.TextBox1102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1102.Multiline = True
        Me.TextBox1102.Name = "TextBox1102"
        Me.TextBox1102.ReadOnly = True
        Me.TextBox1102.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1102.WordWrap = False
        '
        'TabPage1102
        '
        Me.TabPage1102.Controls.Add(Me.TextBox1102)
        Me.TabPage1102.Name = "TabPage1102"
        Me.TabPage1102.Text = "非定常状態"
        '
        'TabControl1101
        '
        Me.TabControl1101.Controls.Add(Me.TabPage1101)
        Me.TabControl1101.Controls.Add(Me.TabPage1102)
        Me.TabControl1101.Location = New System.Drawing.Point(8, 48)
        Me.TabControl1101.Name = "TabControl1101"
        Me.TabControl1101.SelectedIndex = 0
        Me.TabControl1101.Size = New System.Drawing.Size(552, 416)
        Me.TabControl1101.TabIndex = 5
        '
        'Form11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 472)
        Me.Controls.Add(Me.Button1101)
        Me.Controls.Add(Me.Button1102)
        Me.Controls.Add(Me.Button1103)
        Me.Controls.Add(Me.TabControl1101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ウエル外壁での地下水位低下量（群井）"
        Me.TabControl1101.ResumeLayout(False)
        Me.TabPage1101.ResumeLayout(False)
        Me.TabPage1101.PerformLayout()
        Me.TabPage1102.ResumeLayout(False)
        Me.TabPage1102.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
