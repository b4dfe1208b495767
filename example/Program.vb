''' <summary>
''' Shows one about_but, one back_but and one BlueButton on a form.
''' </summary>
Module Program

    Sub Main()
        Dim form As New Form() With {.Text = "Buttons", .ClientSize = New Size(324, 222)}
        form.Controls.Add(New about_but.about_but() With {.Text = "about_but", .Location = New Point(12, 12)})
        form.Controls.Add(New back_but.back_but() With {.Text = "back_but", .Location = New Point(12, 92)})
        form.Controls.Add(New BlueButton.BlueButton() With {.Text = "BlueButton", .Location = New Point(12, 172)})
        Application.Run(form)
    End Sub
End Module
