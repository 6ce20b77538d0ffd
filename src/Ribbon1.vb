''' <summary>
''' Ribbon event handlers that start the add-in's actions from ribbon buttons. The wizard button and
''' most tool buttons first call QD_Enabledx and go on only when it returns False. They then pass a
''' file name and a macro name to OpenXlFile or OpenXlFile_And_Run. The help button finds the help
''' file in the folder of the running assembly and opens it. The link button opens a web address.
''' </summary>
Public Class Ribbon1

    Private Sub Ribbon1_Load(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonUIEventArgs) Handles MyBase.Load

    End Sub

    Private Sub Wizard_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Wizard.Click
        ' The True branch is empty, so the gallery opens only when QD_Enabledx returns False.
        If QD_Enabledx() Then
        Else
            OpenXlFile("QDCH.OCX", "ShowGallery")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button2.Click
        'open help file
        'help file must be in same folder
        Dim sHelpFile As String

        ' CodeBase is a URI, so the folder it yields keeps a scheme prefix, for example
        ' "file:\C:\Addins".
        sHelpFile = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)

        sHelpFile = sHelpFile & "\" & "Quick Dashboard Charts.chm"
        ' Replacing the prefix with a space and trimming both ends turns "file:\C:\Addins\Quick
        ' Dashboard Charts.chm" into a plain path that File.Exists can check.
        sHelpFile = Replace(sHelpFile, "file:\", " ")
        sHelpFile = LTrim(RTrim(sHelpFile))

        If System.IO.File.Exists(sHelpFile) Then
            ' Process.Start opens the file with the viewer registered for its extension.
            System.Diagnostics.Process.Start(sHelpFile)
        Else
            MsgBox("File Does Not Exist")
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs)
    End Sub

    Private Sub Register_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Register.Click
        ShowFormulario()
    End Sub

    Private Sub Support_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Support.Click
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("http://www.sample-tools.example/")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button4.Click
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button5.Click
        ' Returning early here skips the macro when QD_Enabledx is True, the same guard the other
        ' tool buttons use.
        If QD_Enabledx() Then Exit Sub

        ' An error raised by OpenXlFile_And_Run is shown to the user in a message box.
        On Error Resume Next
        OpenXlFile_And_Run("QDTOOLS.OCX", "RunContadorCeldas_QDC")
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button6.Click
        If QD_Enabledx() Then Exit Sub

        ' With errors resumed, a failure inside the call does not stop the handler; the next line
        ' reports it instead.
        On Error Resume Next
        OpenXlFile_And_Run("QDTOOLS.OCX", "FORMATO_TEXTO_NUMERO_NUMERO_A_TEXTO_QDC")
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button7.Click
        If QD_Enabledx() Then Exit Sub

        On Error Resume Next
        OpenXlFile_And_Run("QDTOOLS.OCX", "cambiar_signo_QDC")
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button8.Click

        If QD_Enabledx() Then Exit Sub

        On Error Resume Next
        ' The macro name is the only thing that differs among these tool handlers.
        OpenXlFile_And_Run("QDTOOLS.OCX", "prcCopyColorsFrom_QDC")
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub

End Class
