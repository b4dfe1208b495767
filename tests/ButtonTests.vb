Imports System.Reflection
Imports System.Resources
Imports Xunit

Public Class ButtonTests

    Private Shared ReadOnly Click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)

    ' A new button: its size, the flat borderless transparent look, and its normal picture stretched.
    Private Shared Sub AssertNew(button As Button, size As Size, picture As String)
        Assert.Equal(size, button.Size)
        Assert.Equal(FlatStyle.Flat, button.FlatStyle)
        Assert.Equal(0, button.FlatAppearance.BorderSize)
        Assert.Equal(Color.Transparent, button.BackColor)
        Assert.Equal(ImageLayout.Stretch, button.BackgroundImageLayout)
        AssertShows(button, picture)
    End Sub

    ' Tells the pictures apart by a pixel of the part's own named resource.
    Private Shared Sub AssertShows(button As Button, picture As String)
        Dim resources As New ResourceManager(button.GetType().Namespace & ".Resources", button.GetType().Assembly)
        Dim expected = CType(resources.GetObject(picture), Bitmap).GetPixel(0, 0)
        Assert.Equal(expected.ToArgb(), CType(button.BackgroundImage, Bitmap).GetPixel(0, 0).ToArgb())
    End Sub

    ' Raises a pointer event through Control's protected On… method, as Windows Forms does.
    Private Shared Sub Raise(button As Button, method As String, e As EventArgs, picture As String)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {e})
        AssertShows(button, picture)
    End Sub

    ' about_but and back_but: enter, press and release show the second picture; leaving restores the first.
    Private Shared Sub AssertSwapsTwoPictures(button As Button, normal As String, over As String)
        AssertNew(button, New Size(300, 68), normal)
        Raise(button, "OnMouseEnter", EventArgs.Empty, over)
        Raise(button, "OnMouseLeave", EventArgs.Empty, normal)
        Raise(button, "OnMouseDown", Click, over)
        Raise(button, "OnMouseUp", Click, over)
        Raise(button, "OnMouseLeave", EventArgs.Empty, normal)
    End Sub

    <Fact>
    Public Sub AboutButSwapsItsPictureWithThePointer()
        AssertSwapsTwoPictures(New about_but.about_but(), "Button_about", "Button_about2")
    End Sub

    <Fact>
    Public Sub BackButSwapsItsPictureWithThePointer()
        AssertSwapsTwoPictures(New back_but.back_but(), "Button_background", "Button_background2")
    End Sub

    <Fact>
    Public Sub BlueButtonSwapsItsPictureWithThePointer()
        Dim button As New BlueButton.BlueButton()
        AssertNew(button, New Size(72, 38), "BlueBut1")
        Assert.Equal("Tahoma", button.Font.OriginalFontName)
        Assert.Equal(10.0F, button.Font.SizeInPoints)
        Raise(button, "OnMouseEnter", EventArgs.Empty, "BlueBut2")
        Raise(button, "OnMouseLeave", EventArgs.Empty, "BlueBut1")
        Raise(button, "OnMouseHover", EventArgs.Empty, "BlueBut2")
        Raise(button, "OnMouseDown", Click, "BlueBut3")
        Raise(button, "OnMouseUp", Click, "BlueBut2")
        Raise(button, "OnMouseLeave", EventArgs.Empty, "BlueBut1")
    End Sub
End Class
