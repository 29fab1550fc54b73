<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form16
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

    Friend WithEvents Button1601 As System.Windows.Forms.Button
    Friend WithEvents Button1602 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1601 = New System.Windows.Forms.Button
        Me.Button1602 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1601
        '
        Me.Button1601.Location = New System.Drawing.Point(200, 220)
        Me.Button1601.Name = "Button1601"
        Me.Button1601.Size = New System.Drawing.Size(90, 30)
        Me.Button1601.TabIndex = 0
        Me.Button1601.Text = "OK"
        Me.Button1601.UseVisualStyleBackColor = True
        '
        'Button1602
        '
        Me.Button1602.Location = New System.Drawing.Point(300, 220)
        Me.Button1602.Name = "Button1602"
        Me.Button1602.Size = New System.Drawing.Size(90, 30)
        Me.Button1602.TabIndex = 1
        Me.Button1602.Text = "キャンセル"
        Me.Button1602.UseVisualStyleBackColor = True
        '
        'Form16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button1601)
        Me.Controls.Add(Me.Button1602)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub
End Class
