Module Module1

    ' Where SaveSetting keeps the registration key
    Friend Const APP_NAME As String = "Generador"

    ''' <summary>
    ''' True while the add-in is not registered: no stored key, or one that the licence server refuses.
    ''' </summary>
    Public Function QD_Enabledx() As Boolean
        Dim sKey As String = GetSetting(APP_NAME, "Register", "Key", "")
        Return sKey = "" OrElse Not LicenceServer.Accepts(sKey)
    End Function

    Public Sub ShowFormulario()
        Formulario.ShowDialog()
    End Sub

End Module
