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

    Friend WithEvents Button301 As System.Windows.Forms.Button
    Friend WithEvents Button302 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button301 = New System.Windows.Forms.Button
        Me.Button302 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button301
        '
        Me.Button301.Location = New System.Drawing.Point(200, 220)
        Me.Button301.Name = "Button301"
        Me.Button301.Size = New System.Drawing.Size(90, 30)
        Me.Button301.TabIndex = 0
        Me.Button301.Text = "OK"
        Me.Button301.UseVisualStyleBackColor = True
        '
        'Button302
        '
        Me.Button302.Location = New System.Drawing.Point(300, 220)
        Me.Button302.Name = "Button302"
        Me.Button302.Size = New System.Drawing.Size(90, 30)
        Me.Button302.TabIndex = 1
        Me.Button302.Text = "キャンセル"
        Me.Button302.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button301)
        Me.Controls.Add(Me.Button302)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "仮想井戸半径・形状"
        Me.ResumeLayout(False)

    End Sub
End Class
