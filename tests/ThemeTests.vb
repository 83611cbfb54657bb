' The frame's buttons, pressed through their mouse events as the designer wires them.
Public Class ThemeTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so each test gets its own form, and
    ''' Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly Form As New Kcodeget()

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Shared Sub Raise(ByVal button As PictureBox, ByVal name As String)
        ' Calls Control's protected mouse handlers by reflection, so the events wired to each
        ' picture box fire without real mouse input.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Sub Click(ByVal button As PictureBox)
        ' Press then release, in the order a real click raises them.
        Raise(button, "OnMouseDown")
        Raise(button, "OnMouseUp")
    End Sub

    <Fact>
    Public Sub MaximizeAndRestore()
        Form.Show()
        Dim before As Rectangle = Form.Bounds
        ' Restore on a form that is not maximized must leave its bounds unchanged.
        Click(Form.Theme.PictureBox2)
        Assert.Equal(before, Form.Bounds)

        Click(Form.Theme.PictureBox1)
        Assert.Equal(Screen.PrimaryScreen.Bounds, Form.Bounds)
        Assert.False(Form.Theme.PictureBox1.Visible)
        Assert.True(Form.Theme.PictureBox2.Visible)

        Click(Form.Theme.PictureBox2)
        Assert.Equal(before, Form.Bounds)
        Assert.True(Form.Theme.PictureBox1.Visible)
    End Sub

    ' This form is not shown: with no window manager under Xvfb, a shown window never becomes Minimized.
    <Fact>
    Public Sub MinimizeAndClose()
        Click(Form.Theme.PictureBox3)
        Assert.Equal(FormWindowState.Minimized, Form.WindowState)
        ' Releasing the button starts the hover timer again and replaces the pressed image.
        Assert.True(Form.Theme.TimerTheme.Enabled)
        Assert.Same(Form.Theme.PictureBox71.Image, Form.Theme.PictureBox3.Image)
        Click(Form.Theme.PictureBox0)
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub DisabledButtonsDoNothing()
        Form.Show()
        Dim before As Rectangle = Form.Bounds
        ' With both flags off, the buttons must not resize or minimize the form and must keep
        ' their idle images instead of pressed ones.
        Form.Theme.MaxButton = False
        Form.Theme.MinButton = False
        Click(Form.Theme.PictureBox1)
        Click(Form.Theme.PictureBox3)
        Assert.Equal(before, Form.Bounds)
        Assert.Equal(FormWindowState.Normal, Form.WindowState)
        Assert.Same(Form.Theme.PictureBox54.Image, Form.Theme.PictureBox1.Image)
        Assert.Same(Form.Theme.PictureBox74.Image, Form.Theme.PictureBox3.Image)
    End Sub

    <Fact>
    Public Sub MouseDownOnMaximizeShowsItsPressedImage()
        Form.Show()
        ' Only the press is raised, so the check sees the pressed image before any release
        ' replaces it.
        Raise(Form.Theme.PictureBox1, "OnMouseDown")
        Assert.Same(Form.Theme.PictureBox52.Image, Form.Theme.PictureBox1.Image)
    End Sub
End Class
