Imports System.Reflection

' The two controls hosted on a form, as the logbook's windows host them.
Public Class ControlTests

    ''' <summary>
    ''' Shows the control on a new form with a spare TextBox beside it; showing creates the window
    ''' handles, and the caller's Using disposes the returned form.
    ''' </summary>
    Private Shared Function Host(c As Control) As Form
        Dim f As New Form()
        Dim other As New TextBox()
        f.Controls.Add(c)
        f.Controls.Add(other)
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Calls a non-public instance handler by name through reflection, in place of the user input
    ''' that would raise it.
    ''' </summary>
    Private Shared Sub Raise(target As Object, handler As String, ParamArray args As Object())
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Reads a property by name, public or not; the tests reach the controls' child spinners and
    ''' check boxes this way.
    ''' </summary>
    Private Shared Function Inner(Of T)(target As Object, name As String) As T
        Return CType(target.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target), T)
    End Function

    ''' <summary>
    ''' Sets the format first, then the typed text, then runs the Leave handler that parses it; the
    ''' control is read after its host form has been disposed.
    ''' </summary>
    Private Shared Function TypedAndLeft(format As TextBoxTime.TextBoxTime.DisplayFormatConsts, typed As String) As TextBoxTime.TextBoxTime
        Dim t As New TextBoxTime.TextBoxTime()
        Using f = Host(t)
            t.TimeDisplayFormat = format
            t.txtBase.Text = typed
            Raise(t, "txtCharSet_Leave", t.txtBase, EventArgs.Empty)
        End Using
        Return t
    End Function

    <Fact>
    Public Sub TimeTypedAndLeftIsKeptAsMinutesAndShownAgain()
        ' In tenths, 1.5 hours is 90 minutes; 13:45 is 13 × 60 + 45 = 825 and 12:05 is 725; blank
        ' input gives −1 and an empty box.
        Dim t = TypedAndLeft(TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths, "1.5")
        Assert.Equal(90, t.ValueMinutes)
        Assert.Equal("1.5", t.txtBase.Text)
        t = TypedAndLeft(TextBoxTime.TextBoxTime.DisplayFormatConsts.ClockOnly, "13:45")
        Assert.Equal(825, t.ValueMinutes)
        Assert.Equal("13:45", t.txtBase.Text)
        t = TypedAndLeft(TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm, "12:05")
        Assert.Equal(725, t.ValueMinutes)
        Assert.Equal("12:05", t.txtBase.Text)
        t = TypedAndLeft(TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm, "  ")
        Assert.Equal(-1, t.ValueMinutes)
        Assert.Equal("", t.txtBase.Text)
    End Sub

    <Fact>
    Public Sub SpinnersStepHoursAndMinutesAndStopAtZero()
        Dim t As New TextBoxTime.TextBoxTime()
        Using f = Host(t)
            t.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HHHmm
            t.ValueMinutes = 30
            Dim hours = Inner(Of NumericUpDown)(t, "NumericUpDown1")
            Dim minutes = Inner(Of NumericUpDown)(t, "NumericUpDown2")
            ' From 30, one hour up gives 90 and one hour down gives 30 again; a second step down
            ' would pass zero, and the value stays 30.
            hours.Value += 1
            Assert.Equal(90, t.ValueMinutes)
            hours.Value -= 1
            hours.Value -= 1
            Assert.Equal(30, t.ValueMinutes)
            ' A minute step adds 1 in hh:mm but 6 (a tenth of an hour) in tenths, so 31 becomes
            ' 37; from 4, a step down would pass zero, so 4 stays.
            minutes.Value += 1
            Assert.Equal(31, t.ValueMinutes)
            t.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
            minutes.Value += 1
            Assert.Equal(37, t.ValueMinutes)
            t.ValueMinutes = 4
            minutes.Value -= 1
            Assert.Equal(4, t.ValueMinutes)
            ' A window scaled by its font scales the control and then its children: the minute
            ' spinner stays on the right edge, with the text box up to it.
            f.Scale(New SizeF(1.3F, 1.0F))
            Assert.Equal(t.Width, minutes.Right)
            Assert.Equal(minutes.Left, t.txtBase.Right)
        End Using
    End Sub

    <Fact>
    Public Sub PlusAndMinusStepAndNumericOnlyRefusesLetters()
        Dim t As New TextBoxTime.TextBoxTime()
        Dim bad As Integer = 0
        ' Counts how often BadKeyEntered is raised.
        AddHandler t.BadKeyEntered, Sub() bad += 1
        Using f = Host(t)
            t.TimeDisplayFormat = TextBoxTime.TextBoxTime.DisplayFormatConsts.HoursTenths
            t.CharAccept = TextBoxTime.TextBoxTime.TextBoxTimeConstants.NumericOnly
            t.ValueMinutes = 60
            ' In tenths, + adds 6 minutes (60 to 66) and − takes them off again; the key is marked
            ' handled so it is not typed.
            Dim plus As New KeyPressEventArgs("+"c)
            Raise(t, "txtCharSet_KeyPress", t.txtBase, plus)
            Assert.True(plus.Handled)
            Assert.Equal(66, t.ValueMinutes)
            Raise(t, "txtCharSet_KeyPress", t.txtBase, New KeyPressEventArgs("-"c))
            Assert.Equal(60, t.ValueMinutes)
            ' With NumericOnly, a digit passes through unhandled and raises nothing, while a
            ' letter is swallowed and raises BadKeyEntered once.
            Dim digit As New KeyPressEventArgs("7"c)
            Raise(t, "txtCharSet_KeyPress", t.txtBase, digit)
            Assert.False(digit.Handled)
            Assert.Equal(0, bad)
            Dim letter As New KeyPressEventArgs("a"c)
            Raise(t, "txtCharSet_KeyPress", t.txtBase, letter)
            Assert.True(letter.Handled)
            Assert.Equal(1, bad)
        End Using
    End Sub

    <Fact>
    Public Sub RoleBoxesKeepOneTickedAndValueFollows()
        Dim p As New PICControlStep1.PICControl()
        Using f = Host(p)
            Dim pic = Inner(Of CheckBox)(p, "rdoPIC")
            Dim sic = Inner(Of CheckBox)(p, "rdoSIC")
            Dim dh = Inner(Of CheckBox)(p, "rdoDeadhead")
            ' Each box is ticked first and its handler raised after, as a click would; Value is 1
            ' for PIC, 2 for SIC, 3 for deadhead and 0 for none.
            Dim up As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
            pic.Checked = True
            Raise(p, "rdoPIC_MouseUp", pic, up)
            Assert.Equal(1, p.Value)
            sic.Checked = True
            Raise(p, "rdoSIC_MouseUp", sic, up)
            Assert.Equal(2, p.Value)
            ' Ticking another role unticks the one ticked before.
            Assert.False(pic.Checked)
            dh.Checked = True
            Raise(p, "rdoDeadhead_KeyUp", dh, New KeyEventArgs(Keys.Space))
            Assert.Equal(3, p.Value)
            Assert.False(sic.Checked)
            dh.Checked = False
            Raise(p, "rdoDeadhead_MouseUp", dh, up)
            Assert.Equal(0, p.Value)
            ' Setting Value ticks the matching box.
            p.Value = 2
            Assert.True(sic.Checked)
            ' Tabbing onto an unticked box gives it the Tab key's KeyUp: the ticked role stays.
            Raise(p, "rdoPIC_KeyUp", pic, New KeyEventArgs(Keys.Tab))
            Assert.Equal(2, p.Value)
            ' 7 is no role: it reads back as 0 and leaves all three boxes unticked.
            p.Value = 7
            Assert.Equal(0, p.Value)
            Assert.False(pic.Checked Or sic.Checked Or dh.Checked)
        End Using
    End Sub
End Class
