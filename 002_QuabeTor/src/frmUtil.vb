' Holds the control fields of a tabbed Windows Forms dialog: one tab control with four tab pages,
' plus group boxes, panels, labels, text boxes, list boxes, check boxes, radio buttons, combo
' boxes, a date picker and buttons. Every field is declared Friend WithEvents, so any handler in
' the partial class with a Handles clause on one of these names is attached when the field is
' assigned. All fields start as Nothing, so code that uses them must run only after they have been
' created and assigned.
Partial Public Class frmUtil
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The only field typed as a container interface rather than a concrete Windows Forms type, and
    ''' the only one without WithEvents.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbInitialTimes As System.Windows.Forms.TabPage
    Friend WithEvents tbAirport As System.Windows.Forms.TabPage
    Friend WithEvents tbAcft As System.Windows.Forms.TabPage
    Friend WithEvents tbDelete As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Despite sharing the tb prefix with the four tab pages, this is the TabControl that hosts
    ''' them, so go by type rather than prefix.
    ''' </summary>
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A ToolTip is a component, not a control, so it sits on no page and only supplies hover text
    ''' for controls it is set on.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive, so moving one to another
    ''' container changes its grouping.
    ''' </summary>
    Friend WithEvents rbAcft As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLatLong As System.Windows.Forms.TextBox
    Friend WithEvents btnAddICAO As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtShortName As System.Windows.Forms.TextBox
    Friend WithEvents txtMaker As System.Windows.Forms.TextBox
    Friend WithEvents txtLongName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbAirports As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cb10 As System.Windows.Forms.CheckBox
    Friend WithEvents rbEvents As System.Windows.Forms.RadioButton
    Friend WithEvents cb9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents chkRotor As System.Windows.Forms.CheckBox
    Friend WithEvents cb8 As System.Windows.Forms.CheckBox
    Friend WithEvents btnAddAcft As System.Windows.Forms.Button
    Friend WithEvents txtICAOName As System.Windows.Forms.TextBox
    Friend WithEvents cb7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHeavy As System.Windows.Forms.CheckBox
    Friend WithEvents cb6 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The ErrorProvider shows an icon beside whichever control its SetError call names.
    ''' </summary>
    Friend WithEvents ep1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtAirportName As System.Windows.Forms.TextBox
    Friend WithEvents chkMulti As System.Windows.Forms.CheckBox
    Friend WithEvents cb5 As System.Windows.Forms.CheckBox
    Friend WithEvents lbICAO As System.Windows.Forms.ListBox
    Friend WithEvents lbAcft As System.Windows.Forms.ListBox
    Friend WithEvents chkTurbine As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cb4 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A DateTimePicker's Value always holds a DateTime, so it has no empty state.
    ''' </summary>
    Friend WithEvents dtpICAOLast As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' In a CheckedListBox, checked items, read through CheckedItems, are tracked separately from
    ''' the selected item.
    ''' </summary>
    Friend WithEvents clbDelete As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkHP As System.Windows.Forms.CheckBox
    Friend WithEvents chkTP As System.Windows.Forms.CheckBox
    Friend WithEvents cb3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRetract As System.Windows.Forms.CheckBox
    Friend WithEvents chkMil As System.Windows.Forms.CheckBox
    Friend WithEvents chkFighter As System.Windows.Forms.CheckBox
    Friend WithEvents cboSeat As System.Windows.Forms.ComboBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlPIC As System.Windows.Forms.Panel
    Friend WithEvents gbPIC As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
#End Region

End Class
