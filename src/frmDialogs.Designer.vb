<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogs
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TXT_Pass As System.Windows.Forms.TextBox
    Public WithEvents OK_CMD As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT_Pass = New System.Windows.Forms.TextBox()
        Me.OK_CMD = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "パスワードを入力してください"
        '
        'TXT_Pass
        '
        Me.TXT_Pass.Location = New System.Drawing.Point(12, 36)
        Me.TXT_Pass.Name = "TXT_Pass"
        Me.TXT_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT_Pass.Size = New System.Drawing.Size(180, 19)
        Me.TXT_Pass.TabIndex = 1
        '
        'OK_CMD
        '
        Me.OK_CMD.Location = New System.Drawing.Point(200, 34)
        Me.OK_CMD.Name = "OK_CMD"
        Me.OK_CMD.Size = New System.Drawing.Size(60, 23)
        Me.OK_CMD.TabIndex = 2
        Me.OK_CMD.Text = "OK"
        Me.OK_CMD.UseVisualStyleBackColor = True
        '
        'frmDialogs
        '
        Me.AcceptButton = Me.OK_CMD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 70)
        Me.Controls.Add(Me.OK_CMD)
        Me.Controls.Add(Me.TXT_Pass)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDialogs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワード"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
