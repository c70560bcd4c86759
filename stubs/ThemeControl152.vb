' Stand-in for ThemeControl152, the base class of an outside theme library that no package
' registry serves. Written from FusionButton's calls alone: named colours, a mouse state and
' the drawing helpers it paints with.
MustInherit Class ThemeControl152 : Inherits Control

    Enum MouseState
        None
        Down
    End Enum

    Protected State As MouseState

    Dim Colors As New Dictionary(Of String, Color)
    Dim ColorsHooked As Boolean
    Dim G As Graphics

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected MustOverride Sub ColorHook()
    Protected MustOverride Sub PaintHook()

    Protected Sub SetColor(name As String, red As Byte, green As Byte, blue As Byte)
        SetColor(name, Color.FromArgb(red, green, blue))
    End Sub

    Protected Sub SetColor(name As String, alpha As Byte, color As Color)
        SetColor(name, Color.FromArgb(alpha, color))
    End Sub

    Protected Sub SetColor(name As String, color As Color)
        Colors(name) = color
        ColorsHooked = False
    End Sub

    Protected Function GetColor(name As String) As Color
        Return Colors(name)
    End Function

    ' The derived class takes its brushes and pens from the colours before it first paints,
    ' and again after any colour changes.
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If Not ColorsHooked Then
            ColorHook()
            ColorsHooked = True
        End If
        G = e.Graphics
        PaintHook()
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then SetState(MouseState.Down)
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        SetState(MouseState.None)
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        SetState(MouseState.None)
        MyBase.OnMouseLeave(e)
    End Sub

    Private Sub SetState(value As MouseState)
        State = value
        Invalidate()
    End Sub

    Protected Sub DrawGradient(c1 As Color, c2 As Color, r As Rectangle, angle As Single)
        Using brush As New Drawing2D.LinearGradientBrush(r, c1, c2, angle)
            G.FillRectangle(brush, r)
        End Using
    End Sub

    Protected Sub DrawText(brush As Brush, alignment As HorizontalAlignment, x As Integer, y As Integer)
        Dim size As SizeF = G.MeasureString(Text, Font)
        Dim left As Single
        Select Case alignment
            Case HorizontalAlignment.Center
                left = (Width - size.Width) / 2
            Case HorizontalAlignment.Right
                left = Width - size.Width
        End Select
        G.DrawString(Text, Font, brush, left + x, (Height - size.Height) / 2 + y)
    End Sub

    Protected Sub DrawBorders(pen As Pen, Optional offset As Integer = 0)
        G.DrawRectangle(pen, offset, offset, Width - offset * 2 - 1, Height - offset * 2 - 1)
    End Sub

    Protected Sub DrawCorners(color As Color)
        Using brush As New SolidBrush(color)
            For Each corner In {New Point(0, 0), New Point(Width - 1, 0), New Point(0, Height - 1), New Point(Width - 1, Height - 1)}
                G.FillRectangle(brush, corner.X, corner.Y, 1, 1)
            Next
        End Using
    End Sub

End Class
