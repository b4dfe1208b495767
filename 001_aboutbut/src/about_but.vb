''' <summary>
''' A flat button whose face is a stretched background image, swapped between a normal and an
''' alternate resource image as the mouse moves over it. Entering, pressing and releasing show the
''' alternate image, and leaving restores the normal one.
''' </summary>
Public Class about_but
    Inherits Button
    Public Sub New()
        Me.Size = New Size(300, 68)
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackgroundImage = My.Resources.Button_about
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BackColor = Color.Transparent
        Me.FlatAppearance.BorderColor = Color.Gray
        ' Transparent press and hover colors keep the flat style from painting a highlight over
        ' the image.
        Me.FlatAppearance.MouseDownBackColor = Color.Transparent
        Me.FlatAppearance.MouseOverBackColor = Color.Transparent
        ' A zero border size hides the gray border color set above.
        Me.FlatAppearance.BorderSize = 0
    End Sub
    Private Sub about_but_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Me.BackgroundImage = My.Resources.Button_about2
    End Sub
    Private Sub about_but_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.BackgroundImage = My.Resources.Button_about2
    End Sub
    Private Sub about_but_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.BackgroundImage = My.Resources.Button_about
    End Sub
    Private Sub about_but_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Release keeps the alternate image, since the pointer is usually still over the button.
        Me.BackgroundImage = My.Resources.Button_about2
    End Sub
End Class
