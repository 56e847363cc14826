Imports Microsoft.Win32
Imports QuabeTor

' Starts the program as its Main does (New frmMain, then the window's Load), on the logbook that
' the DatabasePath setting names, and reads the settings it keeps.
Public Module Program
    Public Function Setting(name As String, Optional key As String = "SOFTWARE\\EvroTia\\QuabeTor") As Object
        Return Registry.LocalMachine.CreateSubKey(key).GetValue(name)
    End Function

    Public Sub SetSetting(name As String, value As String, Optional key As String = "SOFTWARE\\EvroTia\\QuabeTor")
        Registry.LocalMachine.CreateSubKey(key).SetValue(name, value)
    End Sub

    Public Function Start(databasePath As String) As frmMain
        SetSetting("DatabasePath", databasePath, "SOFTWARE\\EvroTia\\QuabeTor\\DatabasePath")
        ' One window a run: the next start in the same process makes its own.
        frmMain.DefInstance = Nothing
        Dim f As New frmMain()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' A new logbook made by the program's first start; its path.
    Public Function NewLogbook() As String
        Dialogs.Answer()
        Using f = Start(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".mdb"))
        End Using
        Return CStr(Setting("DatabasePath", "SOFTWARE\\EvroTia\\QuabeTor\\DatabasePath"))
    End Function
End Module
