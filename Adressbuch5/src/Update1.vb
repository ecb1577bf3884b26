''' <summary>
''' Closes the form when its OK button is clicked.
''' </summary>
Public Class Update1

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
