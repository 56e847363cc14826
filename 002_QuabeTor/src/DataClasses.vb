' Defines the plain data holders and enumerations the program passes between its forms and data
' code: report requests, time display choices, period settings, command roles, aircraft, aircraft
' types, airports and events. Most classes are public fields with no validation, and ReportInfo
' ties several together by holding an rptType, an AcftType and a PICType. AcftType is the one
' class with internal state it must keep consistent: its Seats collection stays empty until
' SeatConfig is assigned, and each assignment discards the old seats and rebuilds them for the new
' layout. Several classes override ToString to return their short name or tail number.
Option Explicit On 

Module DataClasses
#Region " Classes / Structures"

    Public Class ReportInfo
        Public ReportType As rptType
        Public Aircraft As AcftType
        Public StartDate, EndDate As Date
        Public UseAllAcft, UseAllDates As Boolean
        Public CommandType As PICType
    End Class

    ''' <summary>
    ''' Holds a separate MyTimeFormat for each of the Flight, Block, SubCat and InitTimes fields, so
    ''' each kind of time can be formatted independently.
    ''' </summary>
    Public Class TimeDisplayPrefs
        Public Flight As MyTimeFormat, Block As MyTimeFormat
        Public SubCat As MyTimeFormat, InitTimes As MyTimeFormat
    End Class

    ''' <summary>
    ''' The Include and Only flags are independent Booleans, and the class does not enforce any
    ''' combination of them.
    ''' </summary>
    Public Class PeriodInfo
        Public Num As Short, Interval As Pinfo
        Public Max As Integer, ZeroOnNew As Boolean
        Public bHHmm, IncludeCivil As Boolean
        Public IncludeDeadhead As Boolean, IncludeMil As Boolean
        Public OnlyCivil, OnlyMil, OnlyDeadHead As Boolean
        ''' <summary>
        ''' Pinfo values convert to and from their English names through Intervalname and
        ''' IntervalValue, so adding a member needs a case in both functions to keep the round trip
        ''' working.
        ''' </summary>
        Public Enum Pinfo
            Hour
            Day
            Month
            Quarter
            Half
            Year
        End Enum
        ''' <summary>
        ''' Converts only the argument and never reads the instance's own Interval field; for
        ''' example, Intervalname(Pinfo.Quarter) returns "Quarter". A value outside the enum matches
        ''' no case, so the function falls through and returns Nothing.
        ''' </summary>
        Public Function Intervalname(ByVal interval As Pinfo) As String
            Select Case interval
                Case PeriodInfo.Pinfo.Day
                    Return "Day"
                Case PeriodInfo.Pinfo.Hour
                    Return "Hour"
                Case PeriodInfo.Pinfo.Month
                    Return "Month"
                Case PeriodInfo.Pinfo.Quarter
                    Return "Quarter"
                Case PeriodInfo.Pinfo.Half
                    Return "Half"
                Case PeriodInfo.Pinfo.Year
                    Return "Year"
            End Select
        End Function

        ''' <summary>
        ''' Inverse of Intervalname, so IntervalValue("Quarter") gives Pinfo.Quarter. A string that
        ''' matches no case falls through and returns the default Pinfo value 0, which is Hour.
        ''' </summary>
        Public Function IntervalValue(ByVal str As String) As Pinfo
            Select Case str
                Case "Day"
                    Return Pinfo.Day
                Case "Hour"
                    Return Pinfo.Hour
                Case "Month"
                    Return Pinfo.Month
                Case "Quarter"
                    Return Pinfo.Quarter
                Case "Half"
                    Return Pinfo.Half
                Case "Year"
                    Return Pinfo.Year
            End Select
        End Function
    End Class

    Public Class PICType
        Public id As CmdType
        ''' <summary>
        ''' The label is derived from id on each read. A new PICType has id 0, which is
        ''' CmdType.None, so it reads "--None--".
        ''' </summary>
        Public ReadOnly Property Name() As String
            Get
                Select Case id
                    Case CmdType.DeadHead : Return "Deadhead"
                    Case CmdType.Lead : Return "Lead"
                    Case CmdType.None : Return "--None--"
                    Case CmdType.PIC : Return "PIC"
                    Case CmdType.Primary : Return "Primary"
                    Case CmdType.SIC : Return "SIC"
                    Case CmdType.Wing : Return "Wing"
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Returning Name lets a PICType appear as its label wherever it is converted to a string.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
        Public Enum CmdType
            None
            PIC
            SIC
            DeadHead
            Primary
            Lead
            Wing
        End Enum
    End Class

    Public Class Acft
        Public id, AcftTypeID As Integer
        Public TailNum, NoseNum As String
        Public DateLastFlown, YearMade As Date
        ''' <summary>
        ''' An aircraft whose TailNum was never set converts to Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return TailNum
        End Function
        Public Enum Sort
            DateLast
            Name
        End Enum
    End Class

    Public Class AcftType
        Public id As Integer, Name, LongName, Maker As String
        Public Heavy As Boolean, Weight As Integer, HiPerf As Boolean
        Public EngineNum As Short, Propulsion As PropType
        Public Military, FighterTrainer As Boolean, Wing As WingType
        Public Retractable As Boolean, SeatPref As StCfg
        ''' <summary>
        ''' The collection is created with the object, so Seats returns an empty collection until
        ''' SeatConfig is first assigned. Each element is a two-item string array holding a short
        ''' code and a label.
        ''' </summary>
        Private m_Seats As New Collection
        Public ReadOnly Property Seats() As Collection
            Get
                If m_Seats Is Nothing Then
                    SeatConfig = StCfg.LeftRight
                End If
                Return m_Seats
            End Get
        End Property
        Private m_SeatConfig As StCfg
        ''' <summary>
        ''' Setting the layout is what fills Seats; reading it only returns the stored value. The
        ''' stored value defaults to SingleSeat (0), yet Seats stays empty until a set happens.
        ''' </summary>
        Public Property SeatConfig() As StCfg
            Get
                Return m_SeatConfig
            End Get
            Set(ByVal Value As StCfg)
                m_SeatConfig = Value
                Dim str() As String
                Dim i As Integer
                ' Collection indexes start at 1 and shift down after each removal, so clearing
                ' runs from Count back to 1. Removing upward would skip items and run past the
                ' end.
                For i = m_Seats.Count To 1 Step -1
                    m_Seats.Remove(i)
                Next
                ' Each seat needs its own array because the collection stores the array reference.
                ' The ReDim before every later Add makes a fresh two-element array (indexes 0 and
                ' 1) instead of overwriting the one already added.
                ReDim str(1)
                ' Example: LeftRightEngineer adds {"L","Left"}, {"R","Rt"} and {"E","FltEng"} in
                ' that order, giving Seats.Count = 3. A value with no case leaves Seats empty.
                Select Case m_SeatConfig
                    Case AcftType.StCfg.CrewMember
                        str(0) = "C" : str(1) = "Crew"
                        m_Seats.Add(str)
                    ' Uses code "F", the same code FrontBack gives its front seat, so the code
                    ' alone does not tell these layouts apart.
                    Case AcftType.StCfg.FlightAttendant
                        str(0) = "F" : str(1) = "FltAtt"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.FlightEngineer
                        str(0) = "E" : str(1) = "FltEng"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.FrontBack
                        str(0) = "F" : str(1) = "Front"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "B" : str(1) = "Back"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.LeftRight
                        str(0) = "L" : str(1) = "Left"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "R" : str(1) = "Rt"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.LeftRightEngineer
                        str(0) = "L" : str(1) = "Left"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "R" : str(1) = "Rt"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "E" : str(1) = "FltEng"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.LeftRightEngScanner
                        str(0) = "L" : str(1) = "Left"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "R" : str(1) = "Rt"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "E" : str(1) = "FltEng"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "S" : str(1) = "Scanr"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.LoadMaster
                        str(0) = "M" : str(1) = "LdMstr"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.SingleSeat
                        str(0) = "1" : str(1) = "Single"
                        m_Seats.Add(str)
                    Case AcftType.StCfg.EngineerScanner
                        str(0) = "E" : str(1) = "FltEng"
                        m_Seats.Add(str)
                        ReDim str(1)
                        str(0) = "S" : str(1) = "Scanr"
                        m_Seats.Add(str)
                End Select
            End Set
        End Property
        ''' <summary>
        ''' These flags are separate fields; nothing here derives them from Propulsion or EngineNum.
        ''' </summary>
        Public bMultiEngine, bTurbine, bTurboProp As Boolean
        Public Enum PropType
            None
            Reciprocating
            Turboprop
            Jet
            Rocket
        End Enum
        Public Enum Seat
            SingleSeat
            Left
            Right
            Engineer
            Loadmaster
            FlightAttendant
            CrewMember
            Scanner
        End Enum
        Public Enum StCfg
            SingleSeat
            LeftRight
            FrontBack
            FlightEngineer
            LoadMaster
            FlightAttendant
            CrewMember
            LeftRightEngineer
            LeftRightEngScanner
            EngineerScanner
        End Enum
        Public Enum WingType
            Fixed
            Rotor
            LighterThanAir
        End Enum
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>
    ''' ToString returns Name, not AirportName.
    ''' </summary>
    Public Class ICAOdata
        Public id As Integer, Name As String, DateLast As Date
        Public AirportName As String, UTCSt, UTCDt As Short
        Public LatLong, City, State, Country As String
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Public Class EventInfo
        Public id As Integer, Name, LongName As String
        Public EventType As EvntType
        Public Overrides Function ToString() As String
            Return Name
        End Function
        Public Enum EvntType
            TakeOff
            InFlight
            Approach
            Landing
        End Enum
    End Class

    Public Enum tbtNames
        Night
        IFR
        XCountry
        Solo
        DualR
        SimIFR
        Formation
        Simulator
        Cust01
        Cust02
        Primary
        Secondary
        Instructor
        Evaluator
        Other
        GrandTotal
        Cargo
        Pax
    End Enum

    Public Enum recType
        NotNew
        NewRec
        FirstRec
    End Enum

    Public Enum rptType
        LogBook
        AircraftSummary
        AnnualSummary
        PaxCargo
        ATP
        United
        JetBlue
        SouthWest
        Delta
        American
        NorthWest
        Continental
    End Enum

    ''' <summary>
    ''' ClockMode is 0 and HoursTenths is 1, while HHHmm is set explicitly to 3, so no member has
    ''' the value 2.
    ''' </summary>
    Public Enum MyTimeFormat
        ClockMode
        HoursTenths
        HHHmm = 3
    End Enum
#End Region

End Module
