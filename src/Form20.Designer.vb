<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form20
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

    Friend WithEvents Button2001 As System.Windows.Forms.Button
    Friend WithEvents Button2002 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2001 = New System.Windows.Forms.Button
        Me.Button2002 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button2001
        '
        Me.Button2001.Location = New System.Drawing.Point(200, 220)
        Me.Button2001.Name = "Button2001"
        Me.Button2001.Size = New System.Drawing.Size(90, 30)
        Me.Button2001.TabIndex = 0
        Me.Button2001.Text = "OK"
        Me.Button2001.UseVisualStyleBackColor = True
        '
        'Button2002
        '
        Me.Button2002.Location = New System.Drawing.Point(300, 220)
        Me.Button2002.Name = "Button2002"
        Me.Button2002.Size = New System.Drawing.Size(90, 30)
        Me.Button2002.TabIndex = 1
        Me.Button2002.Text = "キャンセル"
        Me.Button2002.UseVisualStyleBackColor = True
        '
        'Form20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button2001)
        Me.Controls.Add(Me.Button2002)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form20"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設備設計"
        Me.ResumeLayout(False)

    End Sub
End Class
