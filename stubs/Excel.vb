' Stand-in for Excel (Microsoft.Office.Interop.Excel), which can't run here: only the members that the
' add-in calls.

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
    End Class
End Namespace
