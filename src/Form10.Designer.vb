<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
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

    Friend WithEvents Button1001 As System.Windows.Forms.Button
    Friend WithEvents Button1002 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1001 = New System.Windows.Forms.Button
        Me.Button1002 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1001
        '
        Me.Button1001.Location = New System.Drawing.Point(200, 220)
        Me.Button1001.Name = "Button1001"
        Me.Button1001.Size = New System.Drawing.Size(90, 30)
        Me.Button1001.TabIndex = 0
        Me.Button1001.Text = "OK"
        Me.Button1001.UseVisualStyleBackColor = True
        '
        'Button1002
        '
        Me.Button1002.Location = New System.Drawing.Point(300, 220)
        Me.Button1002.Name = "Button1002"
        Me.Button1002.Size = New System.Drawing.Size(90, 30)
        Me.Button1002.TabIndex = 1
        Me.Button1002.Text = "キャンセル"
        Me.Button1002.UseVisualStyleBackColor = True
        '
        'Form10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Button1001)
        Me.Controls.Add(Me.Button1002)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "群井戸または単一井戸の水位低下量"
        Me.ResumeLayout(False)

    End Sub
End Class
