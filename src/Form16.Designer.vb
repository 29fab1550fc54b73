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

    Friend WithEvents Label1601 As System.Windows.Forms.Label
    Friend WithEvents Label1602 As System.Windows.Forms.Label
    Friend WithEvents Label1603 As System.Windows.Forms.Label
    Friend WithEvents Label1604 As System.Windows.Forms.Label
    Friend WithEvents Button1601 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1601 = New System.Windows.Forms.Label
        Me.Label1602 = New System.Windows.Forms.Label
        Me.Label1603 = New System.Windows.Forms.Label
        Me.Label1604 = New System.Windows.Forms.Label
        Me.Button1601 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1601
        '
        Me.Label1601.Location = New System.Drawing.Point(24, 24)
        Me.Label1601.Name = "Label1601"
        Me.Label1601.Size = New System.Drawing.Size(352, 24)
        Me.Label1601.TabIndex = 1
        '
        'Label1602
        '
        Me.Label1602.Location = New System.Drawing.Point(24, 64)
        Me.Label1602.Name = "Label1602"
        Me.Label1602.Size = New System.Drawing.Size(352, 24)
        Me.Label1602.TabIndex = 2
        '
        'Label1603
        '
        Me.Label1603.Location = New System.Drawing.Point(24, 104)
        Me.Label1603.Name = "Label1603"
        Me.Label1603.Size = New System.Drawing.Size(352, 24)
        Me.Label1603.TabIndex = 3
        '
        'Label1604
        '
        Me.Label1604.Location = New System.Drawing.Point(24, 144)
        Me.Label1604.Name = "Label1604"
        Me.Label1604.Size = New System.Drawing.Size(352, 48)
        Me.Label1604.TabIndex = 4
        '
        'Button1601
        '
        Me.Button1601.Location = New System.Drawing.Point(155, 210)
        Me.Button1601.Name = "Button1601"
        Me.Button1601.Size = New System.Drawing.Size(90, 30)
        Me.Button1601.TabIndex = 0
        Me.Button1601.Text = "OK"
        Me.Button1601.UseVisualStyleBackColor = True
        '
        'Form16
        '
        Me.AcceptButton = Me.Button1601
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Label1601)
        Me.Controls.Add(Me.Label1602)
        Me.Controls.Add(Me.Label1603)
        Me.Controls.Add(Me.Label1604)
        Me.Controls.Add(Me.Button1601)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub
End Class
