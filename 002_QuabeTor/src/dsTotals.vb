Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSets that frmMain's designer code declares (DsTotals1, objdsLogBook) and initialises
''' (DataSetName, Locale, BeginInit/EndInit), and that nothing fills or reads. They hold no tables.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class dsTotals
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsTotals"
        Me.Locale = New System.Globalization.CultureInfo("en-US")
    End Sub
End Class

<System.Diagnostics.DebuggerStepThrough()> _
Public Class dsLogBook
    Inherits System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsLogBook"
        Me.Locale = New System.Globalization.CultureInfo("en-US")
    End Sub
End Class
