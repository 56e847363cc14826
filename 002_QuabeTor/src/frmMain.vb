Option Strict On
Imports ADODB
Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  ''' <summary>
  ''' Friend WithEvents lets any method with a Handles clause on this field receive its events.
  ''' Assigning a new instance to the field unhooks those handlers from the old control and hooks
  ''' them to the new one. Setting it to Nothing leaves them detached.
  ''' </summary>
  Friend WithEvents cboSeat As System.Windows.Forms.ComboBox
  Friend WithEvents lblTime As System.Windows.Forms.Label
  ''' <summary>
  ''' A Windows Forms timer raises Tick on the UI thread, so its handler may touch controls
  ''' directly. A long handler stalls the form, and ticks do not pile up while it runs.
  ''' </summary>
  Friend WithEvents Timer2 As System.Windows.Forms.Timer
  ''' <summary>
  ''' The WithEvents rule given for cboSeat holds for every TextBoxTime field on this form, so
  ''' replacing one of these instances moves its Handles-clause handlers to the replacement.
  ''' </summary>
  Friend WithEvents tbtCrewDay As TextBoxTime.TextBoxTime
  Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
  ''' <summary>
  ''' A ToolBarButton raises no Click event of its own. A press is reported by the owning ToolBar's
  ''' ButtonClick event, where e.Button identifies which button was hit, so a handler must compare
  ''' against fields such as this one.
  ''' </summary>
  Friend WithEvents btnCrewDuty As System.Windows.Forms.ToolBarButton
  ''' <summary>
  ''' Value is a Decimal kept within Minimum and Maximum. Setting it in code outside that range
  ''' throws ArgumentOutOfRangeException instead of clamping, so convert and range-check before
  ''' assigning.
  ''' </summary>
  Friend WithEvents nPax As System.Windows.Forms.NumericUpDown
  Friend WithEvents btnSearch As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnTotals As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  ''' <summary>
  ''' ShowDialog returns a DialogResult, and SelectedPath holds a meaningful choice only when that
  ''' result is OK. A cancelled dialog keeps whatever path it held before.
  ''' </summary>
  Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents Label1 As System.Windows.Forms.Label
  ''' <summary>
  ''' OleDb commands use positional ? placeholders. Parameters bind in the order they were added to
  ''' the Parameters collection, not by name, so adding or reordering a parameter has to match the
  ''' order of the placeholders in the command text.
  ''' </summary>
  Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
  ''' <summary>
  ''' Typed DataSet whose rows track their RowState (Added, Modified, Deleted, Unchanged) from Fill
  ''' until an adapter's Update writes them back and accepts the changes.
  ''' </summary>
  Friend WithEvents objdsNORTENEX As QuabeTor.dsNORTENEX
  ''' <summary>
  ''' Commands run directly through ExecuteReader or ExecuteNonQuery need this connection open
  ''' first. Only the data adapters open and close it for themselves.
  ''' </summary>
  Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
  Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
  ''' <summary>
  ''' Separate typed DataSet from objdsNORTENEX. A DataRelation cannot link tables held in two
  ''' different DataSets, so rows here cannot be related to rows there.
  ''' </summary>
  Friend WithEvents DsTotals1 As QuabeTor.dsTotals
  Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
  ''' <summary>
  ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so code reading the
  ''' selection must test for that case before using it.
  ''' </summary>
  Friend WithEvents cboCommand As System.Windows.Forms.ComboBox
  ''' <summary>
  ''' A MainMenu attaches to the form through its Menu property. Its MenuItems raise Popup just
  ''' before their child items are shown, which is the point at which Enabled or Checked can still
  ''' be adjusted.
  ''' </summary>
  Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
  Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
  Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
  Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
  Friend WithEvents lblNavLocation As System.Windows.Forms.Label
  ''' <summary>
  ''' Toolbar buttons pick their images by ImageIndex into this list. An index of -1, or one past
  ''' the last image, draws no image, so reordering the list shifts which picture every button
  ''' shows.
  ''' </summary>
  Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
  ''' <summary>
  ''' Fill appends rows to an existing table and does not clear it first. On a table with a primary
  ''' key, matching rows are merged; without one, refilling without calling Clear duplicates every
  ''' row.
  ''' </summary>
  Friend WithEvents adCurrencyInfo As System.Data.OleDb.OleDbDataAdapter
  ''' <summary>
  ''' One ToolTip serves many controls, each given its own text through SetToolTip. Passing Nothing
  ''' or an empty string removes that control's tip.
  ''' </summary>
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents adEventAcc As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
  Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
  Friend WithEvents adEventType As System.Data.OleDb.OleDbDataAdapter
  ''' <summary>
  ''' OleDbDataAdapter.Fill and Update open a closed connection and close it again afterwards. If
  ''' the connection is already open they leave it open, and the caller must close it.
  ''' </summary>
  Friend WithEvents adFlightLog As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents adICAO As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents adOPR As System.Data.OleDb.OleDbDataAdapter
  ''' <summary>
  ''' Text and keywords are registered per control with SetHelpString or SetHelpKeyword, and appear
  ''' when F1 is pressed while that control has focus.
  ''' </summary>
  Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
  Friend WithEvents adICAO_1 As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
  Friend WithEvents adInfoTakeOff As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents TextBoxTime15 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime14 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime13 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime12 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime11 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime10 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime9 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime8 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime7 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime6 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime5 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime4 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime3 As TextBoxTime.TextBoxTime
  Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
  Friend WithEvents TextBoxTime2 As TextBoxTime.TextBoxTime
  Friend WithEvents TextBoxTime1 As TextBoxTime.TextBoxTime
  Friend WithEvents txtIn As TextBoxTime.TextBoxTime
  Friend WithEvents adInfoInflight As System.Data.OleDb.OleDbDataAdapter
  ''' <summary>
  ''' FileName is meaningful only after ShowDialog returns OK. On Cancel it keeps its previous
  ''' value.
  ''' </summary>
  Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
  Friend WithEvents adInfoApproach As System.Data.OleDb.OleDbDataAdapter
  ''' <summary>
  ''' The Text property is displayed only while ShowPanels is False. With panels shown, each
  ''' StatusBarPanel's Text has to be set instead.
  ''' </summary>
  Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
  Friend WithEvents txtOn As TextBoxTime.TextBoxTime
  Friend WithEvents txtOff As TextBoxTime.TextBoxTime
  Friend WithEvents adInfoLand As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents txtOut As TextBoxTime.TextBoxTime
  ''' <summary>
  ''' The ToolBar's ButtonClick event is the single entry point for every button it owns, as
  ''' described for btnCrewDuty.
  ''' </summary>
  Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
  Friend WithEvents tbtBlock As TextBoxTime.TextBoxTime
  ''' <summary>
  ''' The delete, update and insert commands are what an adapter's Update runs: insert for Added
  ''' rows, update for Modified rows, delete for Deleted rows. Each row that succeeds has its
  ''' changes accepted. An update or delete that affects zero rows raises DBConcurrencyException
  ''' unless ContinueUpdateOnError is set.
  ''' </summary>
  Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
  ''' <summary>
  ''' The same Decimal Value and range rule as nPax applies here.
  ''' </summary>
  Friend WithEvents udSplitCount As System.Windows.Forms.NumericUpDown
  Friend WithEvents btnPSO As System.Windows.Forms.Button
  Friend WithEvents btnPO As System.Windows.Forms.Button
  Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
  Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnOpen As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
  Friend WithEvents sep1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnPaste As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnCopy As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnCut As System.Windows.Forms.ToolBarButton
  ''' <summary>
  ''' This second toolbar reports its buttons through its own ButtonClick event, separate from
  ''' ToolBar1's, so each toolbar needs its own handler.
  ''' </summary>
  Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
  Friend WithEvents mnuSelectPaste As System.Windows.Forms.MenuItem
  Friend WithEvents mnuSelectCopy As System.Windows.Forms.MenuItem
  Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
  Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
  Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
  Friend WithEvents lblFlight As System.Windows.Forms.Label
  Friend WithEvents txtUTC As System.Windows.Forms.TextBox
  Friend WithEvents lblNotes As System.Windows.Forms.Label
  ''' <summary>
  ''' The same UI-thread rule applies as for Timer2.
  ''' </summary>
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents lblCrew As System.Windows.Forms.Label
  Friend WithEvents lblOut As System.Windows.Forms.Label
  Friend WithEvents lblOff As System.Windows.Forms.Label
  Friend WithEvents lblOn As System.Windows.Forms.Label
  Friend WithEvents lblIn As System.Windows.Forms.Label
  ''' <summary>
  ''' SetError with a non-empty message shows an icon and tooltip beside the given control. Passing
  ''' an empty string clears it, and each control keeps its own error text independently.
  ''' </summary>
  Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
  Friend WithEvents btnRestoreAux As System.Windows.Forms.Button
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents cmdEditFlightTimeInfo As System.Windows.Forms.Button
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
  Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  ''' <summary>
  ''' Column headers such as ColumnHeader1 and ColumnHeader3 appear only when View is Details. Each
  ''' item's SubItems line up with those columns in order, with the item's own text as the first
  ''' column.
  ''' </summary>
  Friend WithEvents ListView1 As System.Windows.Forms.ListView
  Friend WithEvents pnlButtonName As System.Windows.Forms.Panel
  Friend WithEvents btnFirst As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnBack As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnGoto As System.Windows.Forms.ToolBarButton
  Friend WithEvents btnNext As System.Windows.Forms.ToolBarButton
  Friend WithEvents pnlCustomButton As System.Windows.Forms.Panel
  ''' <summary>
  ''' Hiding or moving a panel hides or moves all its child controls. While the panel is hidden, a
  ''' child's Visible property reads False even if it was set True.
  ''' </summary>
  Friend WithEvents pnlAux As System.Windows.Forms.Panel
  Friend WithEvents btnLast1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
  Friend WithEvents btnAdd1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
  Friend WithEvents pnlMain As System.Windows.Forms.Panel
  Friend WithEvents btnDelete1 As System.Windows.Forms.ToolBarButton
  Friend WithEvents cboLand As System.Windows.Forms.ComboBox
  Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
  Friend WithEvents cboApproach As System.Windows.Forms.ComboBox
  Friend WithEvents Button8 As System.Windows.Forms.Button
  Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
  Friend WithEvents cboInflight As System.Windows.Forms.ComboBox
  Friend WithEvents cboTakeOff As System.Windows.Forms.ComboBox
  ''' <summary>
  ''' MaxLength limits only what the user types. Text assigned in code may be longer.
  ''' </summary>
  Friend WithEvents txtNotes As System.Windows.Forms.TextBox
  Friend WithEvents txtCrew As System.Windows.Forms.TextBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  ''' <summary>
  ''' With the DropDown style the Text can hold a value that is not in Items. In that case
  ''' SelectedIndex stays -1, so reading SelectedItem alone can miss what was entered.
  ''' </summary>
  Friend WithEvents cboTail As System.Windows.Forms.ComboBox
  Friend WithEvents txtFlightNumber As System.Windows.Forms.TextBox
  Friend WithEvents Button9 As System.Windows.Forms.Button
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents cboFrom As System.Windows.Forms.ComboBox
  Friend WithEvents cboType As System.Windows.Forms.ComboBox
  Friend WithEvents cboTo As System.Windows.Forms.ComboBox
  Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
  ''' <summary>
  ''' Value carries a time of day as well as the date. Compare through Value.Date when matching
  ''' date-only values, or equal dates can test unequal.
  ''' </summary>
  Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
  Friend WithEvents PicControl1 As PICControlStep1.PICControl
  Friend WithEvents txtFlight As System.Windows.Forms.TextBox
  Friend WithEvents txtBlock As System.Windows.Forms.TextBox
  Friend WithEvents Button10 As System.Windows.Forms.Button
  Friend WithEvents cmdLandPlus As System.Windows.Forms.Button
  Friend WithEvents cmdAppPlus As System.Windows.Forms.Button
  Friend WithEvents cmdInFltEventPlus As System.Windows.Forms.Button
  Friend WithEvents cmdTOPlus As System.Windows.Forms.Button
  Friend WithEvents cmdEventMinus As System.Windows.Forms.Button
  Friend WithEvents btnSeat As System.Windows.Forms.Button
  Friend WithEvents btnDayNight As System.Windows.Forms.Button
  Friend WithEvents txtEventID As System.Windows.Forms.TextBox
  ''' <summary>
  ''' Assigning a new Image does not dispose the previous one. Any image created for this box must
  ''' be disposed by whoever replaces it.
  ''' </summary>
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Button3 As System.Windows.Forms.Button
  Friend WithEvents Button4 As System.Windows.Forms.Button
  Friend WithEvents Button5 As System.Windows.Forms.Button
  Friend WithEvents Button11 As System.Windows.Forms.Button
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  ''' <summary>
  ''' Update rules noted at OleDbDeleteCommand3 apply to this adapter as well. Fill returns the
  ''' number of rows added, which is 0 for an empty result rather than an error.
  ''' </summary>
  Friend WithEvents adAuxTime As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents objdsLogBook As QuabeTor.dsLogBook
  Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
  ''' <summary>
  ''' Public event with the ValidateAcftEventHandler signature. Handlers run synchronously, in the
  ''' order they were attached, on the thread that raises it.
  ''' </summary>
  Public Event ValidateAcft As ValidateAcftEventHandler
  ''' <summary>
  ''' The delegate has the same (sender, EventArgs) shape as System.EventHandler. RaiseEvent
  ''' ValidateAcft does nothing when no handler is attached, so no Nothing check is required before
  ''' raising it.
  ''' </summary>
  Public Delegate Sub ValidateAcftEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
  Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
  Friend WithEvents Button12 As System.Windows.Forms.Button
  Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
  Friend WithEvents Button13 As System.Windows.Forms.Button
  Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
  Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
  Friend WithEvents adAcftType As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
  Friend WithEvents Button14 As System.Windows.Forms.Button
  Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
  Friend WithEvents txtCargo As System.Windows.Forms.TextBox
  Friend WithEvents Button7 As System.Windows.Forms.Button
  Friend WithEvents Button6 As System.Windows.Forms.Button
  ''' <summary>
  ''' Like the other Button fields, a Click handler bound through Handles stays attached only as
  ''' long as this field refers to the same instance.
  ''' </summary>
  Friend WithEvents Button15 As System.Windows.Forms.Button

  ''' <summary>
  ''' Components added to this container are disposed when it is disposed.
  ''' </summary>
  Private components As System.ComponentModel.IContainer

