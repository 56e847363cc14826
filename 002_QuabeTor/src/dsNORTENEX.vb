Option Strict Off
Option Explicit On

Partial Public Class dsNORTENEX
    Inherits System.Data.DataSet

    Partial Public Class tblCurrencyInfoRow
        Inherits System.Data.DataRow

        Private tabletblCurrencyInfo As tblCurrencyInfoDataTable

        Public Property PeriodExtended() As Integer
            Get
                Try
                    ' CType from DBNull to Integer throws InvalidCastException, and it is rethrown
                    ' as StrongTypingException with the original as inner exception. Check
                    ' IsPeriodExtendedNull before reading.
                    Return CType(Me(Me.tabletblCurrencyInfo.PeriodExtendedColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblCurrencyInfo.PeriodExtendedColumn) = Value
            End Set
        End Property

        Public Property intAcftType() As Integer
            Get
                Try
                    ' A null aircraft type raises StrongTypingException, so check
                    ' IsintAcftTypeNull first.
                    Return CType(Me(Me.tabletblCurrencyInfo.intAcftTypeColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblCurrencyInfo.intAcftTypeColumn) = Value
            End Set
        End Property

        Public Property NumOfPdsExtnd() As Integer
            Get
                Try
                    Return CType(Me(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn) = Value
            End Set
        End Property

        Public Property NumOfPdsBasic() As Integer
            Get
                Try
                    Return CType(Me(Me.tabletblCurrencyInfo.NumOfPdsBasicColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblCurrencyInfo.NumOfPdsBasicColumn) = Value
            End Set
        End Property

        Public Property CurrencyInfoID() As Integer
            Get
                ' No DBNull handling is wrapped around this read, so a null value reaches the
                ' caller as InvalidCastException rather than StrongTypingException.
                Return CType(Me(Me.tabletblCurrencyInfo.CurrencyInfoIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblCurrencyInfo.CurrencyInfoIDColumn) = Value
            End Set
        End Property

        Public Function IsEventInfoIDNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.EventInfoIDColumn)
        End Function

        Public Sub SetEventInfoIDNull()
            ' Convert.DBNull is stored because an Integer setter has no way to express a missing
            ' value.
            Me(Me.tabletblCurrencyInfo.EventInfoIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsFreqBasicNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.FreqBasicColumn)
        End Function

        Public Sub SetFreqBasicNull()
            Me(Me.tabletblCurrencyInfo.FreqBasicColumn) = System.Convert.DBNull
        End Sub

        Public Function IsFreqExtendedNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.FreqExtendedColumn)
        End Function

        Public Sub SetFreqExtendedNull()
            Me(Me.tabletblCurrencyInfo.FreqExtendedColumn) = System.Convert.DBNull
        End Sub

        Public Function IsPeriodBasicNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.PeriodBasicColumn)
        End Function

        Public Sub SetPeriodBasicNull()
            Me(Me.tabletblCurrencyInfo.PeriodBasicColumn) = System.Convert.DBNull
        End Sub

        Public Function IsPeriodExtendedNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.PeriodExtendedColumn)
        End Function

        Public Sub SetPeriodExtendedNull()
            Me(Me.tabletblCurrencyInfo.PeriodExtendedColumn) = System.Convert.DBNull
        End Sub

        Public Function IsintAcftTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.intAcftTypeColumn)
        End Function

        Public Sub SetintAcftTypeNull()
            Me(Me.tabletblCurrencyInfo.intAcftTypeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsNumOfPdsExtndNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn)
        End Function

        Public Sub SetNumOfPdsExtndNull()
            Me(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn) = System.Convert.DBNull
        End Sub

        Public Function IsNumOfPdsBasicNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.NumOfPdsBasicColumn)
        End Function

        Public Sub SetNumOfPdsBasicNull()
            Me(Me.tabletblCurrencyInfo.NumOfPdsBasicColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    ''' Row event argument class
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblCurrencyInfoRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As tblCurrencyInfoRow
        Private eventAction As System.Data.DataRowAction

        ''' <summary>
        ''' The row and action are fixed when the event is raised, and handlers cannot change them.
        ''' </summary>
        Public Sub New(ByVal row As tblCurrencyInfoRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblCurrencyInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class


    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("tblEventInfo")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This copies only table-level settings, and only those that differ from the owning
        ''' DataSet, so the rest keep following the DataSet. table.DataSet must not be Nothing. No
        ''' columns are created here, so the column fields stay Nothing until InitVars runs.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name, so two cultures with the same name count as equal.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' This is hidden from designers and property grids, and it always equals Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property


        Friend ReadOnly Property EventInfoIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventInfoID
            End Get
        End Property

        Friend ReadOnly Property EventNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventName
            End Get
        End Property

        Friend ReadOnly Property EventTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventType
            End Get
        End Property

        Friend ReadOnly Property LongNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnLongName
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As tblEventInfoRow
            Get
                ' An index outside 0 to Count - 1 throws from Rows before the cast is reached.
                Return CType(Me.Rows(index), tblEventInfoRow)
            End Get
        End Property

        Public Event tblEventInfoRowChanging As tblEventInfoRowChangeEventHandler

        Public Event tblEventInfoRowDeleted As tblEventInfoRowChangeEventHandler

        Public Event tblEventInfoRowDeleting As tblEventInfoRowChangeEventHandler

        Public Event tblEventInfoRowChanged As tblEventInfoRowChangeEventHandler

        Public Overloads Sub AddtblEventInfoRow(ByVal row As tblEventInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddtblEventInfoRow(ByVal EventInfoID As Integer, ByVal EventName As String, ByVal EventType As Integer, ByVal LongName As String) As tblEventInfoRow
            Dim rowtblEventInfoRow As tblEventInfoRow = CType(Me.NewRow, tblEventInfoRow)
            ' The array order must follow the column order set in InitClass: EventInfoID,
            ' EventName, EventType, LongName. If the columns are reordered without changing this,
            ' values land in the wrong columns or fail type conversion.
            rowtblEventInfoRow.ItemArray = New Object() {EventInfoID, EventName, EventType, LongName}
            Me.Rows.Add(rowtblEventInfoRow)
            Return rowtblEventInfoRow
        End Function

        Public Function FindByEventInfoID(ByVal EventInfoID As Integer) As tblEventInfoRow
            ' This returns Nothing when no row has this key.
            Return CType(Me.Rows.Find(New Object() {EventInfoID}), tblEventInfoRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Rows are handed out typed as Object. Each one is a tblEventInfoRow because of
            ' NewRowFromBuilder.
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblEventInfoDataTable = CType(MyBase.Clone, tblEventInfoDataTable)
            ' MyBase.Clone builds the copy through CreateInstance and copies the schema but not
            ' the rows. The copy's column fields are still Nothing at that point, and only
            ' InitVars binds them to the copy's own columns. Every typed accessor on the clone
            ' depends on this call.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' This must return this typed class, otherwise the cast in Clone fails with
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventInfoDataTable
        End Function

        ''' <summary>
        ''' Columns are looked up by name, so these names must match the ones given in InitClass. A
        ''' mismatch leaves the field Nothing, and typed access then fails with
        ''' NullReferenceException.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnEventName = Me.Columns("EventName")
            Me.columnEventType = Me.Columns("EventType")
            Me.columnLongName = Me.Columns("LongName")
        End Sub

        Private Sub InitClass()
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            Me.columnEventName = New System.Data.DataColumn("EventName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventName)
            Me.columnEventType = New System.Data.DataColumn("EventType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventType)
            Me.columnLongName = New System.Data.DataColumn("LongName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLongName)
            ' Passing True makes this constraint the primary key, which is what Rows.Find in
            ' FindByEventInfoID relies on. A second row with the same EventInfoID makes Rows.Add
            ' throw ConstraintException, and that row is not added.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventInfoID}, True))
            Me.columnEventInfoID.AllowDBNull = False
            ' The primary key above already implies uniqueness and non-null values. These lines
            ' state both rules on the column itself.
            Me.columnEventInfoID.Unique = True
        End Sub

        Public Function NewtblEventInfoRow() As tblEventInfoRow
            Return CType(Me.NewRow, tblEventInfoRow)
        End Function

        ''' <summary>
        ''' This makes NewRow, and every row this table creates, a tblEventInfoRow, which the casts
        ''' in Item, FindByEventInfoID and NewtblEventInfoRow depend on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            ' The base handlers run first, so plain RowChanged subscribers see the change before
            ' the typed event does. The typed argument object is built only when the typed event
            ' has subscribers.
            MyBase.OnRowChanged(e)
            If (Not (Me.tblEventInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent tblEventInfoRowChanged(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblEventInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent tblEventInfoRowChanging(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblEventInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblEventInfoRowDeleted(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblEventInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblEventInfoRowDeleting(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out at once instead of marking it Deleted, so a later adapter
        ''' update has no pending delete for it.
        ''' </summary>
        Public Sub RemovetblEventInfoRow(ByVal row As tblEventInfoRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoRow
        Inherits System.Data.DataRow

        Private tabletblEventInfo As tblEventInfoDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The typed table is cached once so that accessors can reach the column fields without
            ' a cast on every call.
            Me.tabletblEventInfo = CType(Me.Table, tblEventInfoDataTable)
        End Sub

        Public Property EventInfoID() As Integer
            Get
                ' AllowDBNull is enforced only when the row is added. On a new row whose ID has
                ' not been set yet, this read throws InvalidCastException.
                Return CType(Me(Me.tabletblEventInfo.EventInfoIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblEventInfo.EventInfoIDColumn) = Value
            End Set
        End Property

        Public Property EventName() As String
            Get
                Try
                    ' Converting DBNull to String also throws, so a null name gives
                    ' StrongTypingException rather than Nothing. Check IsEventNameNull first.
                    Return CType(Me(Me.tabletblEventInfo.EventNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tabletblEventInfo.EventNameColumn) = Value
            End Set
        End Property

        Public Property EventType() As Integer
            Get
                Try
                    ' A null EventType surfaces as StrongTypingException, so check IsEventTypeNull
                    ' before reading.
                    Return CType(Me(Me.tabletblEventInfo.EventTypeColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblEventInfo.EventTypeColumn) = Value
            End Set
        End Property

        Public Property LongName() As String
            Get
                Try
                    Return CType(Me(Me.tabletblEventInfo.LongNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tabletblEventInfo.LongNameColumn) = Value
            End Set
        End Property

        Public Function IsEventNameNull() As Boolean
            Return Me.IsNull(Me.tabletblEventInfo.EventNameColumn)
        End Function

        Public Sub SetEventNameNull()
            ' Convert.DBNull is stored because assigning Nothing through the String setter is not
            ' the same as a database null.
            Me(Me.tabletblEventInfo.EventNameColumn) = System.Convert.DBNull
        End Sub

        Public Function IsEventTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblEventInfo.EventTypeColumn)
        End Function

        Public Sub SetEventTypeNull()
            Me(Me.tabletblEventInfo.EventTypeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsLongNameNull() As Boolean
            Return Me.IsNull(Me.tabletblEventInfo.LongNameColumn)
        End Function

        Public Sub SetLongNameNull()
            Me(Me.tabletblEventInfo.LongNameColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    ''' Row event argument class
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As tblEventInfoRow
        Private eventAction As System.Data.DataRowAction

        ''' <summary>
        ''' The row and action are captured once when the event is raised.
        ''' </summary>
        Public Sub New(ByVal row As tblEventInfoRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblEventInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoTakeOffDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("tblEventInfoTakeOff")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' This follows the same rules as the tblEventInfo copy constructor: only settings that
        ''' differ from the DataSet are copied, columns are not created, and table.DataSet must not
        ''' be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property


        Friend ReadOnly Property EventInfoIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventInfoID
            End Get
        End Property

        Friend ReadOnly Property EventNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventName
            End Get
        End Property

        Friend ReadOnly Property EventTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventType
            End Get
        End Property

        Friend ReadOnly Property LongNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnLongName
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As tblEventInfoTakeOffRow
            Get
                Return CType(Me.Rows(index), tblEventInfoTakeOffRow)
            End Get
        End Property

        Public Event tblEventInfoTakeOffRowChanging As tblEventInfoTakeOffRowChangeEventHandler

        Public Event tblEventInfoTakeOffRowDeleted As tblEventInfoTakeOffRowChangeEventHandler

        Public Event tblEventInfoTakeOffRowDeleting As tblEventInfoTakeOffRowChangeEventHandler

        Public Event tblEventInfoTakeOffRowChanged As tblEventInfoTakeOffRowChangeEventHandler

        Public Overloads Sub AddtblEventInfoTakeOffRow(ByVal row As tblEventInfoTakeOffRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddtblEventInfoTakeOffRow(ByVal EventInfoID As Integer, ByVal EventName As String, ByVal EventType As Integer, ByVal LongName As String) As tblEventInfoTakeOffRow
            Dim rowtblEventInfoTakeOffRow As tblEventInfoTakeOffRow = CType(Me.NewRow, tblEventInfoTakeOffRow)
            ' The order must match the column order from InitClass: EventInfoID, EventName,
            ' EventType, LongName.
            rowtblEventInfoTakeOffRow.ItemArray = New Object() {EventInfoID, EventName, EventType, LongName}
            Me.Rows.Add(rowtblEventInfoTakeOffRow)
            Return rowtblEventInfoTakeOffRow
        End Function

        Public Function FindByEventInfoID(ByVal EventInfoID As Integer) As tblEventInfoTakeOffRow
            ' This returns Nothing when no row has this key.
            Return CType(Me.Rows.Find(New Object() {EventInfoID}), tblEventInfoTakeOffRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            ' Without InitVars, the clone's column fields stay Nothing and every typed accessor on
            ' it fails.
            Dim cln As tblEventInfoTakeOffDataTable = CType(MyBase.Clone, tblEventInfoTakeOffDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventInfoTakeOffDataTable
        End Function

        ''' <summary>
        ''' These names must match those in InitClass, otherwise the field is left Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnEventName = Me.Columns("EventName")
            Me.columnEventType = Me.Columns("EventType")
            Me.columnLongName = Me.Columns("LongName")
        End Sub

        Private Sub InitClass()
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            Me.columnEventName = New System.Data.DataColumn("EventName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventName)
            Me.columnEventType = New System.Data.DataColumn("EventType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventType)
            Me.columnLongName = New System.Data.DataColumn("LongName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLongName)
            ' As the primary key, this enables FindByEventInfoID. A duplicate EventInfoID makes
            ' Rows.Add throw ConstraintException.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventInfoID}, True))
            Me.columnEventInfoID.AllowDBNull = False
            Me.columnEventInfoID.Unique = True
        End Sub

        Public Function NewtblEventInfoTakeOffRow() As tblEventInfoTakeOffRow
            Return CType(Me.NewRow, tblEventInfoTakeOffRow)
        End Function

        ''' <summary>
        ''' Every row this table creates is a tblEventInfoTakeOffRow, which the casts in Item and
        ''' FindByEventInfoID rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventInfoTakeOffRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventInfoTakeOffRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            ' Base handlers run before the typed event, and the typed arguments are built only
            ' when it has subscribers.
            MyBase.OnRowChanged(e)
            If (Not (Me.tblEventInfoTakeOffRowChangedEvent) Is Nothing) Then
                RaiseEvent tblEventInfoTakeOffRowChanged(Me, New tblEventInfoTakeOffRowChangeEvent(CType(e.Row, tblEventInfoTakeOffRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblEventInfoTakeOffRowChangingEvent) Is Nothing) Then
                RaiseEvent tblEventInfoTakeOffRowChanging(Me, New tblEventInfoTakeOffRowChangeEvent(CType(e.Row, tblEventInfoTakeOffRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblEventInfoTakeOffRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblEventInfoTakeOffRowDeleted(Me, New tblEventInfoTakeOffRowChangeEvent(CType(e.Row, tblEventInfoTakeOffRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblEventInfoTakeOffRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblEventInfoTakeOffRowDeleting(Me, New tblEventInfoTakeOffRowChangeEvent(CType(e.Row, tblEventInfoTakeOffRow), e.Action))
            End If
        End Sub

        Public Sub RemovetblEventInfoTakeOffRow(ByVal row As tblEventInfoTakeOffRow)
            ' The row is removed at once rather than marked Deleted, so no pending delete remains
            ' for an adapter update.
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class tblEventInfoTakeOffRow
        Inherits System.Data.DataRow

        Private tabletblEventInfoTakeOff As tblEventInfoTakeOffDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblEventInfoTakeOff = CType(Me.Table, tblEventInfoTakeOffDataTable)
        End Sub

        Public Property EventInfoID() As Integer
            Get
                ' AllowDBNull is checked only when the row is added, so reading this on a new row
                ' before the ID is set throws InvalidCastException.
                Return CType(Me(Me.tabletblEventInfoTakeOff.EventInfoIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tabletblEventInfoTakeOff.EventInfoIDColumn) = Value
            End Set
        End Property

        Public Property EventName() As String
            Get
                Try
                    ' A null name gives StrongTypingException rather than Nothing.
                    Return CType(Me(Me.tabletblEventInfoTakeOff.EventNameColumn), String)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tabletblEventInfoTakeOff.EventNameColumn) = Value
            End Set
        End Property
    End Class
End Class
