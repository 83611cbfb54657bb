' The main form as Main opens it: conversion, the Shift-JIS to JIS rules, and the frame on resize.
Public Class KcodegetTests
    Implements IDisposable

    Private ReadOnly Culture As CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly Form As New Kcodeget()

    Public Sub New()
        ' Asc gives Shift-JIS codes under a Japanese culture, as the program runs with LANG=ja_JP.UTF-8.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ja-JP")
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Thread.CurrentThread.CurrentCulture = Culture
    End Sub

    Private Function Convert(ByVal text As String) As String()
        Form.TXT.Text = text
        Form.HENKAN_CMD.PerformClick()
        Dim rows As New List(Of String)
        For Each row As DataRow In CType(Form.DataGrid.DataSource, DataTable).Rows
            rows.Add(String.Join(" ", row.ItemArray))
        Next
        Return rows.ToArray()
    End Function

    <Fact>
    Public Sub ConvertGivesOneRowPerCharacterAndCanRunAgain()
        Dim expected = {"亜 889F 4E9C 3021 1601", "漢 8ABF 6F22 3441 2033"}
        Assert.Equal(expected, Convert("亜漢"))
        Assert.Equal(expected, Convert("亜漢"))
    End Sub

    ' Each row takes another branch of SJis2Jis: lead byte up to 9F or from E0, trail byte below 7F,
    ' from 80 to 9E, or from 9F.
    <Theory>
    <InlineData("ア 8341 30A2 2522 0502")>
    <InlineData("ム 8380 30E0 2560 0564")>
    <InlineData("漾 E040 6F3E 5F21 6301")>
    <InlineData("烙 E080 70D9 5F60 6364")>
    <InlineData("燹 E09F 71F9 6021 6401")>
    Public Sub ConvertCoversEveryShiftJisRange(ByVal expected As String)
        Assert.Equal({expected}, Convert(expected.Substring(0, 1)))
    End Sub

    <Fact>
    Public Sub ResizeKeepsTheFrameOverTheWholeForm()
        Form.ClientSize = New Size(520, 400)
        Application.DoEvents()
        Form.Theme.Refresh()
        Assert.Equal(Form.ClientRectangle, Form.Theme.Bounds)
        Assert.Equal(520 - 106, Form.Theme.ImageBox2.Left)
        Assert.Equal(400 - 19, Form.Theme.ImageBox4.Top)
        Assert.Equal(Form.Text, Form.Theme.HeaderControl.HeadLabel.Text)
    End Sub
End Class
