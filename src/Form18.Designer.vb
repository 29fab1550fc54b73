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
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1801 = New System.Windows.Forms.Button
        Me.Button1802 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1801
        '
        Me.Button1801.Location = New System.Drawing.Point(200, 220)
        Me.Button1801.Name = "Button1801"
        Me.Button1801.Size = New System.Drawing.Size(90, 30)
        Me.Button1801.TabIndex = 0
        Me.Button1801.Text = "OK"
        Me.Button1801.UseVisualStyleBackColor = True
        '
        'Button1802
        '
        Me.Button1802.Location = New System.Drawing.Point(300, 220)
        Me.Button1802.Name = "Button1802"
        Me.Button1802.Size = New System.Drawing.Size(90, 30)
        Me.Button1802.TabIndex = 1
        Me.Button1802.Text = "キャンセル"
        Me.Button1802.UseVisualStyleBackColor = True
        '
        'Form18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button1801)
        Me.Controls.Add(Me.Button1802)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "計画地下水位の計画位置"
        Me.ResumeLayout(False)

    End Sub
End Class
