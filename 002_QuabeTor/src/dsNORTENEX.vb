Option Strict Off
Option Explicit On

Partial Public Class dsNORTENEX
    Inherits System.Data.DataSet

    Partial Public Class tblCurrencyInfoRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The typed table this row belongs to, set once by the Friend constructor in the other
        ''' part of this class from Me.Table. Each property and IsXxxNull method here reaches its
        ''' DataColumn through this field, so that table's column fields must already be bound, by
        ''' InitClass or by InitVars on a clone, before any accessor runs.
        ''' </summary>
        Private tabletblCurrencyInfo As tblCurrencyInfoDataTable

        ''' <summary>
        ''' Reads and writes PeriodExtended as an Integer. While the row is inside BeginEdit, the
        ''' getter returns the proposed value and the setter changes only that proposed value until
        ''' EndEdit; otherwise both work on the current version.
        ''' </summary>
        Public Property PeriodExtended() As Integer
            Get
                Try
                    ' CType from DBNull to Integer throws InvalidCastException, and it is rethrown
                    ' as StrongTypingException with the original as inner exception. Check
                    ' IsPeriodExtendedNull before reading.
                    Return CType(Me(Me.tabletblCurrencyInfo.PeriodExtendedColumn), Integer)
                Catch e As System.InvalidCastException
                    ' The message names neither the column nor the row. A caller that has to know
                    ' which value was missing should test the matching IsXxxNull method before
                    ' reading rather than inspect this exception.
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' Each assignment to a row that is already in the table raises the table's
                ' RowChanging and RowChanged events and marks an Unchanged row as Modified, so
                ' GetChanges will include it.
                Me(Me.tabletblCurrencyInfo.PeriodExtendedColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' intAcftType is an Int32 column, so values stored through the untyped indexer are
        ''' converted to Int32 on assignment. The CType here then fails only when the column holds
        ''' DBNull.
        ''' </summary>
        Public Property intAcftType() As Integer
            Get
                Try
                    ' A null aircraft type raises StrongTypingException, so check
                    ' IsintAcftTypeNull first.
                    Return CType(Me(Me.tabletblCurrencyInfo.intAcftTypeColumn), Integer)
                Catch e As System.InvalidCastException
                    ' The InvalidCastException from CType becomes the inner exception of a
                    ' StrongTypingException, which is the type callers of these typed getters
                    ' catch.
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' Storing an Integer needs no conversion because the column was created with
                ' GetType(System.Int32) in tblCurrencyInfoDataTable.InitClass.
                Me(Me.tabletblCurrencyInfo.intAcftTypeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: a row loaded with NumOfPdsExtnd 3 returns 3. After SetNumOfPdsExtndNull the
        ''' same call throws StrongTypingException and IsNumOfPdsExtndNull returns True, until a
        ''' value is assigned again.
        ''' </summary>
        Public Property NumOfPdsExtnd() As Integer
            Get
                Try
                    ' The column is read through the default row version, so on a row marked
                    ' Deleted this line throws DeletedRowInaccessibleException. That exception is
                    ' not caught here because it is not an InvalidCastException.
                    Return CType(Me(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' The column carries no range rule, so zero or a negative count is stored exactly
                ' as given.
                Me(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes NumOfPdsBasic. The column's default is DBNull, so on a new row that
        ''' never had this value assigned, the getter throws StrongTypingException.
        ''' </summary>
        Public Property NumOfPdsBasic() As Integer
            Get
                Try
                    Return CType(Me(Me.tabletblCurrencyInfo.NumOfPdsBasicColumn), Integer)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' Example: setting NumOfPdsBasic to 2 on an Unchanged row leaves its RowState
                ' Modified, and the row then appears in GetChanges.
                Me(Me.tabletblCurrencyInfo.NumOfPdsBasicColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CurrencyInfoID is the primary key, created with AllowDBNull False in
        ''' tblCurrencyInfoDataTable.InitClass. Rows added while constraints are enforced therefore
        ''' hold a value, and the unguarded getter fails mainly on a row that has not been added
        ''' yet.
        ''' </summary>
        Public Property CurrencyInfoID() As Integer
            Get
                ' No DBNull handling is wrapped around this read, so a null value reaches the
                ' caller as InvalidCastException rather than StrongTypingException.
                Return CType(Me(Me.tabletblCurrencyInfo.CurrencyInfoIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' On a row already in a DataSet that enforces constraints, assigning a key that
                ' another row holds throws ConstraintException, and the row keeps its old key.
                Me(Me.tabletblCurrencyInfo.CurrencyInfoIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns True while the column holds DBNull. A new row is also in that state until a
        ''' value is assigned, because the column keeps the DataColumn default of DBNull.
        ''' </summary>
        Public Function IsEventInfoIDNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.EventInfoIDColumn)
        End Function

        ''' <summary>
        ''' This EventInfoID column keeps the default AllowDBNull of True, unlike the key column.
        ''' This succeeds on a row that is in the table as well as on a detached one.
        ''' </summary>
        Public Sub SetEventInfoIDNull()
            ' Convert.DBNull is stored because an Integer setter has no way to express a missing
            ' value.
            Me(Me.tabletblCurrencyInfo.EventInfoIDColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' On a row marked Deleted, IsNull throws DeletedRowInaccessibleException instead of
        ''' returning a value. Callers looping over Rows should skip deleted rows before calling
        ''' this.
        ''' </summary>
        Public Function IsFreqBasicNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.FreqBasicColumn)
        End Function

        ''' <summary>
        ''' The assignment goes through the normal indexer, so it marks the row Modified, and
        ''' GetChanges and a later update see the column as changed to null.
        ''' </summary>
        Public Sub SetFreqBasicNull()
            Me(Me.tabletblCurrencyInfo.FreqBasicColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' While the row is inside BeginEdit, this checks the proposed value, so a
        ''' SetFreqExtendedNull made earlier in the same edit already shows here as True.
        ''' </summary>
        Public Function IsFreqExtendedNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.FreqExtendedColumn)
        End Function

        Public Sub SetFreqExtendedNull()
            Me(Me.tabletblCurrencyInfo.FreqExtendedColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Like the other IsXxxNull methods, this does not throw on an attached, undeleted row,
        ''' whatever the column holds.
        ''' </summary>
        Public Function IsPeriodBasicNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.PeriodBasicColumn)
        End Function

        Public Sub SetPeriodBasicNull()
            Me(Me.tabletblCurrencyInfo.PeriodBasicColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test this before reading PeriodExtended. True means that getter would throw
        ''' StrongTypingException; False means it returns the stored Integer.
        ''' </summary>
        Public Function IsPeriodExtendedNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.PeriodExtendedColumn)
        End Function

        ''' <summary>
        ''' Example: after SetPeriodExtendedNull, IsPeriodExtendedNull returns True and
        ''' PeriodExtended throws. Assigning PeriodExtended = 6 makes IsPeriodExtendedNull False
        ''' again.
        ''' </summary>
        Public Sub SetPeriodExtendedNull()
            Me(Me.tabletblCurrencyInfo.PeriodExtendedColumn) = System.Convert.DBNull
        End Sub

        Public Function IsintAcftTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.intAcftTypeColumn)
        End Function

        ''' <summary>
        ''' Storing DBNull in intAcftType is accepted because InitClass declares only CurrencyInfoID
        ''' as non-null.
        ''' </summary>
        Public Sub SetintAcftTypeNull()
            Me(Me.tabletblCurrencyInfo.intAcftTypeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsNumOfPdsExtndNull() As Boolean
            Return Me.IsNull(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn)
        End Function

        Public Sub SetNumOfPdsExtndNull()
            Me(Me.tabletblCurrencyInfo.NumOfPdsExtndColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test this before reading NumOfPdsBasic, whose getter throws StrongTypingException on
        ''' DBNull.
        ''' </summary>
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

        ''' <summary>
        ''' The row is held by reference and not copied, so a handler that changes values through
        ''' Row edits the live row in the table.
        ''' </summary>
        Private eventRow As tblCurrencyInfoRow
        ''' <summary>
        ''' The DataRowAction for the change: Add when the row enters the table, Change for an edit,
        ''' Delete when it is marked deleted, or Commit after AcceptChanges.
        ''' </summary>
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


    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members instead of into them,
    ''' so stepping from calling code moves past the typed members and the event raising.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields for the four columns, assigned by InitClass in a new table and rebound by
        ''' InitVars in a clone. The row class reads them through the Friend XxxColumn properties,
        ''' so none may be Nothing when a row is read or written.
        ''' </summary>
        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        ''' <summary>
        ''' Friend, so only code in this assembly can create the table. InitClass runs at once, so
        ''' the new table already has its four columns and the EventInfoID primary key before NewRow
        ''' or Rows.Add is used.
        ''' </summary>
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
            ' Example: a source table with CaseSensitive True in a DataSet with False gives a copy
            ' set to True. When both are False, nothing is set and the copy keeps its own default.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by name, so two cultures with the same name count as equal.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                ' Example: a table with locale fr-FR in a DataSet with en-US passes fr-FR to the
                ' copy. An en-US table in that DataSet leaves the copy's locale untouched.
                Me.Locale = table.Locale
            End If
            ' A Namespace equal to the DataSet's is left unset, so the copy does not fix a value
            ' it only inherited from its old DataSet.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' MinimumCapacity only presizes row storage and sets no limit on the number of rows;
            ' its default is 50.
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' This is hidden from designers and property grids, and it always equals Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Example: three rows added, one of them Deleted but not yet accepted, still give
                ' 3, because Rows keeps deleted rows until AcceptChanges removes them.
                Return Me.Rows.Count
            End Get
        End Property


        ''' <summary>
        ''' Friend, so code outside this assembly cannot reach the DataColumn objects. The typed row
        ''' uses them to index its values without a name lookup.
        ''' </summary>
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

        ''' <summary>
        ''' Example: with rows added for EventInfoID 10, 20 and 30 in that order, Item(1) returns
        ''' the row for 20. Positions follow insertion order in Rows, not key values.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tblEventInfoRow
            Get
                ' An index outside 0 to Count - 1 throws from Rows before the cast is reached.
                Return CType(Me.Rows(index), tblEventInfoRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised before an add or an edit becomes current. The argument gives the row already
        ''' typed as tblEventInfoRow together with the DataRowAction.
        ''' </summary>
        Public Event tblEventInfoRowChanging As tblEventInfoRowChangeEventHandler

        ''' <summary>
        ''' Raised once a row has been marked deleted. tblEventInfoRowDeleting comes before it,
        ''' while the row's values can still be read.
        ''' </summary>
        Public Event tblEventInfoRowDeleted As tblEventInfoRowChangeEventHandler

        Public Event tblEventInfoRowDeleting As tblEventInfoRowChangeEventHandler

        Public Event tblEventInfoRowChanged As tblEventInfoRowChangeEventHandler

        ''' <summary>
        ''' Adds a row made by this table's NewRow or NewtblEventInfoRow. A row already in a table
        ''' throws ArgumentException. While constraints are enforced, a null EventInfoID throws
        ''' NoNullAllowedException and a duplicate one throws ConstraintException, and in either
        ''' case the row is not added.
        ''' </summary>
        Public Overloads Sub AddtblEventInfoRow(ByVal row As tblEventInfoRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Example: AddtblEventInfoRow(7, "A", 0, "B") creates, fills and adds one row. That row is
        ''' returned, and afterwards FindByEventInfoID(7) and Item(Count - 1) both give it back.
        ''' </summary>
        Public Overloads Function AddtblEventInfoRow(ByVal EventInfoID As Integer, ByVal EventName As String, ByVal EventType As Integer, ByVal LongName As String) As tblEventInfoRow
            ' NewRow returns a detached row with every column DBNull. It is not in Rows and does
            ' not count toward Count until the Add below succeeds.
            Dim rowtblEventInfoRow As tblEventInfoRow = CType(Me.NewRow, tblEventInfoRow)
            ' The array order must follow the column order set in InitClass: EventInfoID,
            ' EventName, EventType, LongName. If the columns are reordered without changing this,
            ' values land in the wrong columns or fail type conversion.
            rowtblEventInfoRow.ItemArray = New Object() {EventInfoID, EventName, EventType, LongName}
            ' If Add throws, the function ends without returning, the filled row stays detached,
            ' and Count does not change.
            Me.Rows.Add(rowtblEventInfoRow)
            Return rowtblEventInfoRow
        End Function

        ''' <summary>
        ''' Example: with rows for EventInfoID 10 and 20, FindByEventInfoID(20) returns that row and
        ''' FindByEventInfoID(15) returns Nothing. The lookup goes through the primary key set in
        ''' InitClass rather than through a scan written here.
        ''' </summary>
        Public Function FindByEventInfoID(ByVal EventInfoID As Integer) As tblEventInfoRow
            ' This returns Nothing when no row has this key.
            Return CType(Me.Rows.Find(New Object() {EventInfoID}), tblEventInfoRow)
        End Function

        ''' <summary>
        ''' Enumerates Rows live. Deleted rows not yet accepted are included, and adding or removing
        ''' rows inside a For Each over the table makes the next step throw
        ''' InvalidOperationException.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Rows are handed out typed as Object. Each one is a tblEventInfoRow because of
            ' NewRowFromBuilder.
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The result is typed as DataTable, so callers cast it to tblEventInfoDataTable to reach
        ''' the typed members. The cast holds because CreateInstance below makes the instance.
        ''' </summary>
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
            ' Example: on a clone, Columns("EventInfoID") returns the clone's own column, so
            ' EventInfoIDColumn on the clone refers to that column and never to the source
            ' table's.
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnEventName = Me.Columns("EventName")
            Me.columnEventType = Me.Columns("EventType")
            Me.columnLongName = Me.Columns("LongName")
        End Sub

        ''' <summary>
        ''' Builds the schema of a new table. Each column uses MappingType.Element, so XML written
        ''' from the DataSet holds each value in a child element. The expression argument is
        ''' Nothing, so no column is computed.
        ''' </summary>
        Private Sub InitClass()
            ' EventInfoID is Int32, so the Integer key that FindByEventInfoID passes compares
            ' directly with the stored values.
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            ' String columns here set no MaxLength, so names of any length are accepted and none
            ' is cut short.
            Me.columnEventName = New System.Data.DataColumn("EventName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventName)
            ' EventType is Int32 and has no constraint, so any Integer is stored; nothing in this
            ' table limits it to a set of values.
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

        ''' <summary>
        ''' Returns a detached row with every column DBNull. Set at least EventInfoID before calling
        ''' AddtblEventInfoRow, which rejects a null key; the other columns may stay null.
        ''' </summary>
        Public Function NewtblEventInfoRow() As tblEventInfoRow
            Return CType(Me.NewRow, tblEventInfoRow)
        End Function

        ''' <summary>
        ''' This makes NewRow, and every row this table creates, a tblEventInfoRow, which the casts
        ''' in Item, FindByEventInfoID and NewtblEventInfoRow depend on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            ' The base table calls this whenever it needs a new row, both for NewRow and for rows
            ' that a fill or merge creates. Each row therefore gets its typed table cached by the
            ' tblEventInfoRow constructor.
            Return New tblEventInfoRow(builder)
        End Function

        ''' <summary>
        ''' Reported to the base table so that row arrays it builds, for example the results of
        ''' Select, are tblEventInfoRow arrays and can be cast to tblEventInfoRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            ' The base handlers run first, so plain RowChanged subscribers see the change before
            ' the typed event does. The typed argument object is built only when the typed event
            ' has subscribers.
            MyBase.OnRowChanged(e)
            If (Not (Me.tblEventInfoRowChangedEvent) Is Nothing) Then
                ' Handlers receive the table as sender along with the same row and action the base
                ' event carried, so either event gives the same information.
                RaiseEvent tblEventInfoRowChanged(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a change is applied. An exception thrown from a handler of either event
        ''' propagates to the assignment or Rows.Add that caused it, and the change is not applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblEventInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent tblEventInfoRowChanging(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs after the row has been marked deleted. For a row that was loaded or accepted
        ''' earlier, a handler reading its current values gets DeletedRowInaccessibleException and
        ''' has to read DataRowVersion.Original instead.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblEventInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblEventInfoRowDeleted(Me, New tblEventInfoRowChangeEvent(CType(e.Row, tblEventInfoRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before the deletion takes effect, so handlers here can still read the row's current
        ''' values.
        ''' </summary>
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
            ' The row must belong to this table; a row from another table makes Remove throw.
            ' Removing inside a For Each over the table breaks that enumeration, as described at
            ' GetEnumerator.
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Cached typed table, set in the constructor below. The accessors read their DataColumn
        ''' objects through it.
        ''' </summary>
        Private tabletblEventInfo As tblEventInfoDataTable

        ''' <summary>
        ''' Friend, and it takes a DataRowBuilder that callers cannot construct, so rows are created
        ''' only by the table through NewRowFromBuilder.
        ''' </summary>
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
                ' Changing EventInfoID on a row in the table is checked against the primary key at
                ' once. A value that another row holds throws ConstraintException, and the old key
                ' stays.
                Me(Me.tabletblEventInfo.EventInfoIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' EventName maps to a String column, so a stored value comes back as the same text; only
        ''' DBNull makes the getter fail.
        ''' </summary>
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
                ' The column sets no MaxLength, so strings of any length are stored as given.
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
                ' Any Integer is accepted; the column has no range or lookup constraint.
                Me(Me.tabletblEventInfo.EventTypeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Reads LongName under the same DBNull rule as EventName. Test IsLongNameNull first, since
        ''' a null value surfaces as StrongTypingException rather than Nothing.
        ''' </summary>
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

        ''' <summary>
        ''' Returns True when EventName holds DBNull. That is the state of a new row until the name
        ''' is set, and it is what SetEventNameNull stores.
        ''' </summary>
        Public Function IsEventNameNull() As Boolean
            Return Me.IsNull(Me.tabletblEventInfo.EventNameColumn)
        End Function

        Public Sub SetEventNameNull()
            ' Convert.DBNull is stored because assigning Nothing through the String setter is not
            ' the same as a database null.
            Me(Me.tabletblEventInfo.EventNameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test this before reading EventType. True means that getter would throw
        ''' StrongTypingException.
        ''' </summary>
        Public Function IsEventTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblEventInfo.EventTypeColumn)
        End Function

        ''' <summary>
        ''' EventType allows DBNull, so this succeeds on a row already in the table; only
        ''' EventInfoID is declared non-null.
        ''' </summary>
        Public Sub SetEventTypeNull()
            Me(Me.tabletblEventInfo.EventTypeColumn) = System.Convert.DBNull
        End Sub

        Public Function IsLongNameNull() As Boolean
            Return Me.IsNull(Me.tabletblEventInfo.LongNameColumn)
        End Function

        ''' <summary>
        ''' After this, IsLongNameNull returns True, and the LongName getter throws until a new
        ''' value is assigned.
        ''' </summary>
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

        ''' <summary>
        ''' Held by reference, so handlers that edit Row change the live row in tblEventInfo.
        ''' </summary>
        Private eventRow As tblEventInfoRow
        ''' <summary>
        ''' Tells handlers what happened: for example Add for a new row, Change for an edit and
        ''' Delete for a deletion.
        ''' </summary>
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

        ''' <summary>
        ''' Column fields for this table's four columns, with the same names and types as
        ''' tblEventInfo's. InitClass sets them for a new table and InitVars for a clone.
        ''' </summary>
        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        ''' <summary>
        ''' Creates a table named tblEventInfoTakeOff. The DataSet's InitVars uses this name to find
        ''' the table again in Tables.
        ''' </summary>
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
            ' Example: a source with CaseSensitive False inside a DataSet that is also False sets
            ' nothing, so the copy later follows whichever DataSet it is added to.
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
            ' MinimumCapacity only reserves room for rows; it sets no upper limit on Count.
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides this from property grids. The value is Rows.Count, including
        ''' deleted rows that are not yet accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property


        ''' <summary>
        ''' Returns the live DataColumn object. Changing its properties, such as AllowDBNull,
        ''' changes the schema for every row of this table.
        ''' </summary>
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

        ''' <summary>
        ''' Example: on a table with two rows, Item(0) and Item(1) return them, and Item(2) throws
        ''' IndexOutOfRangeException from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tblEventInfoTakeOffRow
            Get
                Return CType(Me.Rows(index), tblEventInfoTakeOffRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRowXxx overrides below. Each carries a
        ''' tblEventInfoTakeOffRowChangeEvent with the row and the DataRowAction.
        ''' </summary>
        Public Event tblEventInfoTakeOffRowChanging As tblEventInfoTakeOffRowChangeEventHandler

        Public Event tblEventInfoTakeOffRowDeleted As tblEventInfoTakeOffRowChangeEventHandler

        Public Event tblEventInfoTakeOffRowDeleting As tblEventInfoTakeOffRowChangeEventHandler

        Public Event tblEventInfoTakeOffRowChanged As tblEventInfoTakeOffRowChangeEventHandler

        ''' <summary>
        ''' Same rules as the tblEventInfo version: the row must be new from this table's NewRow,
        ''' and its EventInfoID must be set and not already in use.
        ''' </summary>
        Public Overloads Sub AddtblEventInfoTakeOffRow(ByVal row As tblEventInfoTakeOffRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Example: AddtblEventInfoTakeOffRow(3, "A", 0, "B") returns the added row. A second call
        ''' with 3 throws ConstraintException and leaves Count unchanged.
        ''' </summary>
        Public Overloads Function AddtblEventInfoTakeOffRow(ByVal EventInfoID As Integer, ByVal EventName As String, ByVal EventType As Integer, ByVal LongName As String) As tblEventInfoTakeOffRow
            Dim rowtblEventInfoTakeOffRow As tblEventInfoTakeOffRow = CType(Me.NewRow, tblEventInfoTakeOffRow)
            ' The order must match the column order from InitClass: EventInfoID, EventName,
            ' EventType, LongName.
            rowtblEventInfoTakeOffRow.ItemArray = New Object() {EventInfoID, EventName, EventType, LongName}
            Me.Rows.Add(rowtblEventInfoTakeOffRow)
            Return rowtblEventInfoTakeOffRow
        End Function

        ''' <summary>
        ''' Example: after the add above, FindByEventInfoID(3) returns that row and
        ''' FindByEventInfoID(4) returns Nothing, so test the result before using it.
        ''' </summary>
        Public Function FindByEventInfoID(ByVal EventInfoID As Integer) As tblEventInfoTakeOffRow
            ' This returns Nothing when no row has this key.
            Return CType(Me.Rows.Find(New Object() {EventInfoID}), tblEventInfoTakeOffRow)
        End Function

        ''' <summary>
        ''' Rows are handed out as Object in insertion order. As with tblEventInfo, changing Rows
        ''' during the loop breaks the enumeration.
        ''' </summary>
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

        ''' <summary>
        ''' Must return this class so that the cast in Clone succeeds.
        ''' </summary>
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

        ''' <summary>
        ''' Creates the same four columns as tblEventInfo, in the same order, with EventInfoID as
        ''' the primary key.
        ''' </summary>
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

        ''' <summary>
        ''' Returns a detached typed row with every column DBNull. Fill it, then pass it to
        ''' AddtblEventInfoTakeOffRow.
        ''' </summary>
        Public Function NewtblEventInfoTakeOffRow() As tblEventInfoTakeOffRow
            Return CType(Me.NewRow, tblEventInfoTakeOffRow)
        End Function

        ''' <summary>
        ''' Every row this table creates is a tblEventInfoTakeOffRow, which the casts in Item and
        ''' FindByEventInfoID rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            ' Every row creation in this table passes through here, including rows from fills and
            ' merges. That is why the casts in the typed members hold for rows of this table.
            Return New tblEventInfoTakeOffRow(builder)
        End Function

        ''' <summary>
        ''' Lets Select and the other row arrays the base table builds come back as
        ''' tblEventInfoTakeOffRow arrays.
        ''' </summary>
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

        ''' <summary>
        ''' Fires before a change is applied. A handler that throws stops the change, and the
        ''' exception reaches the caller.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblEventInfoTakeOffRowChangingEvent) Is Nothing) Then
                RaiseEvent tblEventInfoTakeOffRowChanging(Me, New tblEventInfoTakeOffRowChangeEvent(CType(e.Row, tblEventInfoTakeOffRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires after the row is marked deleted, when its current values can no longer be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblEventInfoTakeOffRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblEventInfoTakeOffRowDeleted(Me, New tblEventInfoTakeOffRowChangeEvent(CType(e.Row, tblEventInfoTakeOffRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before the deletion, while the row's values can still be read.
        ''' </summary>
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

        ''' <summary>
        ''' Typed table cached by the constructor below. EventInfoID and EventName reach their
        ''' columns through it.
        ''' </summary>
        Private tabletblEventInfoTakeOff As tblEventInfoTakeOffDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already set Me.Table from the builder, so this cast is to
            ' the table's own type and succeeds for rows built by tblEventInfoTakeOffDataTable.
            Me.tabletblEventInfoTakeOff = CType(Me.Table, tblEventInfoTakeOffDataTable)
        End Sub

        Public Property EventInfoID() As Integer
            Get
                ' AllowDBNull is checked only when the row is added, so reading this on a new row
                ' before the ID is set throws InvalidCastException.
                Return CType(Me(Me.tabletblEventInfoTakeOff.EventInfoIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Assigning a key already held by another row in the table throws
                ' ConstraintException, and the old key remains.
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
                ' The value is stored as given; the column has no MaxLength or other rule.
                Me(Me.tabletblEventInfoTakeOff.EventNameColumn) = Value
            End Set
        End Property
    End Class
End Class

' The rest of the typed DataSet: the DataSet itself (constructor, tables, Clone) and the tables that
' frmMain's adapters fill. Column names follow the adapters' TableMappings and column types the
' CREATE TABLE statements in CreateNewDatabase.vb (int Int32, smallint Int16, bit Boolean, datetime
' DateTime, Varchar and text String), which is what a fill from the database produces, so Merge finds
' no DataType mismatch. Only the typed members the program calls are written out.
Partial Public Class dsNORTENEX

    ''' <summary>
    ''' One field per table added in InitClass. The public properties return these fields, and
    ''' InitVars rebinds them on a clone.
    ''' </summary>
    Private tabletblFlightLogPPC As tblFlightLogPPCDataTable
    Private tabletblAcftType As tblAcftTypeDataTable
    Private tabletblICAO As tblICAODataTable
    Private tabletblICAO_1 As tblICAO_1DataTable
    Private tabletblEventInfo As tblEventInfoDataTable
    Private tabletblEventInfoTakeOff As tblEventInfoTakeOffDataTable
    Private tabletblEventInfoInFlight As tblEventInfoInFlightDataTable
    Private tabletblEventInfoApproach As tblEventInfoApproachDataTable
    Private tabletblEventInfoLand As tblEventInfoLandDataTable
    Private tabletblEventAcc As tblEventAccDataTable
    Private tabletblEventType As tblEventTypeDataTable
    Private tabletblOPRData As tblOPRDataDataTable
    Private tabletblAuxFLightTime As tblAuxFLightTimeDataTable
    Private tabletblCurrencyInfo As tblCurrencyInfoDataTable

    ''' <summary>
    ''' Creates every table, with its columns and primary key, so that the designer code can bind
    ''' controls to the tables before any fill.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
    End Sub

    ' Used by NORTENEXFunctions.DatabaseRecordAndCrewDuty.vb (Rows.Count).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblFlightLogPPC() As tblFlightLogPPCDataTable
        Get
            ' Returns the field rather than looking up Tables. That is why Clone has to call
            ' InitVars before any property of the copy is used.
            Return Me.tabletblFlightLogPPC
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboType.DataSource), frmUtil.Tabs.vb (Rows.Find), NORTENEXFunctions.SearchAndAircraft.vb (AddtblAcftTypeRow).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblAcftType() As tblAcftTypeDataTable
        Get
            Return Me.tabletblAcftType
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboFrom.DataSource), frmUtil.Tabs.vb and NORTENEXFunctions.SaveAirportAndInitialTimes.vb (Rows.Find), NORTENEXFunctions.DataAndValidation.vb (AddtblICAORow).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblICAO() As tblICAODataTable
        Get
            Return Me.tabletblICAO
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboTo.DataSource), frmUtil.Tabs.vb and NORTENEXFunctions.SaveAirportAndInitialTimes.vb (Rows.Find), NORTENEXFunctions.DataAndValidation.vb (AddtblICAO_1Row).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblICAO_1() As tblICAO_1DataTable
        Get
            Return Me.tabletblICAO_1
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboTakeOff.DataSource), frmUtil.Tabs.vb (Rows.Find), NORTENEXFunctions.vb (NewRow, AddtblEventInfoTakeOffRow).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblEventInfoTakeOff() As tblEventInfoTakeOffDataTable
        Get
            Return Me.tabletblEventInfoTakeOff
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboInflight.DataSource), frmUtil.Tabs.vb (Rows.Find), NORTENEXFunctions.vb (NewRow, AddtblEventInfoInFlightRow).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblEventInfoInFlight() As tblEventInfoInFlightDataTable
        Get
            Return Me.tabletblEventInfoInFlight
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboApproach.DataSource), frmUtil.Tabs.vb (Rows.Find), NORTENEXFunctions.vb (NewRow, AddtblEventInfoApproachRow).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblEventInfoApproach() As tblEventInfoApproachDataTable
        Get
            Return Me.tabletblEventInfoApproach
        End Get
    End Property

    ' Used by frmMain.InitializeComponentPart3.vb (cboLand.DataSource), frmUtil.Tabs.vb (Rows.Find), NORTENEXFunctions.vb (NewRow, AddtblEventInfoLandRow).
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblEventInfoLand() As tblEventInfoLandDataTable
        Get
            Return Me.tabletblEventInfoLand
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Clone builds a new dsNORTENEX through the parameterless constructor, drops its tables
    ''' and copies this set's schema into new typed tables. InitVars then binds the table fields (and
    ''' each table's column fields) to the copies. GetChanges makes its result through this Clone, so
    ''' frmMain.RecordsAndEvents.vb can assign that result to a dsNORTENEX.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As dsNORTENEX = CType(MyBase.Clone, dsNORTENEX)
        ' Until this runs, the copy's table fields still refer to the tables its own constructor
        ' created, not the ones now in its Tables collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds every table field by name from Tables, then each table's column fields. A name with
    ''' no table leaves the field Nothing and skips that table's InitVars; a table of that name but
    ''' another type makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        ' Example: in a clone, Tables("tblFlightLogPPC") is the copied flight log table, so after
        ' these lines tblFlightLogPPC returns the copy with its own bound columns.
        Me.tabletblFlightLogPPC = CType(MyBase.Tables("tblFlightLogPPC"), tblFlightLogPPCDataTable)
        ' This check keeps a missing table from causing a NullReferenceException; the property for
        ' that table then returns Nothing.
        If (Not (Me.tabletblFlightLogPPC) Is Nothing) Then
            Me.tabletblFlightLogPPC.InitVars()
        End If
        Me.tabletblAcftType = CType(MyBase.Tables("tblAcftType"), tblAcftTypeDataTable)
        If (Not (Me.tabletblAcftType) Is Nothing) Then
            Me.tabletblAcftType.InitVars()
        End If
        Me.tabletblICAO = CType(MyBase.Tables("tblICAO"), tblICAODataTable)
        If (Not (Me.tabletblICAO) Is Nothing) Then
            Me.tabletblICAO.InitVars()
        End If
        Me.tabletblICAO_1 = CType(MyBase.Tables("tblICAO_1"), tblICAO_1DataTable)
        If (Not (Me.tabletblICAO_1) Is Nothing) Then
            Me.tabletblICAO_1.InitVars()
        End If
        Me.tabletblEventInfo = CType(MyBase.Tables("tblEventInfo"), tblEventInfoDataTable)
        If (Not (Me.tabletblEventInfo) Is Nothing) Then
            Me.tabletblEventInfo.InitVars()
        End If
        Me.tabletblEventInfoTakeOff = CType(MyBase.Tables("tblEventInfoTakeOff"), tblEventInfoTakeOffDataTable)
        If (Not (Me.tabletblEventInfoTakeOff) Is Nothing) Then
            Me.tabletblEventInfoTakeOff.InitVars()
        End If
        Me.tabletblEventInfoInFlight = CType(MyBase.Tables("tblEventInfoInFlight"), tblEventInfoInFlightDataTable)
        If (Not (Me.tabletblEventInfoInFlight) Is Nothing) Then
            Me.tabletblEventInfoInFlight.InitVars()
        End If
        Me.tabletblEventInfoApproach = CType(MyBase.Tables("tblEventInfoApproach"), tblEventInfoApproachDataTable)
        If (Not (Me.tabletblEventInfoApproach) Is Nothing) Then
            Me.tabletblEventInfoApproach.InitVars()
        End If
        Me.tabletblEventInfoLand = CType(MyBase.Tables("tblEventInfoLand"), tblEventInfoLandDataTable)
        If (Not (Me.tabletblEventInfoLand) Is Nothing) Then
            Me.tabletblEventInfoLand.InitVars()
        End If
        Me.tabletblEventAcc = CType(MyBase.Tables("tblEventAcc"), tblEventAccDataTable)
        If (Not (Me.tabletblEventAcc) Is Nothing) Then
            Me.tabletblEventAcc.InitVars()
        End If
        Me.tabletblEventType = CType(MyBase.Tables("tblEventType"), tblEventTypeDataTable)
        If (Not (Me.tabletblEventType) Is Nothing) Then
            Me.tabletblEventType.InitVars()
        End If
        Me.tabletblOPRData = CType(MyBase.Tables("tblOPRData"), tblOPRDataDataTable)
        If (Not (Me.tabletblOPRData) Is Nothing) Then
            Me.tabletblOPRData.InitVars()
        End If
        Me.tabletblAuxFLightTime = CType(MyBase.Tables("tblAuxFLightTime"), tblAuxFLightTimeDataTable)
        If (Not (Me.tabletblAuxFLightTime) Is Nothing) Then
            Me.tabletblAuxFLightTime.InitVars()
        End If
        Me.tabletblCurrencyInfo = CType(MyBase.Tables("tblCurrencyInfo"), tblCurrencyInfoDataTable)
        If (Not (Me.tabletblCurrencyInfo) Is Nothing) Then
            Me.tabletblCurrencyInfo.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Tables are added in a fixed order, so Tables(0) is tblFlightLogPPC and Tables(13) is
    ''' tblCurrencyInfo; anything that indexes Tables by position depends on this order. Table names
    ''' must be distinct, or Tables.Add throws DuplicateNameException.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName is the root element name when the DataSet is written as XML.
        Me.DataSetName = "dsNORTENEX"
        ' Set before any table is added. None of the tables sets its own locale, so each inherits
        ' en-US, which governs culture-sensitive string comparison in Select, sorting and Find on
        ' string columns.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        ' True is also the DataSet default. While it holds, key uniqueness and non-null keys are
        ' checked on each Add and key change. Setting it to False defers those checks, and setting
        ' it back to True throws ConstraintException if a violation remains.
        Me.EnforceConstraints = True
        ' Each table is fully built by its Friend constructor before it is added, so its column
        ' fields are already set without a call to InitVars here.
        Me.tabletblFlightLogPPC = New tblFlightLogPPCDataTable
        MyBase.Tables.Add(Me.tabletblFlightLogPPC)
        Me.tabletblAcftType = New tblAcftTypeDataTable
        MyBase.Tables.Add(Me.tabletblAcftType)
        Me.tabletblICAO = New tblICAODataTable
        MyBase.Tables.Add(Me.tabletblICAO)
        Me.tabletblICAO_1 = New tblICAO_1DataTable
        MyBase.Tables.Add(Me.tabletblICAO_1)
        Me.tabletblEventInfo = New tblEventInfoDataTable
        MyBase.Tables.Add(Me.tabletblEventInfo)
        Me.tabletblEventInfoTakeOff = New tblEventInfoTakeOffDataTable
        MyBase.Tables.Add(Me.tabletblEventInfoTakeOff)
        Me.tabletblEventInfoInFlight = New tblEventInfoInFlightDataTable
        MyBase.Tables.Add(Me.tabletblEventInfoInFlight)
        Me.tabletblEventInfoApproach = New tblEventInfoApproachDataTable
        MyBase.Tables.Add(Me.tabletblEventInfoApproach)
        Me.tabletblEventInfoLand = New tblEventInfoLandDataTable
        MyBase.Tables.Add(Me.tabletblEventInfoLand)
        Me.tabletblEventAcc = New tblEventAccDataTable
        MyBase.Tables.Add(Me.tabletblEventAcc)
        Me.tabletblEventType = New tblEventTypeDataTable
        MyBase.Tables.Add(Me.tabletblEventType)
        Me.tabletblOPRData = New tblOPRDataDataTable
        MyBase.Tables.Add(Me.tabletblOPRData)
        Me.tabletblAuxFLightTime = New tblAuxFLightTimeDataTable
        MyBase.Tables.Add(Me.tabletblAuxFLightTime)
        Me.tabletblCurrencyInfo = New tblCurrencyInfoDataTable
        MyBase.Tables.Add(Me.tabletblCurrencyInfo)
    End Sub

    ''' <summary>
    ''' Handler signature for the four typed tblEventInfo events. The sender is the table, because
    ''' the OnRowXxx overrides pass Me.
    ''' </summary>
    Public Delegate Sub tblEventInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As tblEventInfoRowChangeEvent)

    ''' <summary>
    ''' Same shape for tblEventInfoTakeOff's events, with the typed argument class declared just
    ''' below.
    ''' </summary>
    Public Delegate Sub tblEventInfoTakeOffRowChangeEventHandler(ByVal sender As Object, ByVal e As tblEventInfoTakeOffRowChangeEvent)

    '''<summary>
    ''' Row event argument class
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoTakeOffRowChangeEvent
        Inherits System.EventArgs

        ''' <summary>
        ''' Held by reference, so a handler editing Row changes the live row in tblEventInfoTakeOff.
        ''' </summary>
        Private eventRow As tblEventInfoTakeOffRow
        Private eventAction As System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action from the OnRowXxx override that raises the event; both are
        ''' then exposed read-only.
        ''' </summary>
        Public Sub New(ByVal row As tblEventInfoTakeOffRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tblEventInfoTakeOffRow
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

    ' The other part of tblCurrencyInfoRow (above) holds its properties; it needs this constructor,
    ' which NewRowFromBuilder calls, and the typed table it reads the columns from.
    Partial Public Class tblCurrencyInfoRow

        ''' <summary>
        ''' Reached only through tblCurrencyInfoDataTable.NewRowFromBuilder, since the
        ''' DataRowBuilder argument cannot be made outside System.Data.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table so the properties in the other part can reach columns such as
            ' PeriodExtendedColumn without a cast on each call.
            Me.tabletblCurrencyInfo = CType(Me.Table, tblCurrencyInfoDataTable)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblFlightLogPPCDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' One field per column created in InitClass, in the same order. InitClass sets them for a
        ''' new table and InitVars for a clone.
        ''' </summary>
        Private columnEventID As System.Data.DataColumn
        Private columndteDate As System.Data.DataColumn
        Private columnintFrom As System.Data.DataColumn
        Private columnintTo As System.Data.DataColumn
        Private columnstrTail As System.Data.DataColumn
        Private columnintType As System.Data.DataColumn
        Private columndteOut As System.Data.DataColumn
        Private columndteOff As System.Data.DataColumn
        Private columndteOn As System.Data.DataColumn
        Private columndteIn As System.Data.DataColumn
        Private columnmemCrew As System.Data.DataColumn
        Private columnbooDeadhead As System.Data.DataColumn
        Private columnbooSIC As System.Data.DataColumn
        Private columnbooCommander As System.Data.DataColumn
        Private columnIFR As System.Data.DataColumn
        Private columnNight As System.Data.DataColumn
        Private columnNotes As System.Data.DataColumn
        Private columntxtFlightNumber As System.Data.DataColumn
        Private columnBlock As System.Data.DataColumn
        Private columnFlight As System.Data.DataColumn
        Private columnSim As System.Data.DataColumn
        Private columnTraining As System.Data.DataColumn

        ''' <summary>
        ''' Creates the table with its 22 columns and the EventID primary key, ready for a fill or
        ''' for NewRow.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblFlightLogPPC")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Same pattern as the other typed tables: the base clone copies the schema without rows,
        ''' and InitVars binds the copy's fields to its own columns.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblFlightLogPPCDataTable = CType(MyBase.Clone, tblFlightLogPPCDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Must return this class so the cast in Clone succeeds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblFlightLogPPCDataTable
        End Function

        ''' <summary>
        ''' Looks up each column by the name used in InitClass; a name that does not match leaves
        ''' that field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnEventID = Me.Columns("EventID")
            Me.columndteDate = Me.Columns("dteDate")
            Me.columnintFrom = Me.Columns("intFrom")
            Me.columnintTo = Me.Columns("intTo")
            Me.columnstrTail = Me.Columns("strTail")
            Me.columnintType = Me.Columns("intType")
            Me.columndteOut = Me.Columns("dteOut")
            Me.columndteOff = Me.Columns("dteOff")
            Me.columndteOn = Me.Columns("dteOn")
            Me.columndteIn = Me.Columns("dteIn")
            Me.columnmemCrew = Me.Columns("memCrew")
            Me.columnbooDeadhead = Me.Columns("booDeadhead")
            Me.columnbooSIC = Me.Columns("booSIC")
            Me.columnbooCommander = Me.Columns("booCommander")
            Me.columnIFR = Me.Columns("IFR")
            Me.columnNight = Me.Columns("Night")
            Me.columnNotes = Me.Columns("Notes")
            Me.columntxtFlightNumber = Me.Columns("txtFlightNumber")
            Me.columnBlock = Me.Columns("Block")
            Me.columnFlight = Me.Columns("Flight")
            Me.columnSim = Me.Columns("Sim")
            Me.columnTraining = Me.Columns("Training")
        End Sub

        ''' <summary>
        ''' Column positions follow the order of the Add calls, so row(0) is EventID and row(21) is
        ''' Training. Fill matches columns by name, so this order does not affect it.
        ''' </summary>
        Private Sub InitClass()
            Me.columnEventID = New System.Data.DataColumn("EventID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventID)
            ' DateTime columns store full date and time values. An assigned value that cannot be
            ' converted to DateTime is rejected when it is stored.
            Me.columndteDate = New System.Data.DataColumn("dteDate", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndteDate)
            Me.columnintFrom = New System.Data.DataColumn("intFrom", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintFrom)
            Me.columnintTo = New System.Data.DataColumn("intTo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintTo)
            Me.columnstrTail = New System.Data.DataColumn("strTail", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnstrTail)
            Me.columnintType = New System.Data.DataColumn("intType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintType)
            Me.columndteOut = New System.Data.DataColumn("dteOut", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndteOut)
            Me.columndteOff = New System.Data.DataColumn("dteOff", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndteOff)
            Me.columndteOn = New System.Data.DataColumn("dteOn", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndteOn)
            Me.columndteIn = New System.Data.DataColumn("dteIn", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndteIn)
            ' memCrew is a String column with no MaxLength, so long crew text is stored whole.
            Me.columnmemCrew = New System.Data.DataColumn("memCrew", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnmemCrew)
            ' Boolean columns hold True, False or DBNull. A new row holds DBNull until it is set,
            ' which is neither True nor False.
            Me.columnbooDeadhead = New System.Data.DataColumn("booDeadhead", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooDeadhead)
            Me.columnbooSIC = New System.Data.DataColumn("booSIC", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooSIC)
            Me.columnbooCommander = New System.Data.DataColumn("booCommander", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooCommander)
            Me.columnIFR = New System.Data.DataColumn("IFR", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIFR)
            Me.columnNight = New System.Data.DataColumn("Night", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNight)
            Me.columnNotes = New System.Data.DataColumn("Notes", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNotes)
            Me.columntxtFlightNumber = New System.Data.DataColumn("txtFlightNumber", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntxtFlightNumber)
            Me.columnBlock = New System.Data.DataColumn("Block", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBlock)
            Me.columnFlight = New System.Data.DataColumn("Flight", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFlight)
            Me.columnSim = New System.Data.DataColumn("Sim", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSim)
            Me.columnTraining = New System.Data.DataColumn("Training", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTraining)
            ' Makes EventID the primary key, so a fill or Rows.Add with an EventID already present
            ' throws ConstraintException while constraints are enforced.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventID}, True))
            Me.columnEventID.AllowDBNull = False
            Me.columnEventID.Unique = True
        End Sub

        ''' <summary>
        ''' Every row of this table is created here as a tblFlightLogPPCRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblFlightLogPPCRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblFlightLogPPCRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblFlightLogPPCRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The row adds nothing to DataRow, so its values are read and written with the inherited
        ''' indexers by column name or position.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ' NORTENEXFunctions.SearchAndAircraft.vb fills a new row and edits a found one by position (0 to 11, with
    ' item 11 the seat configuration) and leaves the maker out, so intSeatConfig is column 11
    ' and txtActMaker comes last. Fill and Merge match columns by name, so this order does not
    ' affect them.
    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblAcftTypeDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Thirteen column fields, matching the thirteen columns InitClass adds.
        ''' </summary>
        Private columnAcftTypeID As System.Data.DataColumn
        Private columnAcftTypeName As System.Data.DataColumn
        Private columnbooHeavy As System.Data.DataColumn
        Private columnbooMultiEngine As System.Data.DataColumn
        Private columnbooTurbine As System.Data.DataColumn
        Private columnbooHighPerformance As System.Data.DataColumn
        Private columnbooTurboProp As System.Data.DataColumn
        Private columnbooRetractable As System.Data.DataColumn
        Private columnbooMilitary As System.Data.DataColumn
        Private columnbooFighter As System.Data.DataColumn
        Private columntxtLongAcftName As System.Data.DataColumn
        Private columnintSeatConfig As System.Data.DataColumn
        Private columntxtActMaker As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblAcftType with its thirteen columns and the AcftTypeID key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblAcftType")
            Me.InitClass()
        End Sub

        Public Sub AddtblAcftTypeRow(ByVal row As tblAcftTypeRow)
            ' The row must come from this table's NewRow; Rows.Add throws ConstraintException on
            ' a AcftTypeID that is already present.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Returns an empty copy of the schema whose column fields InitVars has bound to the copy's
        ''' own columns.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblAcftTypeDataTable = CType(MyBase.Clone, tblAcftTypeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblAcftTypeDataTable
        End Function

        Friend Sub InitVars()
            Me.columnAcftTypeID = Me.Columns("AcftTypeID")
            Me.columnAcftTypeName = Me.Columns("AcftTypeName")
            Me.columnbooHeavy = Me.Columns("booHeavy")
            Me.columnbooMultiEngine = Me.Columns("booMultiEngine")
            Me.columnbooTurbine = Me.Columns("booTurbine")
            Me.columnbooHighPerformance = Me.Columns("booHighPerformance")
            Me.columnbooTurboProp = Me.Columns("booTurboProp")
            Me.columnbooRetractable = Me.Columns("booRetractable")
            Me.columnbooMilitary = Me.Columns("booMilitary")
            Me.columnbooFighter = Me.Columns("booFighter")
            Me.columntxtLongAcftName = Me.Columns("txtLongAcftName")
            Me.columnintSeatConfig = Me.Columns("intSeatConfig")
            Me.columntxtActMaker = Me.Columns("txtActMaker")
        End Sub

        ''' <summary>
        ''' Positions follow the Add order: AcftTypeID at 0, AcftTypeName at 1, booHeavy through
        ''' booFighter at 2 to 9, txtLongAcftName at 10, intSeatConfig at 11 and txtActMaker at 12.
        ''' </summary>
        Private Sub InitClass()
            Me.columnAcftTypeID = New System.Data.DataColumn("AcftTypeID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAcftTypeID)
            Me.columnAcftTypeName = New System.Data.DataColumn("AcftTypeName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAcftTypeName)
            Me.columnbooHeavy = New System.Data.DataColumn("booHeavy", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooHeavy)
            Me.columnbooMultiEngine = New System.Data.DataColumn("booMultiEngine", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooMultiEngine)
            Me.columnbooTurbine = New System.Data.DataColumn("booTurbine", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooTurbine)
            Me.columnbooHighPerformance = New System.Data.DataColumn("booHighPerformance", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooHighPerformance)
            Me.columnbooTurboProp = New System.Data.DataColumn("booTurboProp", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooTurboProp)
            Me.columnbooRetractable = New System.Data.DataColumn("booRetractable", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooRetractable)
            Me.columnbooMilitary = New System.Data.DataColumn("booMilitary", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooMilitary)
            Me.columnbooFighter = New System.Data.DataColumn("booFighter", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnbooFighter)
            Me.columntxtLongAcftName = New System.Data.DataColumn("txtLongAcftName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntxtLongAcftName)
            ' intSeatConfig is Int16, so a stored value must fit in -32768 to 32767. For example,
            ' 180 is stored as Int16 180, while 40000 is rejected with an exception when assigned.
            Me.columnintSeatConfig = New System.Data.DataColumn("intSeatConfig", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintSeatConfig)
            Me.columntxtActMaker = New System.Data.DataColumn("txtActMaker", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntxtActMaker)
            ' AcftTypeID becomes the primary key that Rows.Find on this table uses. A second row
            ' with the same ID throws ConstraintException.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnAcftTypeID}, True))
            Me.columnAcftTypeID.AllowDBNull = False
            Me.columnAcftTypeID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblAcftTypeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblAcftTypeRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblAcftTypeRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Values are reached through the inherited indexers; this row class does not use the
        ''' table's column fields.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblICAODataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Five column fields, bound by InitClass for a new table and by InitVars for a clone.
        ''' </summary>
        Private columnICAOID As System.Data.DataColumn
        Private columnICAO As System.Data.DataColumn
        Private columnDateLast As System.Data.DataColumn
        Private columnAirportName As System.Data.DataColumn
        Private columnLatLong As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblICAO with its five columns and the ICAOID key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblICAO")
            Me.InitClass()
        End Sub

        Public Sub AddtblICAORow(ByVal row As tblICAORow)
            ' The row must come from this table's NewRow; Rows.Add throws ConstraintException on
            ' a ICAOID that is already present.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblICAODataTable = CType(MyBase.Clone, tblICAODataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblICAODataTable
        End Function

        Friend Sub InitVars()
            Me.columnICAOID = Me.Columns("ICAOID")
            Me.columnICAO = Me.Columns("ICAO")
            Me.columnDateLast = Me.Columns("DateLast")
            Me.columnAirportName = Me.Columns("AirportName")
            Me.columnLatLong = Me.Columns("LatLong")
        End Sub

        Private Sub InitClass()
            ' ICAOID, at position 0, is the Int32 key that Rows.Find on this table matches.
            Me.columnICAOID = New System.Data.DataColumn("ICAOID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnICAOID)
            Me.columnICAO = New System.Data.DataColumn("ICAO", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnICAO)
            ' DateLast is a DateTime column that may hold DBNull, since only ICAOID is declared
            ' non-null.
            Me.columnDateLast = New System.Data.DataColumn("DateLast", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateLast)
            Me.columnAirportName = New System.Data.DataColumn("AirportName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAirportName)
            ' LatLong is plain text here; nothing in this table parses or checks it.
            Me.columnLatLong = New System.Data.DataColumn("LatLong", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLatLong)
            ' Makes ICAOID the primary key. Rows.Find(5) returns the row with ICAOID 5, or Nothing
            ' when no row has it.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnICAOID}, True))
            Me.columnICAOID.AllowDBNull = False
            Me.columnICAOID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblICAORow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblICAORow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblICAORow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ' adICAO_1 reads tblICAO again and maps ICAOID to ICAOID_1 and ICAO to ICAO_1 (so that cboTo
    ' binds to its own copy of the airports); the other columns keep their names.
    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblICAO_1DataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' The key and code fields take the _1 names, while the other three fields match tblICAO.
        ''' </summary>
        Private columnICAOID_1 As System.Data.DataColumn
        Private columnICAO_1 As System.Data.DataColumn
        Private columnDateLast As System.Data.DataColumn
        Private columnAirportName As System.Data.DataColumn
        Private columnLatLong As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblICAO_1. Its name differs from tblICAO, which lets both tables sit in the same
        ''' DataSet.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblICAO_1")
            Me.InitClass()
        End Sub

        Public Sub AddtblICAO_1Row(ByVal row As tblICAO_1Row)
            ' The row must come from this table's NewRow; Rows.Add throws ConstraintException on
            ' a ICAOID_1 that is already present.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblICAO_1DataTable = CType(MyBase.Clone, tblICAO_1DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblICAO_1DataTable
        End Function

        Friend Sub InitVars()
            ' These names must match those in InitClass, including the _1 suffix; tblICAO's names
            ' would leave the key field Nothing here.
            Me.columnICAOID_1 = Me.Columns("ICAOID_1")
            Me.columnICAO_1 = Me.Columns("ICAO_1")
            Me.columnDateLast = Me.Columns("DateLast")
            Me.columnAirportName = Me.Columns("AirportName")
            Me.columnLatLong = Me.Columns("LatLong")
        End Sub

        Private Sub InitClass()
            ' ICAOID_1 is at position 0, as ICAOID is in tblICAO, so positional reads see the same
            ' layout in both tables.
            Me.columnICAOID_1 = New System.Data.DataColumn("ICAOID_1", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnICAOID_1)
            Me.columnICAO_1 = New System.Data.DataColumn("ICAO_1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnICAO_1)
            Me.columnDateLast = New System.Data.DataColumn("DateLast", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateLast)
            Me.columnAirportName = New System.Data.DataColumn("AirportName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAirportName)
            Me.columnLatLong = New System.Data.DataColumn("LatLong", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLatLong)
            ' ICAOID_1 is this table's primary key. Each table checks only its own rows, so the
            ' same ID may also appear in tblICAO.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnICAOID_1}, True))
            Me.columnICAOID_1.AllowDBNull = False
            Me.columnICAOID_1.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblICAO_1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblICAO_1Row)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblICAO_1Row
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ' tblEventInfoInFlight, tblEventInfoApproach and tblEventInfoLand hold the tblEventInfo rows
    ' with EventType 1, 2 and 3 (adInfoInflight, adInfoApproach, adInfoLand), as
    ' tblEventInfoTakeOff holds those with 0.
    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoInFlightDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' The same four columns as tblEventInfo, bound by InitClass for a new table and by
        ''' InitVars for a clone.
        ''' </summary>
        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("tblEventInfoInFlight")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Example: adding two rows that both have EventInfoID 4 throws on the second; the first
        ''' stays and Count is 1.
        ''' </summary>
        Public Sub AddtblEventInfoInFlightRow(ByVal row As tblEventInfoInFlightRow)
            ' The row must come from this table's NewRow; Rows.Add throws ConstraintException on
            ' a EventInfoID that is already present.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblEventInfoInFlightDataTable = CType(MyBase.Clone, tblEventInfoInFlightDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventInfoInFlightDataTable
        End Function

        Friend Sub InitVars()
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnEventName = Me.Columns("EventName")
            Me.columnEventType = Me.Columns("EventType")
            Me.columnLongName = Me.Columns("LongName")
        End Sub

        ''' <summary>
        ''' Builds the same schema as tblEventInfo, so an ItemArray taken from a row of one table
        ''' fits the other position by position.
        ''' </summary>
        Private Sub InitClass()
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            Me.columnEventName = New System.Data.DataColumn("EventName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventName)
            Me.columnEventType = New System.Data.DataColumn("EventType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventType)
            Me.columnLongName = New System.Data.DataColumn("LongName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLongName)
            ' Makes EventInfoID the primary key of this table alone; it does not check the IDs
            ' held by tblEventInfo or the other event tables.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventInfoID}, True))
            Me.columnEventInfoID.AllowDBNull = False
            Me.columnEventInfoID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventInfoInFlightRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventInfoInFlightRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoInFlightRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoApproachDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Four column fields, in the same order as the other event tables.
        ''' </summary>
        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblEventInfoApproach with the four event columns and its own key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblEventInfoApproach")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' While constraints are enforced, a null EventInfoID throws NoNullAllowedException and a
        ''' repeated one throws ConstraintException.
        ''' </summary>
        Public Sub AddtblEventInfoApproachRow(ByVal row As tblEventInfoApproachRow)
            ' The row must come from this table's NewRow; Rows.Add throws ConstraintException on
            ' a EventInfoID that is already present.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblEventInfoApproachDataTable = CType(MyBase.Clone, tblEventInfoApproachDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventInfoApproachDataTable
        End Function

        Friend Sub InitVars()
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnEventName = Me.Columns("EventName")
            Me.columnEventType = Me.Columns("EventType")
            Me.columnLongName = Me.Columns("LongName")
        End Sub

        ''' <summary>
        ''' Column order is EventInfoID, EventName, EventType, LongName at positions 0 to 3,
        ''' matching the other event tables.
        ''' </summary>
        Private Sub InitClass()
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            Me.columnEventName = New System.Data.DataColumn("EventName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventName)
            Me.columnEventType = New System.Data.DataColumn("EventType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventType)
            Me.columnLongName = New System.Data.DataColumn("LongName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLongName)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventInfoID}, True))
            Me.columnEventInfoID.AllowDBNull = False
            Me.columnEventInfoID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventInfoApproachRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventInfoApproachRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoApproachRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoLandDataTable
        Inherits System.Data.DataTable

        Private columnEventInfoID As System.Data.DataColumn
        Private columnEventName As System.Data.DataColumn
        Private columnEventType As System.Data.DataColumn
        Private columnLongName As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblEventInfoLand; the DataSet's InitVars finds it again by this name.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblEventInfoLand")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Example: a row made by tblEventInfoApproach cannot be added here; Rows.Add throws
        ''' ArgumentException because the row belongs to another table.
        ''' </summary>
        Public Sub AddtblEventInfoLandRow(ByVal row As tblEventInfoLandRow)
            ' The row must come from this table's NewRow; Rows.Add throws ConstraintException on
            ' a EventInfoID that is already present.
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblEventInfoLandDataTable = CType(MyBase.Clone, tblEventInfoLandDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventInfoLandDataTable
        End Function

        Friend Sub InitVars()
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnEventName = Me.Columns("EventName")
            Me.columnEventType = Me.Columns("EventType")
            Me.columnLongName = Me.Columns("LongName")
        End Sub

        ''' <summary>
        ''' Same columns, order and key as the other event tables.
        ''' </summary>
        Private Sub InitClass()
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            Me.columnEventName = New System.Data.DataColumn("EventName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventName)
            Me.columnEventType = New System.Data.DataColumn("EventType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventType)
            Me.columnLongName = New System.Data.DataColumn("LongName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLongName)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventInfoID}, True))
            Me.columnEventInfoID.AllowDBNull = False
            Me.columnEventInfoID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventInfoLandRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventInfoLandRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventInfoLandRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventAccDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Six column fields. EvenAccID is the key, and LogEventID and EventInfoID carry no
        ''' constraint in this table.
        ''' </summary>
        Private columnEvenAccID As System.Data.DataColumn
        Private columnLogEventID As System.Data.DataColumn
        Private columnEventInfoID As System.Data.DataColumn
        Private columnNumAcc As System.Data.DataColumn
        Private columnDayOrNt As System.Data.DataColumn
        Private columnSeat As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblEventAcc with six columns and the EvenAccID key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblEventAcc")
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblEventAccDataTable = CType(MyBase.Clone, tblEventAccDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventAccDataTable
        End Function

        Friend Sub InitVars()
            Me.columnEvenAccID = Me.Columns("EvenAccID")
            Me.columnLogEventID = Me.Columns("LogEventID")
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnNumAcc = Me.Columns("NumAcc")
            Me.columnDayOrNt = Me.Columns("DayOrNt")
            Me.columnSeat = Me.Columns("Seat")
        End Sub

        Private Sub InitClass()
            Me.columnEvenAccID = New System.Data.DataColumn("EvenAccID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEvenAccID)
            Me.columnLogEventID = New System.Data.DataColumn("LogEventID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLogEventID)
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            ' NumAcc and Seat are Int16, so each value must fit in -32768 to 32767; a larger value
            ' is rejected when stored.
            Me.columnNumAcc = New System.Data.DataColumn("NumAcc", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNumAcc)
            ' DayOrNt is Boolean, so it holds True, False or DBNull.
            Me.columnDayOrNt = New System.Data.DataColumn("DayOrNt", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDayOrNt)
            Me.columnSeat = New System.Data.DataColumn("Seat", GetType(System.Int16), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSeat)
            ' The key is EvenAccID alone, so several rows may share a LogEventID or an
            ' EventInfoID.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEvenAccID}, True))
            Me.columnEvenAccID.AllowDBNull = False
            Me.columnEvenAccID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventAccRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventAccRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventAccRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventTypeDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Two column fields: the key and the name.
        ''' </summary>
        Private columnEventTypeID As System.Data.DataColumn
        Private columnEventTypeName As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("tblEventType")
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblEventTypeDataTable = CType(MyBase.Clone, tblEventTypeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblEventTypeDataTable
        End Function

        Friend Sub InitVars()
            Me.columnEventTypeID = Me.Columns("EventTypeID")
            Me.columnEventTypeName = Me.Columns("EventTypeName")
        End Sub

        ''' <summary>
        ''' Creates EventTypeID at position 0 and EventTypeName at position 1, then makes
        ''' EventTypeID the primary key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnEventTypeID = New System.Data.DataColumn("EventTypeID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventTypeID)
            Me.columnEventTypeName = New System.Data.DataColumn("EventTypeName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventTypeName)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnEventTypeID}, True))
            Me.columnEventTypeID.AllowDBNull = False
            Me.columnEventTypeID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblEventTypeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblEventTypeRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblEventTypeRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblOPRDataDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Four column fields. OPRInfoID is the key, and EventID has no constraint here.
        ''' </summary>
        Private columnOPRInfoID As System.Data.DataColumn
        Private columnEventID As System.Data.DataColumn
        Private columndblPAX As System.Data.DataColumn
        Private columndblCargo As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("tblOPRData")
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblOPRDataDataTable = CType(MyBase.Clone, tblOPRDataDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblOPRDataDataTable
        End Function

        Friend Sub InitVars()
            Me.columnOPRInfoID = Me.Columns("OPRInfoID")
            Me.columnEventID = Me.Columns("EventID")
            Me.columndblPAX = Me.Columns("dblPAX")
            Me.columndblCargo = Me.Columns("dblCargo")
        End Sub

        ''' <summary>
        ''' Columns go OPRInfoID, EventID, dblPAX, dblCargo at positions 0 to 3, all Int32.
        ''' </summary>
        Private Sub InitClass()
            Me.columnOPRInfoID = New System.Data.DataColumn("OPRInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnOPRInfoID)
            Me.columnEventID = New System.Data.DataColumn("EventID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventID)
            Me.columndblPAX = New System.Data.DataColumn("dblPAX", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblPAX)
            Me.columndblCargo = New System.Data.DataColumn("dblCargo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblCargo)
            ' OPRInfoID is the primary key, so two rows for the same EventID are allowed.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnOPRInfoID}, True))
            Me.columnOPRInfoID.AllowDBNull = False
            Me.columnOPRInfoID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblOPRDataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblOPRDataRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblOPRDataRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblAuxFLightTimeDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Fifteen column fields, one for each column InitClass adds.
        ''' </summary>
        Private columnAuxFlightTimeID As System.Data.DataColumn
        Private columnEventID As System.Data.DataColumn
        Private columndblCustom01 As System.Data.DataColumn
        Private columndblCustom02 As System.Data.DataColumn
        Private columndblDualReceived As System.Data.DataColumn
        Private columndblEvaluatorTime As System.Data.DataColumn
        Private columndblFormation As System.Data.DataColumn
        Private columndblIPTime As System.Data.DataColumn
        Private columndblOtherTime As System.Data.DataColumn
        Private columndblPrimaryTime As System.Data.DataColumn
        Private columndblSecondaryTime As System.Data.DataColumn
        Private columndblSimIFR As System.Data.DataColumn
        Private columndblSimular As System.Data.DataColumn
        Private columndblSolo As System.Data.DataColumn
        Private columndblXCountry As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblAuxFLightTime. The DataSet's InitVars looks the table up by this name,
        ''' spelled as written here, so the two must stay identical.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblAuxFLightTime")
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblAuxFLightTimeDataTable = CType(MyBase.Clone, tblAuxFLightTimeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblAuxFLightTimeDataTable
        End Function

        ''' <summary>
        ''' Each name must match InitClass exactly as written, or the field stays Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnAuxFlightTimeID = Me.Columns("AuxFlightTimeID")
            Me.columnEventID = Me.Columns("EventID")
            Me.columndblCustom01 = Me.Columns("dblCustom01")
            Me.columndblCustom02 = Me.Columns("dblCustom02")
            Me.columndblDualReceived = Me.Columns("dblDualReceived")
            Me.columndblEvaluatorTime = Me.Columns("dblEvaluatorTime")
            Me.columndblFormation = Me.Columns("dblFormation")
            Me.columndblIPTime = Me.Columns("dblIPTime")
            Me.columndblOtherTime = Me.Columns("dblOtherTime")
            Me.columndblPrimaryTime = Me.Columns("dblPrimaryTime")
            Me.columndblSecondaryTime = Me.Columns("dblSecondaryTime")
            Me.columndblSimIFR = Me.Columns("dblSimIFR")
            Me.columndblSimular = Me.Columns("dblSimular")
            Me.columndblSolo = Me.Columns("dblSolo")
            Me.columndblXCountry = Me.Columns("dblXCountry")
        End Sub

        ''' <summary>
        ''' Columns go AuxFlightTimeID at 0 and EventID at 1, then the thirteen dbl columns at 2 to
        ''' 14, all Int32.
        ''' </summary>
        Private Sub InitClass()
            Me.columnAuxFlightTimeID = New System.Data.DataColumn("AuxFlightTimeID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAuxFlightTimeID)
            Me.columnEventID = New System.Data.DataColumn("EventID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventID)
            Me.columndblCustom01 = New System.Data.DataColumn("dblCustom01", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblCustom01)
            Me.columndblCustom02 = New System.Data.DataColumn("dblCustom02", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblCustom02)
            Me.columndblDualReceived = New System.Data.DataColumn("dblDualReceived", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblDualReceived)
            Me.columndblEvaluatorTime = New System.Data.DataColumn("dblEvaluatorTime", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblEvaluatorTime)
            Me.columndblFormation = New System.Data.DataColumn("dblFormation", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblFormation)
            Me.columndblIPTime = New System.Data.DataColumn("dblIPTime", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblIPTime)
            Me.columndblOtherTime = New System.Data.DataColumn("dblOtherTime", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblOtherTime)
            Me.columndblPrimaryTime = New System.Data.DataColumn("dblPrimaryTime", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblPrimaryTime)
            Me.columndblSecondaryTime = New System.Data.DataColumn("dblSecondaryTime", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblSecondaryTime)
            Me.columndblSimIFR = New System.Data.DataColumn("dblSimIFR", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblSimIFR)
            Me.columndblSimular = New System.Data.DataColumn("dblSimular", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblSimular)
            Me.columndblSolo = New System.Data.DataColumn("dblSolo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblSolo)
            Me.columndblXCountry = New System.Data.DataColumn("dblXCountry", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndblXCountry)
            ' AuxFlightTimeID is the primary key, so EventID may repeat across rows.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnAuxFlightTimeID}, True))
            Me.columnAuxFlightTimeID.AllowDBNull = False
            Me.columnAuxFlightTimeID.Unique = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblAuxFLightTimeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblAuxFLightTimeRow)
        End Function
    End Class

    '''<summary>
    ''' Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblAuxFLightTimeRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ' Columns as in CREATE TABLE tblCurrencyInfo, which the row class above reads. adCurrencyInfo
    ' maps EventName, EventType and LongName, which that table lacks, but the adapter is never
    ' filled.
    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class tblCurrencyInfoDataTable
        Inherits System.Data.DataTable

        ''' <summary>
        ''' Nine column fields. The row class reads them through the Friend XxxColumn properties
        ''' below.
        ''' </summary>
        Private columnCurrencyInfoID As System.Data.DataColumn
        Private columnEventInfoID As System.Data.DataColumn
        Private columnintAcftType As System.Data.DataColumn
        Private columnNumOfPdsBasic As System.Data.DataColumn
        Private columnPeriodBasic As System.Data.DataColumn
        Private columnFreqBasic As System.Data.DataColumn
        Private columnNumOfPdsExtnd As System.Data.DataColumn
        Private columnPeriodExtended As System.Data.DataColumn
        Private columnFreqExtended As System.Data.DataColumn

        ''' <summary>
        ''' Creates tblCurrencyInfo with nine columns and the CurrencyInfoID key, so the typed row
        ''' accessors work on a new table.
        ''' </summary>
        Friend Sub New()
            MyBase.New("tblCurrencyInfo")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Friend accessors used by tblCurrencyInfoRow. Each returns the live DataColumn, or
        ''' Nothing if InitVars found no column of that name.
        ''' </summary>
        Friend ReadOnly Property CurrencyInfoIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnCurrencyInfoID
            End Get
        End Property

        Friend ReadOnly Property EventInfoIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnEventInfoID
            End Get
        End Property

        Friend ReadOnly Property intAcftTypeColumn() As System.Data.DataColumn
            Get
                Return Me.columnintAcftType
            End Get
        End Property

        Friend ReadOnly Property NumOfPdsBasicColumn() As System.Data.DataColumn
            Get
                Return Me.columnNumOfPdsBasic
            End Get
        End Property

        Friend ReadOnly Property PeriodBasicColumn() As System.Data.DataColumn
            Get
                Return Me.columnPeriodBasic
            End Get
        End Property

        Friend ReadOnly Property FreqBasicColumn() As System.Data.DataColumn
            Get
                Return Me.columnFreqBasic
            End Get
        End Property

        Friend ReadOnly Property NumOfPdsExtndColumn() As System.Data.DataColumn
            Get
                Return Me.columnNumOfPdsExtnd
            End Get
        End Property

        Friend ReadOnly Property PeriodExtendedColumn() As System.Data.DataColumn
            Get
                Return Me.columnPeriodExtended
            End Get
        End Property

        Friend ReadOnly Property FreqExtendedColumn() As System.Data.DataColumn
            Get
                Return Me.columnFreqExtended
            End Get
        End Property

        ''' <summary>
        ''' Same clone pattern: the schema is copied without rows, then InitVars binds the copy's
        ''' column fields so tblCurrencyInfoRow accessors on the copy find their columns.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As tblCurrencyInfoDataTable = CType(MyBase.Clone, tblCurrencyInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New tblCurrencyInfoDataTable
        End Function

        ''' <summary>
        ''' A mismatch between these names and InitClass leaves a field Nothing, and the matching
        ''' tblCurrencyInfoRow accessor then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCurrencyInfoID = Me.Columns("CurrencyInfoID")
            Me.columnEventInfoID = Me.Columns("EventInfoID")
            Me.columnintAcftType = Me.Columns("intAcftType")
            Me.columnNumOfPdsBasic = Me.Columns("NumOfPdsBasic")
            Me.columnPeriodBasic = Me.Columns("PeriodBasic")
            Me.columnFreqBasic = Me.Columns("FreqBasic")
            Me.columnNumOfPdsExtnd = Me.Columns("NumOfPdsExtnd")
            Me.columnPeriodExtended = Me.Columns("PeriodExtended")
            Me.columnFreqExtended = Me.Columns("FreqExtended")
        End Sub

        ''' <summary>
        ''' Column positions follow the Add order: CurrencyInfoID 0, EventInfoID 1, intAcftType 2,
        ''' NumOfPdsBasic 3, PeriodBasic 4, FreqBasic 5, NumOfPdsExtnd 6, PeriodExtended 7,
        ''' FreqExtended 8.
        ''' </summary>
        Private Sub InitClass()
            Me.columnCurrencyInfoID = New System.Data.DataColumn("CurrencyInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCurrencyInfoID)
            Me.columnEventInfoID = New System.Data.DataColumn("EventInfoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEventInfoID)
            Me.columnintAcftType = New System.Data.DataColumn("intAcftType", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnintAcftType)
            Me.columnNumOfPdsBasic = New System.Data.DataColumn("NumOfPdsBasic", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNumOfPdsBasic)
            Me.columnPeriodBasic = New System.Data.DataColumn("PeriodBasic", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPeriodBasic)
            Me.columnFreqBasic = New System.Data.DataColumn("FreqBasic", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFreqBasic)
            Me.columnNumOfPdsExtnd = New System.Data.DataColumn("NumOfPdsExtnd", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNumOfPdsExtnd)
            Me.columnPeriodExtended = New System.Data.DataColumn("PeriodExtended", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPeriodExtended)
            Me.columnFreqExtended = New System.Data.DataColumn("FreqExtended", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFreqExtended)
            ' Makes CurrencyInfoID the primary key, which is why the row's CurrencyInfoID setter
            ' can throw ConstraintException on a duplicate.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnCurrencyInfoID}, True))
            Me.columnCurrencyInfoID.AllowDBNull = False
            Me.columnCurrencyInfoID.Unique = True
        End Sub

        ''' <summary>
        ''' Every row of this table is built here, and the row's constructor caches this table for
        ''' the typed accessors.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New tblCurrencyInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(tblCurrencyInfoRow)
        End Function
    End Class
End Class
