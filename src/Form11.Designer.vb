<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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

    Friend WithEvents Button1101 As System.Windows.Forms.Button
    Friend WithEvents Button1102 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1101 = New System.Windows.Forms.Button
        Me.Button1102 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1101
        '
        Me.Button1101.Location = New System.Drawing.Point(200, 220)
        Me.Button1101.Name = "Button1101"
        Me.Button1101.Size = New System.Drawing.Size(90, 30)
        Me.Button1101.TabIndex = 0
        Me.Button1101.Text = "OK"
        Me.Button1101.UseVisualStyleBackColor = True
        '
        'Button1102
        '
        Me.Button1102.Location = New System.Drawing.Point(300, 220)
        Me.Button1102.Name = "Button1102"
        Me.Button1102.Size = New System.Drawing.Size(90, 30)
        Me.Button1102.TabIndex = 1
        Me.Button1102.Text = "キャンセル"
        Me.Button1102.UseVisualStyleBackColor = True
        '
        'Form11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button1101)
        Me.Controls.Add(Me.Button1102)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ウエル外壁での地下水位低下量（群井）"
        Me.ResumeLayout(False)

    End Sub
End Class
