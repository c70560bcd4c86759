''' <summary>
''' Paints a button whose orange gradient uses the same two tones in swapped order while the mouse
''' is down, with a shaded centered caption and a two-tone border. The constructor registers named
''' colors, ColorHook copies them into the fields, and PaintHook draws only from those fields, so
''' ColorHook must run first.
''' </summary>
Class FusionButton : Inherits ThemeControl152

    Dim C1 As Color, C2 As Color, C3 As Color, C4 As Color
    Dim B1 As SolidBrush, B2 As SolidBrush
    Dim P1 As Pen, P2 As Pen

    Public Sub New()
        MyBase.New()

        ' The pressed pair is the idle pair reversed, so pressing flips the gradient without
        ' changing its tones.
        SetColor("DownGradient1", 255, 127, 1)
        SetColor("DownGradient2", 255, 175, 12)
        SetColor("NoneGradient1", 255, 175, 12)
        SetColor("NoneGradient2", 255, 127, 1)
        SetColor("TextShade", 30, Color.Black)
        SetColor("Text", Color.White)
        SetColor("Border1", 255, 197, 19)
        SetColor("Border2", 254, 133, 0)

    End Sub

    Protected Overrides Sub ColorHook()

        C1 = GetColor("DownGradient1")
        C2 = GetColor("DownGradient2")
        C3 = GetColor("NoneGradient1")
        C4 = GetColor("NoneGradient2")
        B1 = New SolidBrush(GetColor("TextShade"))
        B2 = New SolidBrush(GetColor("Text"))
        P1 = New Pen(GetColor("Border1"))
        P2 = New Pen(GetColor("Border2"))

    End Sub

    Protected Overrides Sub PaintHook()

        If State = MouseState.Down Then
            DrawGradient(C1, C2, ClientRectangle, 90.0F)
        Else
            DrawGradient(C3, C4, ClientRectangle, 90.0F)
        End If

        ' The shade brush is drawn before the text brush, at 1, 1 instead of 0, 0, so the caption
        ' lies over its shadow.
        DrawText(B1, HorizontalAlignment.Center, 1, 1)
        DrawText(B2, HorizontalAlignment.Center, 0, 0)
        DrawBorders(P1, 1)
        DrawBorders(P2)
        DrawCorners(BackColor)

    End Sub

End Class
