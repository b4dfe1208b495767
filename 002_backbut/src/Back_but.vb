''' <summary>
''' A flat, borderless 300×68 button draws a stretched background image over a transparent back
''' colour, and its flat hover and pressed colours are also transparent, so only the image signals
''' state. Its own mouse events swap that image: entering, pressing and releasing show the second
''' image, and only leaving restores the first. A pointer released outside the button therefore
''' leaves the second image until the next enter-and-leave.
''' </summary>
Public Class back_but
    Inherits Button

    Public Sub New()
        Me.Size = New Size(300, 68)
        Me.FlatStyle = Windows.Forms.FlatStyle.Flat
        Me.BackgroundImage = My.Resources.Button_background
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackColor = Color.Transparent
        Me.FlatAppearance.BorderColor = Color.Gray
        Me.FlatAppearance.MouseDownBackColor = Color.Transparent
        Me.FlatAppearance.MouseOverBackColor = Color.Transparent
        Me.FlatAppearance.BorderSize = 0
    End Sub

    Private Sub back_but_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Me.BackgroundImage = My.Resources.Button_background2
    End Sub
    Private Sub back_but_MouseEnter(sender As Object, e As System.EventArgs) Handles Me.MouseEnter
        Me.BackgroundImage = My.Resources.Button_background2

    End Sub
    Private Sub back_but_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        Me.BackgroundImage = My.Resources.Button_background
    End Sub

    Private Sub back_but_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Me.BackgroundImage = My.Resources.Button_background2

    End Sub

End Class
