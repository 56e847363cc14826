' Declares the controls and per-form state of a Windows Forms dialog whose labels, check boxes,
' combo boxes, up-down counters, date pickers, tab pages and Resco DetailView grids are held in
' WithEvents fields. The constructor builds the controls through InitializeComponent. Dispose
' tears down the component container before handing off to the base Form. The remaining private
' fields are the form's own state: an array of PeriodInfo, the last chosen radio button, the
' current data view and a setup flag.
Option Explicit On 

Imports QuabeTor.DataClasses
Partial Public Class frmTotals
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents so that any method with a Handles clause naming the
    ''' field is wired to whatever control is assigned to it. Every one of these fields stays
    ''' Nothing until the constructor's InitializeComponent call sets it.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCmd As System.Windows.Forms.ComboBox
    Friend WithEvents chkCommand As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkAllAcft As System.Windows.Forms.CheckBox
    Friend WithEvents txtUser4 As System.Windows.Forms.TextBox
    Friend WithEvents txtUser3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtUser2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUser1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents tbATP As System.Windows.Forms.TabPage
    ''' <summary>
    ''' DetailView comes from the Resco controls library rather than System.Windows.Forms, so the
    ''' form depends on that assembly being referenced.
    ''' </summary>
    Friend WithEvents dtv121 As Resco.Controls.DetailView
    Friend WithEvents gb121 As System.Windows.Forms.GroupBox
    Friend WithEvents gbMil As System.Windows.Forms.GroupBox
    Friend WithEvents gbUser As System.Windows.Forms.GroupBox
    Friend WithEvents dtvMil As Resco.Controls.DetailView
    Friend WithEvents dtvUser As Resco.Controls.DetailView
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents pnlRuleEdit As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtHours4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHours3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHours2 As System.Windows.Forms.TextBox
    Friend WithEvents gbUTC As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents gbDates As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtHours1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtMil4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMil3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkFormat As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdo1212 As System.Windows.Forms.RadioButton
    Friend WithEvents chkZOnNew121 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rdo1214 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo1213 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo1211 As System.Windows.Forms.RadioButton
    Friend WithEvents cboPeriod121 As System.Windows.Forms.ComboBox
    Friend WithEvents txtMil2 As System.Windows.Forms.TextBox
    Friend WithEvents udPNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents gbPeriodInfo As System.Windows.Forms.GroupBox
    Friend WithEvents pnlLimits As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents udLimits1 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can read and change
    ''' these controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents udLimits2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents udLimits3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents udLimits4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbLimits As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMil1 As System.Windows.Forms.TextBox
    Friend WithEvents tbTotals As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gbSubTotals As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents dtvOPR As Resco.Controls.DetailView
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents dtv781 As Resco.Controls.DetailView
    Friend WithEvents chkOnlyDeadhead As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseDeadhead As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseMilTime As System.Windows.Forms.CheckBox
    Friend WithEvents txtBlockTotals As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents dtvATPRemaing As Resco.Controls.DetailView
    Friend WithEvents dtvATP As Resco.Controls.DetailView
    Friend WithEvents txtSortieTotals As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAcftTotals As System.Windows.Forms.TextBox
    Friend WithEvents chkIncDates As System.Windows.Forms.CheckBox
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtvSubTotals As Resco.Controls.DetailView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnSubTotals As System.Windows.Forms.Button
    Friend WithEvents chkMilDeadHead As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlyMil As System.Windows.Forms.CheckBox
    Friend WithEvents chkMilOnlyCivil As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserOnlyMil As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserOnlyDeadHead As System.Windows.Forms.CheckBox
    Friend WithEvents chkMilOnlyDeadHead As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserIncMil As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserIncDeadHead As System.Windows.Forms.CheckBox
    Friend WithEvents chkMilCivil As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The bound 11 is the upper index, not a count, so the array has twelve elements, 0 through
    ''' 11. Each element holds PeriodInfo's default value until it is assigned.
    ''' </summary>
    Private m_P(11) As PeriodInfo
    ''' <summary>
    ''' Field initializers run before the constructor body calls InitializeComponent. This line
    ''' therefore copies whatever rdo1211 holds at that moment, not the radio button created later.
    ''' </summary>
    Private lastOpt As RadioButton = rdo1211
    ''' <summary>
    ''' There is no initializer, so this field holds myDataView's default value until something
    ''' assigns a view to it.
    ''' </summary>
    Private curDataView As myDataView

    ''' <summary>
    ''' Starts True when the form is constructed, so any code that tests it treats the form as still
    ''' being set up until the flag is set to False.
    ''' </summary>
    Private bSettingUp As Boolean = True

    ''' <summary>
    ''' Container that designer-built components can be registered with; Dispose releases it
    ''' together with everything it holds.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' All field initializers above have already run by the time InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call passes True and releases managed resources. When the
        ' finalizer calls Dispose(False), the container is skipped and only the base cleanup runs.
        If disposing Then
            ' The container is only disposed when it exists, so a form without registered
            ' components does not fail here.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called on both the explicit and finalizer paths, so the base Form always runs its own
        ' cleanup after the container is handled.
        MyBase.Dispose(disposing)
    End Sub

End Class
