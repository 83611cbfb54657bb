' knj.ini next to the exe, read and written through the program's own INI functions.
Public Class INI_writeTests

    Private ReadOnly IniPath As String = Path.Combine(Application.StartupPath, "knj.ini")

    <Fact>
    Public Sub GetPasswordReadsBackWhatWriteIniStores()
        File.Delete(IniPath)
        Try
            Assert.Equal("", GetPassword())
            WriteIni("Passwd", "Prompt", "wrong", Application.StartupPath & INIfile)
            Assert.True(File.Exists(IniPath))
            Assert.Equal("wrong", GetPassword())
        Finally
            File.Delete(IniPath)
        End Try
    End Sub
End Class
