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
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button601 = New System.Windows.Forms.Button
        Me.Button602 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button601
        '
        Me.Button601.Location = New System.Drawing.Point(200, 220)
        Me.Button601.Name = "Button601"
        Me.Button601.Size = New System.Drawing.Size(90, 30)
        Me.Button601.TabIndex = 0
        Me.Button601.Text = "OK"
        Me.Button601.UseVisualStyleBackColor = True
        '
        'Button602
        '
        Me.Button602.Location = New System.Drawing.Point(300, 220)
        Me.Button602.Name = "Button602"
        Me.Button602.Size = New System.Drawing.Size(90, 30)
        Me.Button602.TabIndex = 1
        Me.Button602.Text = "キャンセル"
        Me.Button602.UseVisualStyleBackColor = True
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button601)
        Me.Controls.Add(Me.Button602)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "影響範囲・ディープウエル設置位置"
        Me.ResumeLayout(False)

    End Sub
End Class
