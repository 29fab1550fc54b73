<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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

    Friend WithEvents Button601 As System.Windows.Forms.Button
    Friend WithEvents Button602 As System.Windows.Forms.Button
    Friend WithEvents Label601 As System.Windows.Forms.Label
    Friend WithEvents TextBox601 As System.Windows.Forms.TextBox
    Friend WithEvents Label602 As System.Windows.Forms.Label
    Friend WithEvents TextBox602 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView601 As System.Windows.Forms.DataGridView
    Friend WithEvents Column601 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column602 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column603 As System.Windows.Forms.DataGridViewTextBoxColumn
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button601 = New System.Windows.Forms.Button
        Me.Button602 = New System.Windows.Forms.Button
        Me.Label601 = New System.Windows.Forms.Label
        Me.TextBox601 = New System.Windows.Forms.TextBox
        Me.Label602 = New System.Windows.Forms.Label
        Me.TextBox602 = New System.Windows.Forms.TextBox
        Me.DataGridView601 = New System.Windows.Forms.DataGridView
        Me.Column601 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column602 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column603 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView601, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button601
        '
        Me.Button601.Location = New System.Drawing.Point(200, 450)
        Me.Button601.Name = "Button601"
        Me.Button601.Size = New System.Drawing.Size(90, 30)
        Me.Button601.TabIndex = 3
        Me.Button601.Text = "OK"
        Me.Button601.UseVisualStyleBackColor = True
        '
        'Button602
        '
        Me.Button602.Location = New System.Drawing.Point(300, 450)
        Me.Button602.Name = "Button602"
        Me.Button602.Size = New System.Drawing.Size(90, 30)
        Me.Button602.TabIndex = 4
        Me.Button602.Text = "キャンセル"
        Me.Button602.UseVisualStyleBackColor = True
        '
        'Label601
        '
        Me.Label601.AutoSize = True
        Me.Label601.Location = New System.Drawing.Point(12, 15)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(220, 12)
        Me.Label601.Text = "ディープウエル設置本数 Ｎ (本) (max40Well)"
        '
        'TextBox601
        '
        Me.TextBox601.Location = New System.Drawing.Point(270, 12)
        Me.TextBox601.Name = "TextBox601"
        Me.TextBox601.Size = New System.Drawing.Size(118, 19)
        Me.TextBox601.TabIndex = 0
        Me.TextBox601.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label602
        '
        Me.Label602.AutoSize = True
        Me.Label602.Location = New System.Drawing.Point(12, 45)
        Me.Label602.Name = "Label602"
        Me.Label602.Size = New System.Drawing.Size(220, 12)
        Me.Label602.Text = "影響半径 Ｒ (m)"
        '
        'TextBox602
        '
        Me.TextBox602.Location = New System.Drawing.Point(270, 42)
        Me.TextBox602.Name = "TextBox602"
        Me.TextBox602.Size = New System.Drawing.Size(118, 19)
        Me.TextBox602.TabIndex = 1
        Me.TextBox602.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridView601
        '
        Me.DataGridView601.AllowUserToAddRows = False
        Me.DataGridView601.AllowUserToDeleteRows = False
        Me.DataGridView601.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column601, Me.Column602, Me.Column603})
        Me.DataGridView601.Location = New System.Drawing.Point(12, 75)
        Me.DataGridView601.Name = "DataGridView601"
        Me.DataGridView601.RowHeadersVisible = False
        Me.DataGridView601.Size = New System.Drawing.Size(376, 360)
        Me.DataGridView601.TabIndex = 2
        '
        'Column601
        '
        Me.Column601.HeaderText = "No."
        Me.Column601.Name = "Column601"
        Me.Column601.ReadOnly = True
        Me.Column601.Width = 50
        '
        'Column602
        '
        Me.Column602.HeaderText = "Ｘ座標(m)"
        Me.Column602.Name = "Column602"
        Me.Column602.Width = 150
        '
        'Column603
        '
        Me.Column603.HeaderText = "Ｙ座標(m)"
        Me.Column603.Name = "Column603"
        Me.Column603.Width = 150
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 490)
        Me.Controls.Add(Me.Label601)
        Me.Controls.Add(Me.TextBox601)
        Me.Controls.Add(Me.Label602)
        Me.Controls.Add(Me.TextBox602)
        Me.Controls.Add(Me.DataGridView601)
        Me.Controls.Add(Me.Button601)
        Me.Controls.Add(Me.Button602)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "影響範囲・ディープウエル設置位置"
        CType(Me.DataGridView601, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
