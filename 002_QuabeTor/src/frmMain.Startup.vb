Imports System.Data.OleDb
Imports System.Web.Mail
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Member Variables"
    Private dblRatio As Double = 1.3
    Friend bRegistered As Boolean = False
#End Region

#Region "Public Subs"
    ''' <summary>
    ''' Windows Forms requires a single-threaded apartment for its COM-based pieces such as dialogs
    ''' and the clipboard.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub

    Public Sub New()
        MyBase.New()

        ' The first instance wins. Once a default instance exists, later instances never replace
        ' it. While m_InitializingDefInstance is set, this instance is taken unconditionally.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when there is no entry assembly method, so DeclaringType
                ' would throw. The empty Catch then leaves the default instance unset rather than
                ' failing construction.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If

        ' Form code outside the modules reaches this window as frmMain, VB's default instance.
        My.Forms.m_frmMain = DefInstance

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' A click on ToolBar2 leaves the focus on the field, as on Windows, so Cut, Copy and Paste act on it.
        GetType(Control).GetMethod("SetStyle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ToolBar2, New Object() {ControlStyles.Selectable, False})

        ' This must follow InitializeComponent and the default-instance step. DefInstance is
        ' passed, not Me, so a second frmMain leaves the shared reference on the first one.
        NORTENEXFunctions.My.frmMain = DefInstance

        ' The database path has to be resolved before LoadDataSet, which reads from it.
        If Not SetPathToDatabase(DBCreateStatus.NoShowDialogMakeNew) Then
            MsgBox("Unable To Locate or Create database", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, _
                    "Initilization Failure")
            End
        End If

        'Add any initialization after the InitializeComponent() call

        Try
            ' Load errors are only shown, not rethrown, so the form still opens with whatever data
            ' was loaded.
            LoadDataSet()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "InitialData Load Error")

        End Try

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, never from the finalizer
        ' path, where they may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
