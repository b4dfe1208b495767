' A flat, borderless button that draws itself only through a stretched background image, swapping
' among three resource images as the mouse enters, presses, releases and leaves.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Design

Public Class BlueButton
    Inherits Button

    Sub New()

        Me.Size = New Size(72, 38)
        Me.FlatStyle = Windows.Forms.FlatStyle.Flat
        ' With a zero border size no flat border is drawn, so the gray border color has no visible
        ' effect unless the size is raised.
        Me.FlatAppearance.BorderSize = 0
        Me.FlatAppearance.BorderColor = Color.Gray
        ' Transparent press and hover colors keep flat style from tinting over the image, leaving
        ' the image swaps as the only feedback.
        Me.FlatAppearance.MouseDownBackColor = Color.Transparent
        Me.FlatAppearance.MouseOverBackColor = Color.Transparent
        Me.BackColor = Color.Transparent
        Me.BackgroundImage = My.Resources.BlueBut1
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.Font = New Font("Tahoma", 10, FontStyle.Regular, GraphicsUnit.Point, 0)
    End Sub

    Private Sub BlueButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Me.BackgroundImage = My.Resources.BlueBut3
    End Sub

    Private Sub BlueButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.BackgroundImage = My.Resources.BlueBut2
    End Sub

    Private Sub BlueButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseHover
        Me.BackgroundImage = My.Resources.BlueBut2
    End Sub

    Private Sub BlueButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.BackgroundImage = My.Resources.BlueBut1
    End Sub

    Private Sub BlueButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Release goes back to the hover image, not the normal one; only MouseLeave restores
        ' BlueBut1.
        Me.BackgroundImage = My.Resources.BlueBut2
    End Sub
End Class
