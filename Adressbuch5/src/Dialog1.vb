''' <summary>
''' Shows a donation request in English or German, depending on the main form's langu setting.
''' Clicking the picture or the OK button opens a donation page in the default browser and then
''' closes the dialog, while Cancel only closes it.
''' </summary>
Public Class Dialog1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any runtime error during loading is skipped, so the dialog still opens.
        On Error Resume Next
        ' Only the exact value "englisch" selects English; any other value, including an empty
        ' one, gives the German text.
        If My.Forms.Adressbuch5.langu = "englisch" Then
            Me.TextBox1.Text = "The development of the program is my hobby, so I put a lot of my free time in the development and responding to support requests. The necessary development tools are no longer free of charge to me as an author of freeware software. If you like the program and you want to support its further development, I would appreciate a small donation. This is of course voluntary - the program can be used for free without any obligation. Thank you for your support! "
        Else
            Me.TextBox1.Text = "Die Entwicklung des Programms ist mein Hobby, so dass ich einen großen Teil meiner Freizeit in die Weiterentwicklung und Beantwortung von Support-Anfragen stecke. Die notwendigen Entwicklungswerkzeuge stehen mir als Autor kostenloser Software leider nicht mehr kostenlos zur Verfügung. Wenn Dir das Programm gefällt und Du dessen Weiterentwicklung unterstützen möchtest, würde ich mich über eine kleine Spende freuen. Dies ist natürlich freiwillig - das Programm kann kostenlos ohne jede Verpflichtung verwendet werden. Danke für Deine Unterstützung! "
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Passing a web address to Process.Start lets the shell open it in the system's default
        ' browser.
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        Me.Close()
    End Sub

    Private Sub OK_Button_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' DialogResult is set before Close, so a caller using ShowDialog receives OK after the
        ' page has been launched.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
