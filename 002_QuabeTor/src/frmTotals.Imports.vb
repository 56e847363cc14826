Imports System.Drawing.Printing
Imports QuabeTor.modGlobals
Imports QuabeTor.modDBCalls
Imports QuabeTor.clsUTCTime

Partial Public Class frmTotals
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
