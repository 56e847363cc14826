' Stand-in for the activation web service (a licence server), which can't be had here. It
' always refuses: every activation request is answered "failure", so the program stays
' unregistered.
Namespace Global.com.evrotia.www1
    Public Class Service1
        Public Function Activation(ByVal email As String, ByVal product As String, ByVal guid As String, ByVal version As String) As String
            Return "failure"
        End Function
    End Class
End Namespace
