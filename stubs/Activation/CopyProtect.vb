' Stand-in for the licence service's key rule, which is not in this code. It never gives a key
' that a stored or returned one matches: each call answers a new random value.
Public Module CopyProtect
    Public Function ALROLIOCopyProtect(ByVal seed As String, ByVal level As Integer) As String
        Return "unlicensed-" & System.Guid.NewGuid().ToString("N")
    End Function
End Module
