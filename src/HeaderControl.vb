' A user control whose background image is set again from BackImage's image every time it paints.
Partial Public Class HeaderControl
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub HeaderControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Me.BackgroundImage = BackImage.Image
    End Sub
End Class
