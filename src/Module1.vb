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

    ''' <summary>
    ''' Opens the add-in's workbook sFile, which must be in the add-in's folder, and runs its macro sMacro.
    ''' </summary>
    Public Sub OpenXlFile_And_Run(ByVal sFile As String, ByVal sMacro As String)
        Globals.ThisAddIn.Application.Workbooks.Open(AddInFile(sFile))
        Globals.ThisAddIn.Application.Run(sFile & "!" & sMacro)
    End Sub

    Public Sub OpenXlFile(ByVal sFile As String, ByVal sMacro As String)
        If System.IO.File.Exists(AddInFile(sFile)) Then
            OpenXlFile_And_Run(sFile, sMacro)
        Else
            MsgBox("File Does Not Exist")
        End If
    End Sub

    Private Function AddInFile(ByVal sFile As String) As String
        Dim sAddInPath As String = New Uri(System.Reflection.Assembly.GetExecutingAssembly().CodeBase).LocalPath
        Return System.IO.Path.Combine(System.IO.Path.GetDirectoryName(sAddInPath), sFile)
    End Function

End Module
