''' <summary>
''' Registers the add-in: a blank key gets a prompt, a key that LicenceServer.Accepts approves is
''' saved under APP_NAME and closes the form, and any other key is refused.
''' </summary>
Public Class Formulario

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        If TextBox1.Text = "" Then
            MsgBox("Please enter your registration key")
        ElseIf LicenceServer.Accepts(TextBox1.Text) Then
            SaveSetting(APP_NAME, "Register", "Key", TextBox1.Text)
            Me.Close()
        Else
            MsgBox("The registration key is not valid")
        End If
    End Sub

End Class
