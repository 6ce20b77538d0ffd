' Stand-in for Excel (Microsoft.Office.Interop.Excel), which can't run here: only the members that the
' add-in calls. It opens workbooks by name and, as it can't run their VBA, writes a run on the console.

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Workbooks As New Workbooks

        ' Macro reads "book!macro".
        Public Sub Run(ByVal Macro As String)
            If Not Workbooks.Names.Contains(Split(Macro, "!")(0)) Then
                Throw New System.Runtime.InteropServices.COMException("Cannot run the macro '" & Macro & "'.")
            End If
            Console.WriteLine("Run " & Macro)
        End Sub
    End Class

    Public Class Workbooks
        ' The names of the open workbooks
        Friend ReadOnly Names As New List(Of String)

        Public Sub Open(ByVal Filename As String)
            If Not System.IO.File.Exists(Filename) Then
                Throw New System.Runtime.InteropServices.COMException("'" & Filename & "' could not be found.")
            End If
            Names.Add(System.IO.Path.GetFileName(Filename))
        End Sub
    End Class
End Namespace
