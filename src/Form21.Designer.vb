<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form21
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

    Friend WithEvents Button2101 As System.Windows.Forms.Button
    Friend WithEvents Button2102 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button2101 = New System.Windows.Forms.Button
        Me.Button2102 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button2101
        '
        Me.Button2101.Location = New System.Drawing.Point(200, 220)
        Me.Button2101.Name = "Button2101"
        Me.Button2101.Size = New System.Drawing.Size(90, 30)
        Me.Button2101.TabIndex = 0
        Me.Button2101.Text = "OK"
        Me.Button2101.UseVisualStyleBackColor = True
        '
        'Button2102
        '
        Me.Button2102.Location = New System.Drawing.Point(300, 220)
        Me.Button2102.Name = "Button2102"
        Me.Button2102.Size = New System.Drawing.Size(90, 30)
        Me.Button2102.TabIndex = 1
        Me.Button2102.Text = "キャンセル"
        Me.Button2102.UseVisualStyleBackColor = True
        '
        'Form21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button2101)
        Me.Controls.Add(Me.Button2102)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form21"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設備の設計"
        Me.ResumeLayout(False)

    End Sub
End Class
