' Stand-in for the Guna.UI2.WinForms package, which no registry reached here serves: a small
' control box with only the members that the project sets. It paints its fill and a close mark,
' and a click closes the form it sits on.
Public Class Guna2ControlBox
    Inherits Control

    Public Class State
        Public Property Parent As Control
    End Class

    Public Property Animated As Boolean
    Public Property BorderColor As Color
    Public Property BorderRadius As Integer
    Public Property BorderThickness As Integer
    Public Property FillColor As Color = SystemColors.Control
    Public Property IconColor As Color = Color.Black
    Public ReadOnly Property HoverState As New State
    Public ReadOnly Property ShadowDecoration As New State

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using fill As New SolidBrush(FillColor), pen As New Pen(IconColor, 2)
            e.Graphics.FillRectangle(fill, ClientRectangle)
            Dim cx As Integer = Width \ 2, cy As Integer = Height \ 2
            e.Graphics.DrawLine(pen, cx - 5, cy - 5, cx + 5, cy + 5)
            e.Graphics.DrawLine(pen, cx - 5, cy + 5, cx + 5, cy - 5)
        End Using
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        FindForm()?.Close()
    End Sub
End Class
