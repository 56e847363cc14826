Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Answers the modal message boxes that the program's code shows while a test drives it, and keeps
' what each one said. Mono's MessageBox is a form of its own, found among the open forms.
Public Module Dialogs
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents Ticker As New Timer() With {.Interval = 50}

    ' Clears what was seen and queues the answers for the next boxes; a box past them gets OK/Yes.
    Public Sub Answer(ParamArray results As DialogResult())
        Seen.Clear()
        Answers.Clear()
        For Each r In results
            Answers.Enqueue(r)
        Next
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                Seen.Add(f.Text & ": " & CStr(text))
                Dim r = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                If r = DialogResult.OK AndAlso f.Controls.Cast(Of Control).Any(Function(c) c.Text = "Yes") Then r = DialogResult.Yes
                f.DialogResult = r
                Exit For
            End If
        Next
    End Sub
End Module
