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

    Friend WithEvents Label1701 As System.Windows.Forms.Label
    Friend WithEvents Label1702 As System.Windows.Forms.Label
    Friend WithEvents Button1701 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1701 = New System.Windows.Forms.Label
        Me.Label1702 = New System.Windows.Forms.Label
        Me.Button1701 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1701
        '
        Me.Label1701.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1701.Location = New System.Drawing.Point(24, 32)
        Me.Label1701.Name = "Label1701"
        Me.Label1701.Size = New System.Drawing.Size(352, 56)
        Me.Label1701.TabIndex = 1
        Me.Label1701.Text = "地下水位低下工法の設計" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ディープウエル工法"
        Me.Label1701.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1702
        '
        Me.Label1702.Location = New System.Drawing.Point(24, 112)
        Me.Label1702.Name = "Label1702"
        Me.Label1702.Size = New System.Drawing.Size(352, 24)
        Me.Label1702.TabIndex = 2
        Me.Label1702.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1701
        '
        Me.Button1701.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1701.Location = New System.Drawing.Point(155, 210)
        Me.Button1701.Name = "Button1701"
        Me.Button1701.Size = New System.Drawing.Size(90, 30)
        Me.Button1701.TabIndex = 0
        Me.Button1701.Text = "OK"
        Me.Button1701.UseVisualStyleBackColor = True
        '
        'Form17
        '
        Me.AcceptButton = Me.Button1701
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 260)
        Me.Controls.Add(Me.Label1701)
        Me.Controls.Add(Me.Label1702)
        Me.Controls.Add(Me.Button1701)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub
End Class
