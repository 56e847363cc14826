Imports System.Reflection
Imports QuabeTor

' Acts on the main window as a user does: toolbar buttons, leaving fields, typing times, and
' modal windows answered while they are shown.
Public Module Ui
    Public Sub Raise(target As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Public Sub Press(f As frmMain, button As ToolBarButton)
        MouseClick(button.Parent, button.Rectangle)
    End Sub

    ' Clicks the middle of the area with the mouse: the control gets the button down and up messages.
    Public Sub MouseClick(c As Control, area As Rectangle)
        Dim at = New IntPtr(((area.Top + area.Height \ 2) << 16) Or (area.Left + area.Width \ 2))
        For Each msg In {&H201, &H202}
            Send(c, msg, New IntPtr(1), at)
        Next
    End Sub

    ' Types the text as the keyboard does: the control gets a character message for each character.
    Public Sub TypeKeys(c As Control, text As String)
        For Each ch In text
            Send(c, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
        Next
    End Sub

    ' Presses and lets go of a key, as the keyboard does: the control gets the key down and up messages.
    Public Sub PressKey(c As Control, key As Keys)
        For Each msg In {&H100, &H101}
            Send(c, msg, New IntPtr(key), IntPtr.Zero)
        Next
    End Sub

    Private Sub Send(c As Control, msg As Integer, wParam As IntPtr, lParam As IntPtr)
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {Message.Create(c.Handle, msg, wParam, lParam)})
    End Sub

    ' Enters a field and leaves it, so its Validating handler runs.
    Public Sub Leave(c As Control)
        Raise(c, "OnGotFocus", EventArgs.Empty)
        Raise(c, "OnValidating", New ComponentModel.CancelEventArgs())
    End Sub

    ' Types text into a time box and leaves it.
    Public Sub TypeTime(t As TextBoxTime.TextBoxTime, text As String)
        t.txtBase.Text = text
        t.GetType().GetMethod("txtCharSet_Leave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(t, {t.txtBase, EventArgs.Empty})
    End Sub

    ' Runs act on the first window of type T, other than skip, that is shown while a modal call runs.
    Public Sub WhenShown(Of T As Form)(act As Action(Of T), Optional skip As Form = Nothing)
        Dim ticker As New Timer() With {.Interval = 50}
        AddHandler ticker.Tick, Sub()
                                    For Each w As Form In Application.OpenForms
                                        If TypeOf w Is T AndAlso w.Visible AndAlso w IsNot skip Then
                                            ticker.Stop()
                                            act(CType(w, T))
                                            Exit For
                                        End If
                                    Next
                                End Sub
        ticker.Start()
    End Sub

    ' Answers a file dialog as a user does: types the path into its name box and clicks the named button.
    Public Function FileAnswer(path As String, button As String) As Action(Of Form)
        Return Sub(w)
                   Dim all = w.Controls.Cast(Of Control)()
                   all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   all.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
               End Sub
    End Function

    ' Each row of the query as its columns joined by "|", the rows joined by " ".
    Public Function Stored(sql As String) As String
        Return String.Join(" ", Rows(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    Public Function Rows(sql As String) As DataTable
        Dim dt As New DataTable
        NORTENEXFunctions.ExecParams(sql, New Object() {}, dt)
        Return dt
    End Function
End Module
