''' <summary>
''' A user control that keeps a time as a count of minutes and shows it in a text box between two
''' spinners, in one of three display formats. Text assigned through TimeString or typed and then
''' left is stripped and converted to minutes. Every change to the minutes goes through
''' ValueMinutes, which rewrites the text box for the current format and raises ValueMnPropChanged.
''' The spinners step the value by comparing their new value with the last one seen, so only the
''' direction of a click matters. Focus handling shows the spinners on entry, may fill an empty
''' clock field with the current time, and parses the text and raises events when the box is left;
''' -1 minutes stands for an empty value.
''' </summary>
Public Class TextBoxTime
    Inherits System.Windows.Forms.UserControl

    Public Enum TextBoxTimeConstants
        AnyCharacter = 0
        NumericOnly = 1
        AlphaOnly = 2
    End Enum

    Public Enum DisplayFormatConsts
        HoursTenths = 0
        ClockOnly = 1
        HHHmm = 2
    End Enum

    Private mtxtChar As TextBoxBase
    ''' <summary>
    ''' Holds one of the TextBoxTimeConstants values, because the CharAccept setter turns anything
    ''' outside 0 to 2 into AnyCharacter; the key filter reads it.
    ''' </summary>
    Private mCharAccept As Integer
    Private mDisplayFormat As Integer
    ''' <summary>
    ''' The stored time in minutes, with -1 for empty; ClockOnly display clamps it to 1439.
    ''' </summary>
    Private mMinutes As Integer
    ''' <summary>
    ''' The last value each spinner had; a new value is compared with it only to tell up from down.
    ''' </summary>
    Private mLastHourSpin As Integer = 0
    Private mLastMinuteSpin As Integer = 0
    ''' <summary>
    ''' -999 marks the offset as not yet computed, and the getter replaces it on first read.
    ''' </summary>
    Private m_OffsetValue As Short = -999

    Public Event ValueMnPropChanged(ByVal sender As Object)
    Public Event TBTLostFocus(ByVal sender As Object)
    Public Event MinuteValueChanged(ByVal sender As Object)
    Public Event TBTValueChanged(ByVal sender As Object)
    Public Event InvalidTime()
    Public Event BadKeyEntered()

    ' Layout follows the scaling of the children, which moves them again after Resize.
    Private Sub TextBoxTime_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Layout
        ' Any width under 78 is forced to 77.
        If Me.Width < 78 Then Me.Width = 77
        Me.txtCharSet.Height = Me.Height
        ' The text box runs from the left spinner to the right one.
        Me.txtCharSet.Width = Me.Width - Me.txtCharSet.Left - Me.NumericUpDown2.Width
        Me.NumericUpDown2.Left = Me.Width - Me.NumericUpDown2.Width
    End Sub
    Public Property txtBase() As TextBoxBase
        Get
            Return Me.txtCharSet
        End Get
        Set(ByVal value As TextBoxBase)
            ' Replacing the text box reparses its text through TimeString, so mMinutes follows the
            ' new box's contents.
            Me.txtCharSet = value
            TimeString = txtCharSet.Text
        End Set
    End Property
    Public Property CharAccept() As TextBoxTimeConstants
        Get
            Return mCharAccept
        End Get
        Set(ByVal Value As TextBoxTimeConstants)
            Select Case Value
                ' An enum property accepts any integer, so values outside 0 to 2 fall back to
                ' AnyCharacter instead of being stored.
                Case 0, 1, 2
                    mCharAccept = Value
                Case Else
                    mCharAccept = TextBoxTimeConstants.AnyCharacter
            End Select
        End Set
    End Property
    Public Property TimeString() As String
        Get
            Try
                ' The current minutes are formatted by the formatter for the current display
                ' format; if that throws, the getter returns Nothing.
                Select Case mDisplayFormat
                    Case DisplayFormatConsts.HoursTenths
                        TimeString = TimeFunctions.MinutesToHoursTenths(mMinutes, False)
                    Case DisplayFormatConsts.HHHmm
                        TimeString = TimeFunctions.ConvertMinutesToFlighTimeString(mMinutes)
                    Case DisplayFormatConsts.ClockOnly
                        TimeString = TimeFunctions.ConvertMinutesToClockString(mMinutes)
                End Select
            Catch ex As Exception
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                Dim timeStr As String
                ' The text is stripped before parsing; empty text, or any conversion failure
                ' caught below, stores -1.
                timeStr = TimeFunctions.FormatStripper(Value)
                Select Case mDisplayFormat
                    Case DisplayFormatConsts.HoursTenths
                        If timeStr = "" Then
                            ValueMinutes = -1
                        Else
                            ' The stripped text counts tenths of an hour at six minutes each, so
                            ' 15 becomes 90 minutes.
                            ValueMinutes = CInt(Trim(timeStr)) * 6
                        End If
                    Case DisplayFormatConsts.ClockOnly
                        If timeStr = "" Then
                            ValueMinutes = -1
                        Else
                            ValueMinutes = TimeFunctions.ConvertHHMMtoMin(timeStr)
                        End If
                    Case DisplayFormatConsts.HHHmm
                        If timeStr = "" Then
                            ValueMinutes = -1
                        Else
                            ValueMinutes = TimeFunctions.ConvertHHMMtoMin(timeStr)
                        End If
                End Select
            Catch
                ValueMinutes = -1
            End Try
        End Set
    End Property
    Public Property TimeDisplayFormat() As DisplayFormatConsts
        Get
            Return mDisplayFormat
        End Get
        Set(ByVal Value As DisplayFormatConsts)
            ' Only the display changes here: mMinutes stays as it is and no event is raised.
            mDisplayFormat = Value
            Select Case mDisplayFormat
                Case DisplayFormatConsts.HoursTenths
                    txtCharSet.Text = TimeFunctions.MinutesToHoursTenths(mMinutes, False)
                Case DisplayFormatConsts.HHHmm
                    txtCharSet.Text = TimeFunctions.ConvertMinutesToFlighTimeString(mMinutes)
                Case DisplayFormatConsts.ClockOnly
                    txtCharSet.Text = TimeFunctions.ConvertMinutesToClockString(mMinutes)
            End Select
        End Set
    End Property
    Public Property ValueMinutes() As Integer
        Get
            ValueMinutes = mMinutes
        End Get
        Set(value As Integer)
            If mMinutes = -1 And value <> -1 Then
                mMinutes = 0
            End If
            mMinutes = value
            ' The text box is rewritten for the current format; if the formatter throws, a fixed
            ' zero text is shown while mMinutes keeps the value.
            Select Case mDisplayFormat
                Case DisplayFormatConsts.HoursTenths
                    Try
                        txtCharSet.Text = TimeFunctions.MinutesToHoursTenths(mMinutes, False)
                    Catch
                        txtCharSet.Text = "0.0"
                    End Try
                Case DisplayFormatConsts.HHHmm
                    Try
                        txtCharSet.Text = TimeFunctions.ConvertMinutesToFlighTimeString(mMinutes)
                    Catch ex As Exception
                        txtCharSet.Text = "00:00"
                    End Try
                Case DisplayFormatConsts.ClockOnly
                    Try
                        ' A clock time cannot pass 1439, the last minute of a day, so larger
                        ' values are cut to it before display.
                        If mMinutes > 1439 Then
                            mMinutes = 1439
                        End If
                        txtCharSet.Text = TimeFunctions.ConvertMinutesToClockString(mMinutes)
                    Catch ex As Exception
                        txtCharSet.Text = "00:00"
                    End Try
            End Select
            ' Raised on every assignment, including those made by the spinners and focus handlers,
            ' even when the value is unchanged.
            RaiseEvent ValueMnPropChanged(Me)
        End Set
    End Property
    Private Sub txtCharSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCharSet.KeyPress
        ' Purpose : Checks the entered keystroke to see if it is the
        '           correct type to allow for the CharAccept property option.
        '           If the wrong character type is entered an error tone is 
        '           produced and the key is disregarded.
        ' Inputs  : KeyAscii - The integer value of the character string entered by the
        '                      user including numeric, and ASCII values.
        Dim keyASCII As Short
        keyASCII = Asc(e.KeyChar)
        ' Backspace (8) always passes; Enter (13) is swallowed and sent as Tab, which moves focus
        ' and triggers the Leave parsing.
        If keyASCII = 8 Then Exit Sub
        If keyASCII = 13 Then
            e.Handled = True
            SendKeys.Send("{Tab}")
            Exit Sub
        End If

        ' Plus (43) and minus (45) step the minute spinner instead of being typed, whatever
        ' CharAccept is.
        If Asc(e.KeyChar) = 43 Then
            e.Handled = True
            NumericUpDown2.Value += 1
            Exit Sub
        End If
        If Asc(e.KeyChar) = 45 Then
            e.Handled = True
            NumericUpDown2.Value -= 1
            Exit Sub
        End If
        Select Case mCharAccept
            Case TextBoxTimeConstants.AnyCharacter
                Exit Sub
            Case TextBoxTimeConstants.NumericOnly
                ' Only the digits 0 to 9 pass, so separators such as ':' or '.' are rejected too.
                If (keyASCII >= 48) And (keyASCII <= 57) Then Exit Sub
                e.Handled = True
                RaiseEvent BadKeyEntered()
                Beep()
            Case TextBoxTimeConstants.AlphaOnly
                ' Only the ASCII letters A to Z and a to z pass.
                If (keyASCII >= 65) And (keyASCII <= 90) Then Exit Sub
                If (keyASCII >= 97) And (keyASCII <= 122) Then Exit Sub
                e.Handled = True
                RaiseEvent BadKeyEntered()
                Beep()
        End Select
    End Sub
    Private Sub txtCharSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCharSet.Click
        ' Selecting everything on click lets the next typing replace the whole time.
        txtCharSet.SelectAll()
    End Sub
    Private Sub txtCharSet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCharSet.GotFocus
        Dim timeStr As String
        ' The spinners appear on focus and are hidden again by the control's Leave handler.
        Me.NumericUpDown1.Visible = True
        Me.NumericUpDown2.Visible = True
        timeStr = Trim(txtCharSet.Text)
        Select Case mDisplayFormat
            Case DisplayFormatConsts.HoursTenths
                If timeStr = "" Then ValueMinutes = -1
            Case DisplayFormatConsts.HHHmm
                If timeStr = "" Then ValueMinutes = -1
            Case DisplayFormatConsts.ClockOnly
                If timeStr = "" Then
                    ' An empty clock field is filled with UTC now shifted by TimeOffsetValue
                    ' minutes and formatted as HH:mm, so UTC 14:05 with an offset of 120 gives
                    ' 16:05 before conversion back to minutes.
                    ValueMinutes = TimeFunctions.ConvertHHMMtoMin(Format(DateAdd(DateInterval.Minute, TimeOffsetValue, System.DateTime.UtcNow), "HH:mm"))
                    RaiseEvent MinuteValueChanged(Me)
                End If
            Case Else
        End Select
        txtCharSet.SelectAll()
    End Sub
    Public Property TimeOffsetValue() As Short
        Get
            ' The first read caches local time minus UTC, in minutes: for
            ' example, 120 on a machine two hours ahead of UTC.
            If m_OffsetValue = -999 Then
                Dim dt2 As DateTime = DateTime.UtcNow
                m_OffsetValue = DateDiff(DateInterval.Minute, dt2, dt2.ToLocalTime())
            End If
            Return m_OffsetValue
        End Get
        Set(value As Short)
            ' A caller can set another offset; assigning -999 makes the next read recompute it
            ' from the machine clock.
            m_OffsetValue = value
        End Set
    End Property
    Private Sub txtCharSet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCharSet.LostFocus
        ' txtCharSet_Leave raises this event as well, so a listener can receive it twice when
        ' focus goes.
        RaiseEvent TBTLostFocus(Me)
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        'Display the new hours based on direction
        Dim min As Integer
        ' An empty value counts as zero before stepping.
        If mMinutes = -1 Then mMinutes = 0
        Me.NumericUpDown1.Visible = True
        Me.NumericUpDown2.Visible = True
        Try
            ' A rise above the last hour spinner value adds an hour; an equal or lower value
            ' subtracts one.
            If mLastHourSpin < Me.NumericUpDown1.Value Then
                mMinutes = mMinutes + 60
            Else
                mMinutes = mMinutes - 60
                ' A step below zero is undone, so 30 minutes stays 30 rather than becoming -30.
                If mMinutes < 0 Then
                    mMinutes = mMinutes + 60
                End If
            End If
            mLastHourSpin = Me.NumericUpDown1.Value
            ' Going through ValueMinutes redisplays the text and raises ValueMnPropChanged; the
            ' two events below are raised after it, even after an error.
            ValueMinutes = mMinutes
        Catch ex As Exception
            MsgBox("Time Input Error", MsgBoxStyle.Critical, "Numeric Up/Down Hour Format Error!")
        End Try
        RaiseEvent TBTValueChanged(Me)
        RaiseEvent MinuteValueChanged(Me)
    End Sub
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        'Display the new Minutes based on direction
        Dim noNeg As Integer
        If mMinutes = -1 Then mMinutes = 0
        Me.NumericUpDown1.Visible = True
        Me.NumericUpDown2.Visible = True
        ' In HoursTenths the minute spinner moves by six minutes, one tenth of an hour; in the
        ' other formats it moves by one.
        If mDisplayFormat = DisplayFormatConsts.HoursTenths Then
            Try
                If mLastMinuteSpin < Me.NumericUpDown2.Value Then
                    mMinutes = mMinutes + 6
                Else
                    mMinutes = mMinutes - 6
                    ' A step below zero is undone, so 4 minutes minus 6 comes back to 4.
                    If mMinutes < 0 Then mMinutes = mMinutes + 6

                End If
                mLastMinuteSpin = Me.NumericUpDown2.Value
                ValueMinutes = mMinutes
            Catch ex As Exception
                MsgBox("Time Input Error", MsgBoxStyle.Critical, "Numeric Up/Down Minute Format Error!")
            End Try
        Else
            Try
                If mLastMinuteSpin < Me.NumericUpDown2.Value Then
                    mMinutes = mMinutes + 1
                Else
                    mMinutes = mMinutes - 1
                    If mMinutes < 0 Then mMinutes = mMinutes + 1
                End If
                mLastMinuteSpin = Me.NumericUpDown2.Value
                ValueMinutes = mMinutes
            Catch ex As Exception
                MsgBox("Time Input Error", MsgBoxStyle.Critical, "Numeric Up/Down Minute Format Error!")
            End Try
        End If
        RaiseEvent TBTValueChanged(Me)
        RaiseEvent MinuteValueChanged(Me)
    End Sub
    Private Sub txtCharSet_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCharSet.Leave
        ' Purpose : Validates and formats the time value on LostFocus.
        Dim timeStr As String
        ' The text is reparsed the same way as in the TimeString setter, with an empty field
        ' stored as -1.
        timeStr = TimeFunctions.FormatStripper(txtCharSet.Text)
        Select Case mDisplayFormat
            ' In HoursTenths a parse failure is ignored and TBTLostFocus still fires through
            ' Finally; in the other formats a failure shows a message and skips both events.
            Case DisplayFormatConsts.HoursTenths
                Try
                    If timeStr = "" Then
                        ValueMinutes = -1
                    Else
                        ValueMinutes = CInt(Trim(timeStr)) * 6
                    End If
                Catch ex As Exception
                Finally
                    RaiseEvent TBTLostFocus(Me)
                End Try
            Case DisplayFormatConsts.ClockOnly
                Try
                    If timeStr = "" Then
                        ValueMinutes = -1
                    Else
                        ValueMinutes = TimeFunctions.ConvertHHMMtoMin(timeStr)
                    End If
                    RaiseEvent TBTLostFocus(Me)
                    RaiseEvent TBTValueChanged(Me)
                Catch ex As Exception
                    MsgBox("Time Input Error", MsgBoxStyle.Critical, "Lost Focus Format Error!")
                End Try
            Case DisplayFormatConsts.HHHmm
                Try
                    If timeStr = "" Then
                        ValueMinutes = -1
                    Else
                        ValueMinutes = TimeFunctions.ConvertHHMMtoMin(timeStr)
                    End If
                    RaiseEvent TBTLostFocus(Me)
                    RaiseEvent TBTValueChanged(Me)
                Catch ex As Exception
                    MsgBox("Time Input Error", MsgBoxStyle.Critical, "Lost Focus Format Error!")
                End Try
        End Select

        ' Raised after every branch, whether or not parsing succeeded.
        RaiseEvent MinuteValueChanged(Me)
        ' Placing the caret after the last character clears the selection made on focus.
        txtCharSet.SelectionStart = Len(txtCharSet.Text)

    End Sub


    Private Sub TextBoxTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Leaving the whole control hides both spinners; focus on the text box or a spinner change
        ' shows them again.
        Me.NumericUpDown1.Visible = False
        Me.NumericUpDown2.Visible = False
    End Sub

End Class
