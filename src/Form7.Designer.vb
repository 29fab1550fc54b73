<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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

    Friend WithEvents Button701 As System.Windows.Forms.Button
    Friend WithEvents Button702 As System.Windows.Forms.Button
    Friend WithEvents Label701 As System.Windows.Forms.Label
    Friend WithEvents TextBox701 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView701 As System.Windows.Forms.DataGridView
    Friend WithEvents Column701 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column702 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column703 As System.Windows.Forms.DataGridViewTextBoxColumn
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button701 = New System.Windows.Forms.Button
        Me.Button702 = New System.Windows.Forms.Button
        Me.Label701 = New System.Windows.Forms.Label
        Me.TextBox701 = New System.Windows.Forms.TextBox
        Me.DataGridView701 = New System.Windows.Forms.DataGridView
        Me.Column701 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column702 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column703 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView701, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button701
        '
        Me.Button701.Location = New System.Drawing.Point(200, 360)
        Me.Button701.Name = "Button701"
        Me.Button701.Size = New System.Drawing.Size(90, 30)
        Me.Button701.TabIndex = 2
        Me.Button701.Text = "OK"
        Me.Button701.UseVisualStyleBackColor = True
        '
        'Button702
        '
        Me.Button702.Location = New System.Drawing.Point(300, 360)
        Me.Button702.Name = "Button702"
        Me.Button702.Size = New System.Drawing.Size(90, 30)
        Me.Button702.TabIndex = 3
        Me.Button702.Text = "キャンセル"
        Me.Button702.UseVisualStyleBackColor = True
        '
        'Label701
        '
        Me.Label701.AutoSize = True
        Me.Label701.Location = New System.Drawing.Point(12, 15)
        Me.Label701.Name = "Label701"
        Me.Label701.Size = New System.Drawing.Size(220, 12)
        Me.Label701.Text = "水位低下確認位置数 Ｎ (箇所) (max12)"
        '
        'TextBox701
        '
        Me.TextBox701.Location = New System.Drawing.Point(270, 12)
        Me.TextBox701.Name = "TextBox701"
        Me.TextBox701.Size = New System.Drawing.Size(118, 19)
        Me.TextBox701.TabIndex = 0
        Me.TextBox701.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridView701
        '
        Me.DataGridView701.AllowUserToAddRows = False
        Me.DataGridView701.AllowUserToDeleteRows = False
        Me.DataGridView701.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column701, Me.Column702, Me.Column703})
        Me.DataGridView701.Location = New System.Drawing.Point(12, 45)
        Me.DataGridView701.Name = "DataGridView701"
        Me.DataGridView701.RowHeadersVisible = False
        Me.DataGridView701.Size = New System.Drawing.Size(376, 300)
        Me.DataGridView701.TabIndex = 1
        '
        'Column701
        '
        Me.Column701.HeaderText = "No."
        Me.Column701.Name = "Column701"
        Me.Column701.ReadOnly = True
        Me.Column701.Width = 50
        '
        'Column702
        '
        Me.Column702.HeaderText = "Ｘ座標(m)"
        Me.Column702.Name = "Column702"
        Me.Column702.Width = 150
        '
        'Column703
        '
        Me.Column703.HeaderText = "Ｙ座標(m)"
        Me.Column703.Name = "Column703"
        Me.Column703.Width = 150
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 400)
        Me.Controls.Add(Me.Label701)
        Me.Controls.Add(Me.TextBox701)
        Me.Controls.Add(Me.DataGridView701)
        Me.Controls.Add(Me.Button701)
        Me.Controls.Add(Me.Button702)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "水位低下の確認位置"
        CType(Me.DataGridView701, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
