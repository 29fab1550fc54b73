<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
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

    Friend WithEvents Button1701 As System.Windows.Forms.Button
    Friend WithEvents Button1702 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1701 = New System.Windows.Forms.Button
        Me.Button1702 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1701
        '
        Me.Button1701.Location = New System.Drawing.Point(200, 220)
        Me.Button1701.Name = "Button1701"
        Me.Button1701.Size = New System.Drawing.Size(90, 30)
        Me.Button1701.TabIndex = 0
        Me.Button1701.Text = "OK"
        Me.Button1701.UseVisualStyleBackColor = True
        '
        'Button1702
        '
        Me.Button1702.Location = New System.Drawing.Point(300, 220)
        Me.Button1702.Name = "Button1702"
        Me.Button1702.Size = New System.Drawing.Size(90, 30)
        Me.Button1702.TabIndex = 1
        Me.Button1702.Text = "キャンセル"
        Me.Button1702.UseVisualStyleBackColor = True
        '
        'Form17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button1701)
        Me.Controls.Add(Me.Button1702)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub
End Class
