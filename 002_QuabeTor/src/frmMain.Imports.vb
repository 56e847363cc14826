Option Strict Off
Option Explicit On
Imports System.Web.Mail
Imports TextBoxTime.TextBoxTime
Imports System.Drawing.Printing
Imports System.Web
Imports ADOX
Imports System.Data.OleDb



Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

End Class
