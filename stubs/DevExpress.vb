' Stand-in for DevExpress's ImageSlider, a commercial control that is not served here: it shows one
' image of its Images at a time. Look-and-feel and animation settings are accepted and not used.
Namespace Global.DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        Squeeze
    End Enum
End Namespace

Namespace Global.DevExpress.XtraEditors.Controls

    Public Class LookAndFeelSettings
        Public SkinName As String
        Public UseDefaultLookAndFeel As Boolean
    End Class

    Public Class ImageSlider
        Inherits Control
        Public ReadOnly Images As New List(Of Image)
        Public ReadOnly LookAndFeel As New LookAndFeelSettings
        Public AnimationTime, ScrollButtonFadeAnimationTime As Integer
        Public LayoutMode As DevExpress.Utils.Drawing.ImageLayoutMode
        Private current As Integer

        ''' <summary>Moves to the next image, where there is one.</summary>
        Public Sub SlideNext()
            If current < Images.Count - 1 Then current += 1 : Invalidate()
        End Sub

        ''' <summary>Draws the current image centred, shrunk to fit where it is larger (Squeeze).</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If current >= Images.Count OrElse Images(current) Is Nothing Then Exit Sub
            Dim image As Image = Images(current)
            Dim scale As Double = Math.Min(1, Math.Min(Width / image.Width, Height / image.Height))
            Dim w As Integer = CInt(image.Width * scale), h As Integer = CInt(image.Height * scale)
            e.Graphics.DrawImage(image, (Width - w) \ 2, (Height - h) \ 2, w, h)
        End Sub
    End Class
End Namespace
