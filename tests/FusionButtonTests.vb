''' <summary>
''' Tests FusionButton's painting and its pressed state. PressableButton calls the protected mouse
''' handlers directly and reads the inherited State, and Render draws the button into a bitmap so
''' that single pixels can be checked before, during and after a press.
''' </summary>
Public Class FusionButtonTests

    ' Exposes the mouse handlers that the window system calls, so a test can press the button.
    Private Class PressableButton : Inherits FusionButton
        Sub Mouse(down As Boolean, button As MouseButtons)
            ' The arguments are the button, one click, point (5, 5) and no wheel delta. Only the
            ' button value matters, because only a left press sets State to Down.
            Dim e As New MouseEventArgs(button, 1, 5, 5, 0)
            If down Then OnMouseDown(e) Else OnMouseUp(e)
        End Sub
        Sub MouseAway()
            OnMouseLeave(EventArgs.Empty)
        End Sub
        ReadOnly Property Pressed As Boolean
            Get
                Return State = MouseState.Down
            End Get
        End Property
    End Class

    Private Shared Function Render(button As Control) As Bitmap
        ' The bitmap is exactly the button's size, so bitmap pixel (x, y) is client pixel (x, y)
        ' of the button.
        Dim image As New Bitmap(button.Width, button.Height)
        button.DrawToBitmap(image, New Rectangle(0, 0, button.Width, button.Height))
        Return image
    End Function

    <Fact>
    Sub PaintsTheOrangeButtonAndFlipsItsGradientWhilePressed()
        Using form As New Form With {.BackColor = Color.Navy}, button As New PressableButton With {.Text = "Connect", .Size = New Size(80, 30)}
            form.Controls.Add(button)

            Dim image = Render(button)
            ' Both sides are compared as ARGB because Color equality also checks the colour's
            ' name, and the unnamed colour that GetPixel returns never equals the named
            ' Color.Navy.
            Assert.Equal(Color.Navy.ToArgb(), image.GetPixel(0, 0).ToArgb())
            Assert.Equal(Color.FromArgb(254, 133, 0), image.GetPixel(40, 0))
            Assert.Equal(Color.FromArgb(255, 197, 19), image.GetPixel(40, 1))
            ' At x = 3, row 2 lies near the top and row 27 near the bottom of the 30-pixel height.
            ' The green channel, about 170 at the top and about 132 at the bottom, shows the
            ' gradient direction, and pressing is expected to swap the two ranges.
            Dim top = image.GetPixel(3, 2), bottom = image.GetPixel(3, 27)
            Assert.InRange(top.G, 165, 175)
            Assert.InRange(bottom.G, 127, 137)

            button.Mouse(True, MouseButtons.Left)
            image = Render(button)
            Assert.InRange(image.GetPixel(3, 2).G, 127, 137)
            Assert.InRange(image.GetPixel(3, 27).G, 165, 175)

            button.Mouse(False, MouseButtons.Left)
            ' The full colour is compared here, so after release the top pixel must match the
            ' unpressed render exactly.
            Assert.Equal(top, Render(button).GetPixel(3, 2))
        End Using
    End Sub

    <Fact>
    Sub OnlyTheLeftButtonPressesAndLeavingReleases()
        Using button As New PressableButton
            ' A right press leaves State at None, so Pressed stays False.
            button.Mouse(True, MouseButtons.Right)
            Assert.False(button.Pressed)
            button.Mouse(True, MouseButtons.Left)
            Assert.True(button.Pressed)
            button.MouseAway()
            Assert.False(button.Pressed)
        End Using
    End Sub

End Class
