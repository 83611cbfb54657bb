' The helper button, as Main leaves the form after a passed password check (Run_SW 0).
Public Class List_cmdTests

    <Fact>
    Public Sub ListCmdRunsTheHelperAndDeletesIt()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim current As String = Environment.CurrentDirectory
        Directory.CreateDirectory(folder)
        Try
            ' The helper file is checked for in this folder, so the current directory is switched
            ' to it, and Finally restores it before the folder is deleted.
            Environment.CurrentDirectory = folder
            Using f As New Kcodeget()
                f.List_cmd.Visible = True
                f.Show()
                f.List_cmd.PerformClick()
            End Using
            ' Leaving the Using block disposes the form before the folder is searched for the
            ' helper.
            Assert.False(File.Exists(Path.Combine(folder, "Pelneto.exe")))
        Finally
            Environment.CurrentDirectory = current
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
