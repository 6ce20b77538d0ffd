' Stand-in for the maker's licence server, which can't be had here: it refuses every key.

Public Class LicenceServer
    Public Shared Function Accepts(ByVal sKey As String) As Boolean
        Return False
    End Function
End Class
