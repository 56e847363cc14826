' Holds the application's shared form references and the crew-day time pile, a DataSet saved as
' CrewDay.xml and CrewDay.xsd in the startup folder. Rows 0 and 1 of its single table hold the
' duty start and the duty-day limit in the TAV column. Every later row is an entry of minutes and
' a note, shown as one ListView item at index row minus two. The insert and remove routines edit
' both the table and the list, stamp TAV times from a base time built from the form's UTC text,
' and then hand the form to UpdateCrewDuty. InitCrewDayDB loads the table or rebuilds it through
' MakedsCrewDay, and LoadCrewDutyListView refills the list from it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices

Partial Module NORTENEXFunctions


#Region "Forms and Classes and Events"

    ''' <summary>
    ''' Shared holders for form instances, so module code and forms reach the same window; the
    ''' properties and fields only store and return what was assigned, so each stays Nothing until
    ''' some code sets it.
    ''' </summary>
    Public Class My
        Private Shared m_frmMain As frmMain
        Private Shared m_InitializingDefInstance As Boolean
        Private Shared m_frmUserPref As frmUserPref
        Private Shared m_frmAcftType As frmAcftType
        Public Shared frmTotals As frmTotals
        Public Shared frmUtil As frmUtil        'weird way to share the stuff
        Public Shared frmSearch As frmSearch

        Public Shared Property frmMain() As frmMain
            Get
                Return m_frmMain
            End Get
            Set(ByVal Value As frmMain)
                m_frmMain = Value
            End Set
        End Property

        Public Shared Property frmAcftMaker() As frmAcftType
            Get
                Return m_frmAcftType
            End Get
            Set(ByVal Value As frmAcftType)
                m_frmAcftType = Value
            End Set
        End Property

        Public Shared Property frmUserPref() As frmUserPref
            Get
                Return m_frmUserPref
            End Get
            Set(ByVal Value As frmUserPref)
                m_frmUserPref = Value
            End Set
        End Property
    End Class

    ' Module code names the shared forms by their type names: these read the holders above.
    Friend ReadOnly Property frmMain() As frmMain
        Get
            Return My.frmMain
        End Get
    End Property

    Friend ReadOnly Property frmTotals() As frmTotals
        Get
            Return My.frmTotals
        End Get
    End Property

    Friend ReadOnly Property frmUtil() As frmUtil
        Get
            Return My.frmUtil
        End Get
    End Property

    Friend ReadOnly Property frmSearch() As frmSearch
        Get
            Return My.frmSearch
        End Get
    End Property


#End Region

#Region "Enumerations"
    Enum DBCreateStatus
        ShowDialogNewDB
        ShowDialogExistingDB
        NoShowDialogMakeNew
    End Enum

    Enum ALROLIOUserPrefRules
        USMil
        FAR121
        User
    End Enum

#End Region

#Region "CrewDay"

    ''' <summary>
    ''' Appends an entry from the form's value and note to the table and the list. When the Minutes
    ''' column already sums (through MakeInt) to nonzero, the new TAV is the last row's TAV plus the
    ''' new minutes; otherwise it is the base time plus them. With the last row at 09:15 and 45 new
    ''' minutes it gets 10:00; on an empty pile with base 06:00 it gets 06:45.
    ''' </summary>
    Public Sub insertTimeToPile(ByRef f As frmCrewDuty)
        Dim drL As DataRow
        Dim li As ListViewItem
        Dim drLastDate As DateTime
        Dim dtNextCrew As DateTime
        ' CDate of a time-only string yields 1 Jan 0001. Adding today's month and year and then
        ' taking one of each back lands on the 1st of this month; adding today's day and taking one
        ' back then lands on today at that time. The day comes last, so no month shortens it. For
        ' 14:30 on 5 Mar 2024: Apr 1 0001, Apr 1 2025, 1 Mar 2024, then 5 Mar 2024 14:30.
        dtNextCrew = CDate(f.txtUTC.Text)
        ' TimeBase is added in minutes to UtcNow, so every date part comes from the shifted clock
        ' rather than raw UTC.
        dtNextCrew = DateAdd(DateInterval.Month, DatePart(DateInterval.Month, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, DatePart(DateInterval.Year, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Month, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, DatePart(DateInterval.Day, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, -1, dtNextCrew)

        Dim totalMinutes As Integer = 0
        ' Only whether this sum is zero is used; it decides whether there is an earlier entry to
        ' chain from.
        For Each drL In dsCrewDay.Tables(0).Rows
            totalMinutes += MakeInt(drL(0))
        Next
        drL = dsCrewDay.Tables(0).NewRow
        drL(0) = f.tbtValue.ValueMinutes
        If totalMinutes <> 0 Then
            drL(1) = DateAdd(DateInterval.Minute, f.tbtValue.ValueMinutes, dsCrewDay.Tables(0).Rows(dsCrewDay.Tables(0).Rows.Count - 1)(1))
        Else
            drL(1) = DateAdd(DateInterval.Minute, f.tbtValue.ValueMinutes, dtNextCrew)
        End If
        drLastDate = drL(1)
        drL(2) = Trim(f.txtNote.Text)
        dsCrewDay.Tables(0).Rows.Add(drL)
        li = New ListViewItem
        li = f.ListView1.Items.Add(Format(CDate(f.tbtValue.TimeString), "HH:mm"))
        li.SubItems.Add(Format(drLastDate, "dd MMM @ HH:mm"))
        li.SubItems.Add(Trim(f.txtNote.Text))
        ' The item just added is last in the list, so that is the one checked.
        f.ListView1.Items(f.ListView1.Items.Count - 1).Checked = True
        UpdateCrewDuty(f)
    End Sub

    ''' <summary>
    ''' Overwrites entry i (list index i, table row i + 2) with the form's minutes and note, then
    ''' restamps every TAV as the base time plus the running Minutes total, so an edited duration
    ''' shifts all later times. With base 06:00 and entries of 30 and 45, TAVs are 06:30 and 07:15;
    ''' changing the first to 60 moves them to 07:00 and 07:45.
    ''' </summary>
    Public Sub insertTimeToPile(ByRef f As frmCrewDuty, ByRef i As Short)
        'Update dataset row with this info
        Dim dtNextCrew As DateTime
        dtNextCrew = CDate(f.txtUTC.Text)
        dtNextCrew = DateAdd(DateInterval.Month, DatePart(DateInterval.Month, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, DatePart(DateInterval.Year, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Month, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, DatePart(DateInterval.Day, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, -1, dtNextCrew)

        dsCrewDay.Tables(0).Rows(i + 2).Item(0) = f.tbtValue.ValueMinutes
        dsCrewDay.Tables(0).Rows(i + 2).Item(2) = Trim(f.txtNote.Text)
        Dim totalMinutes As Integer = 0
        Dim rowIndex As Short = 0
        Dim drl As DataRow
        For Each drl In dsCrewDay.Tables(0).Rows
            totalMinutes += MakeInt(drl(0))
            ' Rows 0 and 1 are the start and limit rows and have no list item, hence the skip and
            ' the rowIndex - 2 index.
            If rowIndex > 1 Then
                drl(1) = DateAdd(DateInterval.Minute, totalMinutes, dtNextCrew)
                ' The minutes pass through ConvertMinutesToFlighTimeString and CDate only to be
                ' shown as HH:mm.
                f.ListView1.Items(rowIndex - 2).Text = Format(CDate(ConvertMinutesToFlighTimeString(CLng((drl(0))))), "HH:mm")
                f.ListView1.Items(rowIndex - 2).SubItems(1).Text = Format(drl(1), "dd MMM @ HH:mm")
                f.ListView1.Items(rowIndex - 2).SubItems(2).Text = CStr(drl(2))
                ' Only entries above zero minutes are checked here; a zero entry keeps whatever
                ' check state it had.
                If (drl(0)) > 0 Then
                    f.ListView1.Items(rowIndex - 2).Checked = True
                End If
            End If
            rowIndex += 1
        Next
        UpdateCrewDuty(f)
    End Sub

    ''' <summary>
    ''' Deletes entry i from the table (row i + 2) and from the list, then runs the same
    ''' running-total pass as the editing overload to restamp the remaining items.
    ''' </summary>
    Public Sub RemoveTimeFromPile(ByRef f As frmCrewDuty, ByVal i As Short)
        Dim dtNextCrew As DateTime

        dtNextCrew = CDate(f.txtUTC.Text)

        dtNextCrew = DateAdd(DateInterval.Month, DatePart(DateInterval.Month, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, DatePart(DateInterval.Year, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Month, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Year, -1, dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, DatePart(DateInterval.Day, DateAdd(DateInterval.Minute, TimeBase, DateTime.UtcNow)), dtNextCrew)
        dtNextCrew = DateAdd(DateInterval.Day, -1, dtNextCrew)

        dsCrewDay.Tables(0).Rows(i + 2).Delete()

        f.ListView1.Items.Item(i).Remove()
        Dim totalMinutes As Integer = 0
        Dim rowIndex As Short = 0
        Dim drl As DataRow
        For Each drl In dsCrewDay.Tables(0).Rows
            totalMinutes += MakeInt(drl(0))
            If rowIndex > 1 Then
                drl(1) = DateAdd(DateInterval.Minute, totalMinutes, dtNextCrew)
                f.ListView1.Items(rowIndex - 2).Text = Format(CDate(ConvertMinutesToFlighTimeString(CLng((drl(0))))), "HH:mm")
                f.ListView1.Items(rowIndex - 2).SubItems(1).Text = Format(drl(1), "dd MMM @ HH:mm")
                f.ListView1.Items(rowIndex - 2).SubItems(2).Text = CStr(drl(2))
                If (drl(0)) > 0 Then
                    f.ListView1.Items(rowIndex - 2).Checked = True
                End If
            End If
            rowIndex += 1
        Next
        UpdateCrewDuty(f)
    End Sub

    ''' <summary>
    ''' Loads a saved crew day without a form. Row 1's TAV is the day-end limit; when it is already
    ''' past, the file is deleted and the table emptied, so an expired day is not reused. Errors
    ''' only raise a message box.
    ''' </summary>
    Public Sub InitCrewDayDB()
        'Load Crew day
        Dim crewDayfile As String
        Dim crewDaybase As String
        crewDaybase = Application.StartupPath()
        crewDayfile = "\CrewDay."
        Dim crewDay As String = crewDaybase & crewDayfile
        Dim fi As New IO.FileInfo(crewDay & "xml")

        Try
            If fi.Exists Then
                dsCrewDay.Clear()
                dsCrewDay.ReadXmlSchema(crewDay & "xsd")
                dsCrewDay.ReadXml(crewDay & "xml")
                Dim drL As DataRow
                drL = dsCrewDay.Tables(0).Rows(1)
                ' This compares against DateTime.UtcNow directly, without the TimeBase offset the
                ' pile routines apply.
                If drL(1) < DateTime.UtcNow Then
                    fi.Delete()
                    dsCrewDay.Tables(0).Clear()
                End If
            End If
        Catch E As Exception
            MsgBox(E.Message(), MsgBoxStyle.Critical, "CrewDay XML Load Error")
        End Try
    End Sub

    ''' <summary>
    ''' With bNew set, an existing file is replaced by a fresh start and limit table from the form;
    ''' otherwise the files are read back. A missing file or an expired limit also leads to a
    ''' rebuild. LoadCrewDutyListView sits outside the Try, so the list is refilled even after a
    ''' reported error.
    ''' </summary>
    Public Sub InitCrewDayDB(ByRef f As frmCrewDuty, ByVal bNew As Boolean)
        'Load Crew day
        Dim crewDayfile As String
        Dim crewDaybase As String
        crewDaybase = Application.StartupPath()
        crewDayfile = "\CrewDay."
        Dim crewDay As String = crewDaybase & crewDayfile
        Dim fi As New IO.FileInfo(crewDay & "xml")

        Try
            If fi.Exists Then
                dsCrewDay.Clear()
                If bNew Then
                    MakedsCrewDay(dsCrewDay, f, crewDay)
                Else
                    dsCrewDay.ReadXmlSchema(crewDay & "xsd")
                    dsCrewDay.ReadXml(crewDay & "xml")
                End If
                Dim drL As DataRow

                drL = dsCrewDay.Tables(0).Rows(1)

                If drL(1) < DateTime.UtcNow Then
                    fi.Delete()
                    fi = New IO.FileInfo(crewDay & "xml")
                    MakedsCrewDay(dsCrewDay, f, crewDay)
                End If
            Else
                fi = New IO.FileInfo(crewDay)
                MakedsCrewDay(dsCrewDay, f, crewDay)
            End If
        Catch E As Exception
            MsgBox(E.Message(), MsgBoxStyle.Critical, "Crew XML Error")
        End Try
        LoadCrewDutyListView(f)
    End Sub

    ''' <summary>
    ''' Writes the table back as CrewDay.xml and CrewDay.xsd, deleting each old file first; an error
    ''' shows a message box and skips the remaining steps.
    ''' </summary>
    Public Sub SaveCrewDayDatasetToXML()
        'Save CrewDay as Schema/Data
        Dim crewDayfile As String
        Dim crewDaybase As String
        crewDaybase = Application.StartupPath()
        crewDayfile = "\CrewDay."
        Dim crewDay As String = crewDaybase & crewDayfile

        Dim fi As New IO.FileInfo(crewDay & "xml")

        Dim fs As New IO.FileInfo(crewDay & "xsd")
        Try
            If fi.Exists Then
                fi.Delete()
            End If
            fi = New IO.FileInfo(crewDay & "xml")
            dsCrewDay.WriteXml(crewDay & "xml")
            If fs.Exists Then
                fs.Delete()
            End If
            fs = New IO.FileInfo(crewDay & "xsd")
            dsCrewDay.WriteXmlSchema(crewDay & "xsd")
        Catch e As Exception
            MsgBox(e.Message(), MsgBoxStyle.Critical, "Crew XML Persist CrewDay Error")
        End Try
    End Sub

    ''' <summary>
    ''' Row 0 sets the start picker. Row 1's stored TAV is ignored and the day end is recomputed as
    ''' start plus the form's limit. Each later row becomes one item, so list index stays row index
    ''' minus two.
    ''' </summary>
    Public Sub LoadCrewDutyListView(ByRef f As frmCrewDuty)
        f.ListView1.Items.Clear()
        Dim rowIndex As Short = 0
        Dim drL As DataRow
        For Each drL In dsCrewDay.Tables(0).Rows
            Select Case rowIndex
                Case 0 'JUST SET THEN START DATE
                    f.dtpStart.Value = drL(1)
                    rowIndex += 1
                Case 1  'SET THE END OF DAY DATE
                    f.dtpDayEnd.Value = DateAdd(DateInterval.Minute, f.tbtCDTLimit.ValueMinutes, f.dtpStart.Value)
                    rowIndex += 1
                Case Else         'ADD TEH REST AS TIMES TO THE LISTVIEW
                    Dim li As New ListViewItem
                    li = f.ListView1.Items.Add(Format(CDate(ConvertMinutesToFlighTimeString(MakeInt(drL(0)))), "HH:mm"))
                    li.SubItems.Add(Format(drL(1), "dd MMM @ HH:mm"))
                    li.SubItems.Add(drL(2))
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Builds a new one-table DataSet (Minutes, TAV, Comment) holding only the start row and the
    ''' limit row, and writes it to basePath plus xml and xsd. ds is ByRef so that the caller's
    ''' variable receives the new DataSet. For a start of 05:00 and a limit of 840 minutes, row 1's
    ''' TAV is 19:00. Returns False after showing an error, True otherwise.
    ''' </summary>
    Public Function MakedsCrewDay(ByRef ds As DataSet, ByRef f As frmCrewDuty, ByVal basePath As String) As Boolean
        'Load Crew day
        '19 JAN 2005
        Try
            ds.Dispose()
            ds = New DataSet
            Dim cl1 As DataColumn = New DataColumn("Minutes", GetType(Integer))
            Dim cl2 As DataColumn = New DataColumn("TAV", GetType(DateTime))
            Dim cl3 As DataColumn = New DataColumn("Comment", GetType(String))
            Dim tb As DataTable = New DataTable()
            tb.Columns.Add(cl1)
            tb.Columns.Add(cl2)
            tb.Columns.Add(cl3)
            ds.Tables.Add(tb)
            Dim drL As DataRow
            drL = ds.Tables(0).NewRow()
            drL(1) = f.dtpStart.Value
            tb.Rows.Add(drL)
            drL = ds.Tables(0).NewRow()
            drL(1) = DateAdd(DateInterval.Minute, f.tbtCDTLimit.ValueMinutes, f.dtpStart.Value)
            tb.Rows.Add(drL)
            'Write Default Logic
            ds.WriteXml(basePath & "xml")
            ds.WriteXmlSchema(basePath & "xsd")
        Catch E As Exception
            MsgBox(E.Message(), MsgBoxStyle.Critical, "New Crew Day XML Error")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Resets the pile to the start and limit rows taken from the form, clears the list and passes
    ''' the form to UpdateCrewDuty.
    ''' </summary>
    Public Sub EmptyTimePile(ByRef f As frmCrewDuty)
        InitCrewDayDB(f, True)
        f.ListView1.Items.Clear()
        UpdateCrewDuty(f)
    End Sub

#End Region

End Module
