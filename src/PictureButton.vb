''' <summary>
''' A button drawn from pictures: BackgroundImage at rest, PressedImage while the mouse holds it
''' down, and Text centred over the picture in ForeColor.
''' </summary>
Public Class PictureButton
    Inherits Control

    Public PressedImage As Image
    Dim bolPressed As Boolean = False

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        bolPressed = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        bolPressed = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim img As Image = BackgroundImage
        If bolPressed = True And Not PressedImage Is Nothing Then img = PressedImage
        If Not img Is Nothing Then e.Graphics.DrawImage(img, ClientRectangle)
        Dim fmt As New StringFormat
        fmt.Alignment = StringAlignment.Center
        fmt.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(Text, Font, New SolidBrush(ForeColor), ClientRectangle, fmt)
        MyBase.OnPaint(e)
    End Sub
End Class
