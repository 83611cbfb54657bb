''' <summary>
''' A custom window frame drawn with picture boxes: it lays out border images and caption buttons
''' around its client area, clips itself to a shape with rounded corners through GDI regions, and
''' runs close, maximize, restore and minimize buttons. SetFramePos runs on Load and on every Paint,
''' so the layout follows the current size and Text. SethWndRgn builds the region and then starts
''' TimerTheme. Each tick checks which window is under the cursor and swaps button images between
''' normal and hover states. MouseDown handlers pause the timer to show a pressed image, and MouseUp
''' handlers restart it, refresh at once through Timeout, and then act on the containing form.
''' </summary>
Public Class Theme
    ''' <summary>
    ''' GetCursorPos fills this by reference with screen coordinates, which are passed straight to
    ''' WindowFromPoint.
    ''' </summary>
    Private Structure POINTAPI
        Public x As Integer
        Public y As Integer
    End Structure
    ''' <summary>
    ''' GDI regions are handled as plain Integer handles, and each temporary region made in
    ''' SethWndRgn is deleted once it has been merged.
    ''' </summary>
    Private Declare Function CreateRectRgn Lib "gdi32" (ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer) As Integer
    Private Declare Function CombineRgn Lib "gdi32" (ByVal hDestRgn As Integer, ByVal hSrcRgn1 As Integer, ByVal hSrcRgn2 As Integer, ByVal nCombineMode As Integer) As Integer
    Private Declare Function SetWindowRgn Lib "user32" (ByVal hWnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Boolean) As Integer
    Private Declare Function WindowFromPoint Lib "user32" (ByVal xPoint As Integer, ByVal yPoint As Integer) As Integer
    Private Declare Function GetCursorPos Lib "user32" (ByRef lpPoint As POINTAPI) As Integer
    Private Declare Function SetWindowPos Lib "user32" (ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByRef y As Object, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Private Declare Function DeleteObject Lib "gdi32" (ByVal hObject As Integer) As Integer
    ''' <summary>
    ''' Both events are raised by the property setters after the button image is replaced, even when
    ''' the new value equals the old one.
    ''' </summary>
    Public Event MaxButtonChange()
    Public Event MinButtonChange()
    ''' <summary>
    ''' Both default to True, so the maximize and minimize buttons respond until a property turns
    ''' them off.
    ''' </summary>
    Private m_MaxButton As Boolean = True
    Private m_MinButton As Boolean = True
    ''' <summary>
    ''' These hold the form bounds saved at the moment of maximizing, and the restore handler puts
    ''' them back.
    ''' </summary>
    Private hWidth, hTop, hLeft, hHeight As Integer
    ''' <summary>
    ''' True between a maximize and the following restore, so bounds are saved only once and restore
    ''' does nothing unless a maximize happened first.
    ''' </summary>
    Private SetMaxRes As Boolean

    Private Sub Theme_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        SetFramePos()
    End Sub
    Private Sub Theme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetFramePos()
    End Sub
    ''' <summary>
    ''' ImageBox0 and ImageBox2 sit at the top corners and ImageBox4 and ImageBox6 at the bottom
    ''' corners, while ImageBox3, ImageBox7 and ImageBox5 stretch along the left, right and bottom
    ''' edges between them.
    ''' </summary>
    Private Sub SetFramePos()
        Dim parentFormWidth As Integer = Me.ClientRectangle.Width
        Dim parentFormHeight As Integer = Me.ClientRectangle.Height

        ImageBox0.Left = 0
        ImageBox0.Top = 0
        ImageBox2.Left = parentFormWidth - ImageBox2.Width
        ImageBox2.Top = 0
        ImageBox3.Left = 0
        ImageBox3.Top = ImageBox0.Height
        ' For a client height of 300 with ImageBox0 30 high and ImageBox4 10 high, ImageBox3
        ' starts at 30 and is 260 high, so it ends exactly where ImageBox4 starts at 290.
        ImageBox3.Height = parentFormHeight - ImageBox4.Height - ImageBox0.Height
        ImageBox4.Left = 0
        ImageBox4.Top = parentFormHeight - ImageBox4.Height
        ImageBox5.Left = ImageBox4.Width
        ImageBox5.Top = parentFormHeight - ImageBox5.Height
        ImageBox5.Width = parentFormWidth - ImageBox4.Width - ImageBox6.Width
        ImageBox6.Left = parentFormWidth - ImageBox6.Width
        ImageBox6.Top = parentFormHeight - ImageBox6.Height
        ImageBox7.Left = parentFormWidth - ImageBox7.Width
        ImageBox7.Top = ImageBox2.Height
        ImageBox7.Height = parentFormHeight - ImageBox2.Height - ImageBox6.Height

        ' HeaderControl fills the top edge between the two top corner images, and its label gets
        ' the same width and this control's Text, so a changed Text shows on the next Paint.
        HeaderControl.Top = 0
        HeaderControl.Left = ImageBox0.Width
        HeaderControl.Width = parentFormWidth - ImageBox0.Width - ImageBox2.Width

        HeaderControl.HeadLabel.Width = HeaderControl.Width
        HeaderControl.HeadLabel.Text = Me.Text

        ' Buttons use fixed offsets from the right edge: with width 400, PictureBox0 is at 368,
        ' PictureBox1 and PictureBox2 share 349, and PictureBox3 is at 329; the maximize and
        ' restore handlers toggle which of the shared pair is visible.
        PictureBox0.Left = parentFormWidth - 32
        PictureBox0.Top = 6
        PictureBox1.Left = parentFormWidth - 51
        PictureBox1.Top = 6
        PictureBox2.Left = parentFormWidth - 51
        PictureBox2.Top = 6
        PictureBox3.Left = parentFormWidth - 71
        PictureBox3.Top = 6
    End Sub

    ''' <summary>
    ''' The region is a union (mode 2, RGN_OR) of one-pixel-high rectangles, one per row, with
    ''' insets that shape the corners; sizes come from parentForm, but the region is applied to this
    ''' control's own handle.
    ''' </summary>
    Public Sub SethWndRgn(ByRef parentForm As Form)
        Dim maxX, maxY As Integer
        maxX = parentForm.Width
        maxY = parentForm.Height

        Dim j As Integer
        Dim tRgn As Integer
        Dim bRgn As Integer
        ' CreateRectRgn excludes the right and bottom edges, so with maxX = 400 row 0 covers x 324
        ' to 394 and row 1 covers x 322 to 396, and from row 2 each row starts near the left edge.
        tRgn = CreateRectRgn(maxX - 76, 0, maxX - 5, 1)
        bRgn = CreateRectRgn(maxX - 78, 1, maxX - 3, 2)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(6, 2, maxX - 2, 3)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(4, 3, maxX - 1, 4)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(3, 4, maxX - 1, 5)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(2, 5, maxX, 6)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(1, 6, maxX, 7)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(1, 7, maxX, 8)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(0, 8, maxX, 9)
        CombineRgn(tRgn, tRgn, bRgn, 2)
        ' Full-width rows fill the middle; with maxY = 300, j runs from 9 to 285 and the next row
        ' starts at 286 (maxY - 14), leaving no gap. If maxY is below 24 the loop is skipped and
        ' the bottom rows follow the top rows directly.
        For j = 9 To maxY - 15
            DeleteObject(bRgn)
            bRgn = CreateRectRgn(0, j, maxX, j + 1)
            CombineRgn(tRgn, tRgn, bRgn, 2)
        Next j
        DeleteObject(bRgn)
        ' The bottom rows move the left inset from 1 to 11 and, from maxY - 5, the right inset
        ' from 1 to 4, ending with the row from maxY - 1 to maxY.
        bRgn = CreateRectRgn(1, maxY - 14, maxX, maxY - 13)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(2, maxY - 13, maxX, maxY - 12)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(3, maxY - 12, maxX, maxY - 11)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(4, maxY - 11, maxX, maxY - 10)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(5, maxY - 10, maxX, maxY - 9)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(6, maxY - 9, maxX, maxY - 8)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(6, maxY - 8, maxX, maxY - 7)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(6, maxY - 7, maxX, maxY - 6)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(6, maxY - 6, maxX, maxY - 5)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(7, maxY - 5, maxX - 1, maxY - 4)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(8, maxY - 4, maxX - 1, maxY - 3)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(9, maxY - 3, maxX - 2, maxY - 2)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(10, maxY - 2, maxX - 3, maxY - 1)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        bRgn = CreateRectRgn(11, maxY - 1, maxX - 4, maxY)
        CombineRgn(tRgn, tRgn, bRgn, 2) : DeleteObject(bRgn)
        ' After a successful SetWindowRgn the window owns the region, so only a failed call leaves
        ' it to be deleted here.
        If SetWindowRgn(Me.Handle.ToInt32, tRgn, True) = 0 Then DeleteObject(tRgn)
        'タイマー処理 使用可能
        TimerTheme.Enabled = True
    End Sub

    ''' <summary>
    ''' False shows PictureBox54's image and makes PictureBox1's mouse handlers and the tick leave
    ''' it alone, so that image stays until the property is set to True again.
    ''' </summary>
    Public Property MaxButton() As Boolean
        Get
            Return m_MaxButton
        End Get
        Set(Value As Boolean)
            m_MaxButton = Value
            If m_MaxButton = False Then
                PictureBox1.Image = PictureBox54.Image
            Else
                PictureBox1.Image = PictureBox51.Image
            End If
            RaiseEvent MaxButtonChange()
        End Set
    End Property
    ''' <summary>
    ''' Same scheme as MaxButton for PictureBox3, using PictureBox74's image when off and
    ''' PictureBox71's image when on.
    ''' </summary>
    Public Property MinButton() As Boolean
        Get
            Return m_MinButton
        End Get
        Set(Value As Boolean)
            m_MinButton = Value
            If m_MinButton = False Then
                PictureBox3.Image = PictureBox74.Image
            Else
                PictureBox3.Image = PictureBox71.Image
            End If
            RaiseEvent MinButtonChange()
        End Set
    End Property

    ''' <summary>
    ''' The timer is stopped first so that the next tick does not overwrite the pressed image while
    ''' the button is held.
    ''' </summary>
    Private Sub PictureBox0_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox0.MouseDown
        'タイマー処理　一時停止
        TimerTheme.Enabled = False
        PictureBox0.Image = PictureBox42.Image
    End Sub
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If m_MaxButton = False Then Exit Sub
        'タイマー処理　一時停止
        TimerTheme.Enabled = False
        PictureBox1.Image = PictureBox52.Image
    End Sub
    Private Sub PictureBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseDown
        'タイマー処理　一時停止
        TimerTheme.Enabled = False
        PictureBox2.Image = PictureBox62.Image
    End Sub
    Private Sub PictureBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseDown
        If m_MinButton = False Then Exit Sub
        'タイマー処理　一時停止
        TimerTheme.Enabled = False
        PictureBox3.Image = PictureBox72.Image
    End Sub
    ''' <summary>
    ''' The timer is restarted and images are refreshed before the containing form is closed.
    ''' </summary>
    Private Sub PictureBox0_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox0.MouseUp
        'タイマー処理　出力
        TimerTheme.Enabled = True
        Timeout()

        Me.FindForm.Close()
    End Sub
    ''' <summary>
    ''' A disabled button ignores the release as well as the press.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        If m_MaxButton = False Then Exit Sub
        'タイマー処理　出力
        TimerTheme.Enabled = True
        Timeout()
        Dim sizeForm As Form
        sizeForm = Me.FindForm

        ' The bounds are saved only on the first maximize, then the form is sized to the full
        ' bounds of the primary screen, not to the bounds of the screen it is on.
        If Not SetMaxRes Then
            SetMaxRes = True
            hTop = sizeForm.Top
            hLeft = sizeForm.Left
            hWidth = sizeForm.Width
            hHeight = sizeForm.Height

            PictureBox1.Visible = False
            PictureBox2.Visible = True
            sizeForm.SetBounds(0, 0, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height)
        End If
        ' Only the local reference is cleared; the form itself is not affected.
        sizeForm = Nothing
    End Sub
    Private Sub PictureBox2_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseUp
        'タイマー処理　出力
        TimerTheme.Enabled = True
        Timeout()
        Dim sizeForm As Form
        sizeForm = Me.FindForm

        ' The saved bounds from the last maximize are restored and the maximize button is shown
        ' again in place of restore.
        If SetMaxRes Then
            SetMaxRes = False
            PictureBox1.Visible = True
            PictureBox2.Visible = False
            sizeForm.SetBounds(hLeft, hTop, hWidth, hHeight)
        End If
        sizeForm = Nothing
    End Sub

    Private Sub PictureBox3_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseUp
        If m_MinButton = False Then Exit Sub
        'タイマー処理　出力
        TimerTheme.Enabled = True
        Timeout()
        ' The form is minimized rather than this control, because FindForm returns the containing
        ' form.
        Me.FindForm.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' The MouseUp handlers call this after enabling the timer, so the images are updated at once
    ''' instead of waiting for the next tick.
    ''' </summary>
    Public Sub Timeout()
        ' The tick handler is called directly with the timer as sender, so the images update at
        ' once instead of waiting for the next tick.
        TimerTheme_Tick(TimerTheme, EventArgs.Empty)
    End Sub
    ''' <summary>
    ''' The window under the cursor is compared with each button's handle: the button under the
    ''' cursor gets its hover image and the others get their normal images. PictureBox2 is updated
    ''' even while hidden, and a disabled maximize or minimize button is skipped.
    ''' </summary>
    Private Sub TimerTheme_Tick(sender As Object, e As EventArgs) Handles TimerTheme.Tick
        Dim Pos As POINTAPI
        Call GetCursorPos(Pos)
        If WindowFromPoint(Pos.x, Pos.y) = PictureBox0.Handle.ToInt32 Then
            PictureBox0.Image = PictureBox43.Image
        Else
            PictureBox0.Image = PictureBox41.Image
        End If
        If m_MaxButton = True Then
            If WindowFromPoint(Pos.x, Pos.y) = PictureBox1.Handle.ToInt32 Then
                PictureBox1.Image = PictureBox53.Image
            Else
                PictureBox1.Image = PictureBox51.Image
            End If
        End If
        If WindowFromPoint(Pos.x, Pos.y) = PictureBox2.Handle.ToInt32 Then
            PictureBox2.Image = PictureBox63.Image
        Else
            PictureBox2.Image = PictureBox61.Image
        End If
        If m_MinButton = True Then
            If WindowFromPoint(Pos.x, Pos.y) = PictureBox3.Handle.ToInt32 Then
                PictureBox3.Image = PictureBox73.Image
            Else
                PictureBox3.Image = PictureBox71.Image
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each button sets its tooltip on enter, and each leave calls RemoveAll, which clears every
    ''' tooltip on this ToolTip component, not only that button's.
    ''' </summary>
    Private Sub PictureBox0_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox0.MouseEnter
        ToolTip.SetToolTip(PictureBox0, "閉じる")
    End Sub
    Private Sub PictureBox0_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox0.MouseLeave
        ToolTip.RemoveAll()
    End Sub
    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        ToolTip.SetToolTip(PictureBox1, "最大化")
    End Sub
    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        ToolTip.RemoveAll()
    End Sub
    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        ToolTip.SetToolTip(PictureBox2, "元に戻す(縮小)")
    End Sub
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        ToolTip.RemoveAll()
    End Sub
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        ToolTip.SetToolTip(PictureBox3, "最小化")
    End Sub
    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        ToolTip.RemoveAll()
    End Sub
End Class
