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
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button701 = New System.Windows.Forms.Button
        Me.Button702 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button701
        '
        Me.Button701.Location = New System.Drawing.Point(200, 220)
        Me.Button701.Name = "Button701"
        Me.Button701.Size = New System.Drawing.Size(90, 30)
        Me.Button701.TabIndex = 0
        Me.Button701.Text = "OK"
        Me.Button701.UseVisualStyleBackColor = True
        '
        'Button702
        '
        Me.Button702.Location = New System.Drawing.Point(300, 220)
        Me.Button702.Name = "Button702"
        Me.Button702.Size = New System.Drawing.Size(90, 30)
        Me.Button702.TabIndex = 1
        Me.Button702.Text = "キャンセル"
        Me.Button702.UseVisualStyleBackColor = True
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button701)
        Me.Controls.Add(Me.Button702)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "水位低下の確認位置"
        Me.ResumeLayout(False)

    End Sub
End Class
