''' <summary>
''' Modal-style options dialog that collects a date range, a print-or-export choice, an
''' include-initial flag and a report type, then hides itself so the caller can read the results
''' through its properties. The quick-range controls (sign combo, count spinner, unit combo) drive
''' SetDates, which moves one calendar relative to the other, while the calendar handlers keep the
''' end date from falling before the start and show the day span. Button1 copies the control state
''' into the fields in a fixed order and raises DonePickingOptions last, so handlers read final
''' values; Button2 only hides the form and clears MakeReport.
''' </summary>
Public Class frmPickDates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start and end defaults are the same wide pair Button1 reassigns when RadioButton3 is
    ''' checked, so an untouched form reports that range.
    ''' </summary>
    Private m_StartDate As Date = #1/1/1900#
    Private m_EndDate As Date = #1/1/4000#
    Private m_IncludeInitial As Boolean = True
    Private m_MakeReport As Boolean = True

    Private m_PrintFormat As Boolean = True
    ''' <summary>
    ''' Set only by SetIntReporType, which runs on Button1; before that it holds the enum's default
    ''' value.
    ''' </summary>
    Private intReporType As DataClasses.rptType

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    ''' <summary>
    ''' Exposes the enum field as an Integer, so callers compare against the numeric value of
    ''' DataClasses.rptType members.
    ''' </summary>
    Public ReadOnly Property ReportType() As Integer
        Get
            Return Me.intReporType
        End Get
    End Property
    Public Property PrintOrExport() As Boolean
        Get
            Return m_PrintFormat
        End Get
        Set(ByVal Value As Boolean)
            m_PrintFormat = Value
        End Set
    End Property
    ''' <summary>
    ''' False after Button2 and true after Button1, letting the caller tell a cancel from an accept
    ''' once the form is hidden.
    ''' </summary>
    Public ReadOnly Property MakeReport() As Boolean
        Get
            Return m_MakeReport
        End Get
    End Property
    Public Property StartDate() As Date
        Get
            Return m_StartDate
        End Get
        Set(ByVal Value As Date)
            m_StartDate = Value
        End Set
    End Property
    Public Property EndDate() As Date
        Get
            Return m_EndDate
        End Get
        Set(ByVal Value As Date)
            m_EndDate = Value
        End Set
    End Property


    Public Property IncludeInitial() As Boolean
        Get
            Return m_IncludeInitial
        End Get
        Set(ByVal Value As Boolean)
            m_IncludeInitial = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting RadioButton3 first fires its handler, which hides both calendars and checks
    ''' CheckBox1, so IncludeInitial starts true.
    ''' </summary>
    Private Sub frmPickDates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RadioButton3.Checked = True
        ComboBox1.SelectedIndex = 0
        NumericUpDown1.Value = CDec(30)
        ComboBox2.SelectedIndex = 0
        rdoPrint.Checked = True
        optLogBook.Checked = True
    End Sub

    ''' <summary>
    ''' RadioButton3 means no date limits: calendars are hidden and including the initial value is
    ''' forced on through CheckBox1's handler.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            MonthCalendar1.Visible = False
            MonthCalendar2.Visible = False
            CheckBox1.Checked = True
        Else
            MonthCalendar1.Visible = True
            MonthCalendar2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Label1 follows the calendar's visibility, so RadioButton3_CheckedChanged hides or shows it
    ''' without touching it directly.
    ''' </summary>
    Private Sub MonthCalendar1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthCalendar1.VisibleChanged
        If MonthCalendar1.Visible Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
    End Sub

    Private Sub MonthCalendar2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthCalendar2.VisibleChanged
        If MonthCalendar2.Visible Then
            Label2.Visible = True
        Else
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing explicit dates turns the include-initial flag off and recomputes the linked
    ''' calendar at once.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            CheckBox1.Checked = False
            Call SetDates(sender, e)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        m_MakeReport = False
        Me.Visible = False
    End Sub


    ''' <summary>
    ''' Hiding rather than closing keeps the form and its fields alive for the caller to read.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_MakeReport = True
        Me.Visible = False
        If RadioButton2.Checked Then
            Me.StartDate = MonthCalendar1.SelectionStart
            Me.EndDate = MonthCalendar2.SelectionStart
        End If
        If rdoPrint.Checked Then
            Me.PrintOrExport = True
        Else
            Me.PrintOrExport = False
        End If
        ' This runs after the calendar dates are copied, so with RadioButton3 checked the wide
        ' default range always wins.
        If RadioButton3.Checked Then
            StartDate = #1/1/1900#
            EndDate = #1/1/4000#
        End If
        Call SetIntReporType()

        ' Raised after every field is set, so a handler reading the properties sees the final
        ' choices.
        RaiseEvent DonePickingOptions(sender, e)

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            m_IncludeInitial = True
        Else
            m_IncludeInitial = False
        End If
    End Sub

    ''' <summary>
    ''' Clamps the end calendar to the start, then shows the span in days with any minus sign
    ''' trimmed; for a start of Mar 1 and an end of Mar 11, DateDiff gives 10.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        If MonthCalendar2.SelectionStart < MonthCalendar1.SelectionStart Then
            MonthCalendar2.SelectionStart = MonthCalendar1.SelectionStart
        End If
        TextBox1.Text = DateDiff(DateInterval.Day, MonthCalendar1.SelectionStart, MonthCalendar2.SelectionStart).ToString.Trim("-"c)
    End Sub

    Private Sub MonthCalendar2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar2.DateChanged
        If MonthCalendar2.SelectionStart < MonthCalendar1.SelectionStart Then
            MonthCalendar2.SelectionStart = MonthCalendar1.SelectionStart
        End If
        TextBox1.Text = DateDiff(DateInterval.Day, MonthCalendar1.SelectionStart, MonthCalendar2.SelectionStart).ToString.Trim("-"c)
    End Sub

    ''' <summary>
    ''' With "-" selected, the start is computed back from the end calendar; otherwise the end is
    ''' computed forward from the start. For example "-", 30 and Week(s) give increment 7, so the
    ''' start becomes the end date minus 210 days.
    ''' </summary>
    Private Sub SetDates(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, NumericUpDown1.ValueChanged, RadioButton2.Click
        Dim interval As DateInterval
        Dim increment As Short
        ' A unit text that matches no case leaves increment at 0, so DateAdd returns the anchor
        ' date unchanged.
        Select Case ComboBox2.SelectedItem
            Case "Day(s)"
                interval = DateInterval.Day
                increment = 1
            Case "Week(s)"
                interval = DateInterval.Day
                increment = 7
            Case "Month(s)"
                interval = DateInterval.Month
                increment = 1
            Case "Quarter(s)"
                interval = DateInterval.Quarter
                increment = 1
            Case "Half(s)"
                interval = DateInterval.Quarter
                increment = 2
        End Select

        If ComboBox1.SelectedItem = "-" Then
            MonthCalendar1.SelectionStart = _
              DateAdd(interval, increment * -NumericUpDown1.Value, _
              MonthCalendar2.SelectionStart)
            ' Collapsing the selection to a single day keeps SelectionStart the only date Button1
            ' reads.
            MonthCalendar1.SelectionEnd = MonthCalendar1.SelectionStart
            RadioButton2.Text = "Use End Date"
        Else
            MonthCalendar2.SelectionStart = _
              DateAdd(interval, increment * NumericUpDown1.Value, _
              MonthCalendar1.SelectionStart)
            MonthCalendar2.SelectionEnd = MonthCalendar2.SelectionStart
            RadioButton2.Text = "Use Start Date"
        End If
    End Sub

    ''' <summary>
    ''' Recomputes again when the spinner loses focus, so a value typed in is also applied to the
    ''' calendars.
    ''' </summary>
    Private Sub NumericUpDown1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.LostFocus
        Call SetDates(sender, e)
    End Sub

    ''' <summary>
    ''' The first checked option wins in this order; if none is checked, LogBook is used as the
    ''' fallback.
    ''' </summary>
    Private Sub SetIntReporType()
        If optLogBook.Checked Then
            Me.intReporType = DataClasses.rptType.LogBook
        ElseIf optAmerican.Checked Then
            Me.intReporType = DataClasses.rptType.American
        ElseIf optAnnualSum.Checked Then
            Me.intReporType = DataClasses.rptType.AnnualSummary
        ElseIf optATP.Checked Then
            Me.intReporType = DataClasses.rptType.ATP
        ElseIf optContinental.Checked Then
            Me.intReporType = DataClasses.rptType.Continental
        ElseIf optDelta.Checked Then
            Me.intReporType = DataClasses.rptType.Delta
        ElseIf optJetBlue.Checked Then
            Me.intReporType = DataClasses.rptType.JetBlue
        ElseIf optNorthWest.Checked Then
            Me.intReporType = DataClasses.rptType.NorthWest
        ElseIf optPaxCargo.Checked Then
            Me.intReporType = DataClasses.rptType.PaxCargo
        ElseIf optSouthWest.Checked Then
            Me.intReporType = DataClasses.rptType.SouthWest
        Else
            Me.intReporType = DataClasses.rptType.LogBook
        End If
    End Sub

#Region " Events "
    Public Event DonePickingOptions(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region
End Class