#End Region

#Region " Upgrade Support "
  ''' <summary>
  ''' Shared, so one value serves every frmMain in the process rather than each instance holding its
  ''' own; it stays Nothing until something assigns it.
  ''' </summary>
  Private Shared m_vb6FormDefInstance As frmMain
  ''' <summary>
  ''' Also Shared and starts False; any instance that sets it changes it for all instances.
  ''' </summary>
  Private Shared m_InitializingDefInstance As Boolean
#End Region

  ''' <summary>
  ''' Starts as Nothing, not an empty string. VB's = treats Nothing and "" as equal, but calling a
  ''' member such as Length on it throws NullReferenceException.
  ''' </summary>
  Private m_TypeTemp As String

  ''' <summary>
  ''' Used to change the Sub-Category Display.
  ''' This is used to determine which Sub-Cat has to be
  ''' displayed.
  ''' </summary>
  ''' <remarks></remarks>
  Private m_subCatDisp As SubCatDsply

  ''' <summary>
  ''' With no explicit values, HoursTenths is 0 and HHHmmm is 1. Because m_subCatDisp starts at 0,
  ''' the display format is HoursTenths until SubCatDisplayFormat is assigned.
  ''' </summary>
  Public Enum SubCatDsply
    HoursTenths
    HHHmmm
  End Enum

  ''' <summary>
  ''' The setter stores any value without checking it, so an integer cast to SubCatDsply, for
  ''' example CType(5, SubCatDsply), is kept even though it matches neither member. Code that
  ''' selects a format from this value must handle an unmatched case.
  ''' </summary>
  Public Property SubCatDisplayFormat() As SubCatDsply
    Get
      Return m_subCatDisp
    End Get
    Set(ByVal Value As SubCatDsply)
      ' No event is raised here. Anything showing sub-category values in the old format has to be
      ' refreshed by the caller after the format changes.
      m_subCatDisp = Value
    End Set
  End Property

  ''' <summary>
  ''' Public field with no validation, so any caller may set it, including a negative value. It
  ''' starts at 0 until assigned.
  ''' </summary>
  Public intFDPMinutes As Integer

End Class
