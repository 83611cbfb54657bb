Friend Class frmDialogs
    Inherits System.Windows.Forms.Form

    '***************************************************
    'Function    : Form_Load
    'Description : パスワード入力前は未認証とする
    'Return      : なし
    'Argument    : なし
    'Note        : 閉じるだけでは Run_SW は 0 に戻らない
    '***************************************************
    Private Sub frmDialogs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Run_SW = 1
    End Sub

    '***************************************************
    'Function    : OK_CMD_Click
    'Description : パスワード確認
    'Return      : なし
    'Argument    : なし
    'Note        : 一致した時だけ knj.ini に書き込み、Run_SW を 0 にする
    '***************************************************
    Private Sub OK_CMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_CMD.Click
        If TXT_Pass.Text = PasswordKey Then
            WriteIni("Passwd", "Prompt", TXT_Pass.Text, Application.StartupPath & INIfile)
            Run_SW = 0
        End If
        Me.Close()
    End Sub
End Class
