' The password prompt's rules: only the right entry (which no test uses) writes knj.ini and sets Run_SW to 0.
Public Class frmDialogsTests

    Private Shared Function Enter(ByVal text As String) As Integer
        Run_SW = 0
        Using f As New frmDialogs()
            f.Show()
            f.TXT_Pass.Text = text
            f.OK_CMD.PerformClick()
        End Using
        Return Run_SW
    End Function

    <Theory>
    <InlineData("")>
    <InlineData("wrong")>
    Public Sub AnyOtherEntryLeavesTheCheckClosedAndWritesNothing(ByVal text As String)
        Assert.NotEqual(0, Enter(text))
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "knj.ini")))
        Assert.False(File.Exists(Application.StartupPath & INIfile))
    End Sub
End Class
