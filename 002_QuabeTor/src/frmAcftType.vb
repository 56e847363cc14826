' Collects one aircraft type's details on a form and saves them as a new record. Each text box and
' check box handler copies its control's value into a private field exposed through a public
' property. Some boxes set others: Heavy and Fighter check several related boxes, while turbine
' and turboprop clear each other. The save click reads the controls directly, builds a
' DataClasses.AcftType and passes it to AddNewAcftInfo, whose result becomes ValidAcft. A
' successful save hides the form and raises DoneWithAcftEdit; a failed one keeps the form open on
' the short name.
Option Explicit On 
Option Strict On

Public Class frmAcftType
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Raised from the save click only when AddNewAcftInfo succeeds, after the form is already
    ''' hidden; the arguments are the form and the click's event data.
    ''' </summary>
    Public Event DoneWithAcftEdit(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private m_ShortName As String
    Private m_Maker As String
    Private m_LongName As String
    Private m_Heavy As Boolean
    Private m_MEngine As Boolean
    Private m_Turbine As Boolean
    Private m_HiPerf As Boolean
    Private m_Turbo As Boolean
    Private m_Retract As Boolean
    Private m_Mil As Boolean
    Private m_Fighter As Boolean
    Private m_Rotor As Boolean
    ''' <summary>
    ''' Held as a plain integer; the Seat property converts it to and from SeatConfig.
    ''' </summary>
    Private m_Seat As Integer
    ''' <summary>
    ''' Stays False until a save is attempted; the save click overwrites it with AddNewAcftInfo's
    ''' result.
    ''' </summary>
    Private m_ValidAcft As Boolean = False

    ''' <summary>
    ''' Seat casts the combo box's selected index straight to this enum, so the box's items must sit
    ''' in this order: index 0 left-right, 1 front-back, 2 single seat.
    ''' </summary>
    Public Enum SeatConfig
        LeftRight = 0
        FrontBack = 1
        SingleSeat = 2
    End Enum
    Public Property ShortName() As String
        Get
            Return m_ShortName
        End Get
        Set(ByVal Value As String)
            m_ShortName = Value
        End Set
    End Property

    Public Property Maker() As String
        Get
            Return m_Maker
        End Get
        Set(ByVal Value As String)
            m_Maker = Value
        End Set
    End Property

    Public Property LongName() As String
        Get
            Return m_LongName
        End Get
        Set(ByVal Value As String)
            m_LongName = Value
        End Set
    End Property

    Public Property Heavy() As Boolean
        Get
            Return m_Heavy
        End Get
        Set(ByVal Value As Boolean)
            m_Heavy = Value
        End Set
    End Property

    Public Property MEngine() As Boolean
        Get
            Return m_MEngine
        End Get
        Set(ByVal Value As Boolean)
            m_MEngine = Value
        End Set
    End Property

    Public Property Turbine() As Boolean
        Get
            Return m_Turbine
        End Get
        Set(ByVal Value As Boolean)
            m_Turbine = Value
        End Set
    End Property

    Public Property HiPerf() As Boolean
        Get
            Return m_HiPerf
        End Get
        Set(ByVal Value As Boolean)
            m_HiPerf = Value
        End Set
    End Property

    Public Property Turbo() As Boolean
        Get
            Return m_Turbo
        End Get
        Set(ByVal Value As Boolean)
            m_Turbo = Value
        End Set
    End Property

    Public Property Retract() As Boolean
        Get
            Return m_Retract
        End Get
        Set(ByVal Value As Boolean)
            m_Retract = Value
        End Set
    End Property

    Public Property Mil() As Boolean
        Get
            Return m_Mil
        End Get
        Set(ByVal Value As Boolean)
            m_Mil = Value
        End Set
    End Property
    Public Property Fighter() As Boolean
        Get
            Return m_Fighter
        End Get
        Set(ByVal Value As Boolean)
            m_Fighter = Value
        End Set
    End Property

    Public Property Rotor() As Boolean
        Get
            Return m_Rotor
        End Get
        Set(ByVal Value As Boolean)
            m_Rotor = Value
        End Set
    End Property

    Public Property Seat() As SeatConfig
        Get
            Return CType(m_Seat, SeatConfig)
        End Get
        Set(ByVal Value As SeatConfig)
            ' Option Strict accepts this assignment because an enum widens to its underlying
            ' Integer.
            m_Seat = Value
        End Set
    End Property

    Public Property ValidAcft() As Boolean
        Get
            Return m_ValidAcft
        End Get
        Set(ByVal Value As Boolean)
            m_ValidAcft = Value
        End Set
    End Property

    ''' <summary>
    ''' Writing True resets the long name, maker, every check box and the seat choice; the short
    ''' name box is left as is, and writing False does nothing. Each reset fires that control's
    ''' change handler, so the backing fields follow. Unchecking never starts the Heavy or Fighter
    ''' cascades, because those act only on a checked box.
    ''' </summary>
    Public WriteOnly Property ClearForm() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                txtLongName.Text = ""
                chkFighter.Checked = False
                chkHeavy.Checked = False
                chkHP.Checked = False
                chkMil.Checked = False
                chkMulti.Checked = False
                chkRetract.Checked = False
                chkRotor.Checked = False
                chkTP.Checked = False
                chkTurbine.Checked = False
                txtMaker.Text = ""
                cboSeat.SelectedIndex = DataClasses.AcftType.StCfg.SingleSeat
            End If
        End Set
    End Property

    ''' <summary>
    ''' AddNewAcftInfo doubles the quotes for its SQL itself, so the text is kept as typed.
    ''' </summary>
    Private Function HandleQuote(ByVal strText As String) As String
        Return strText
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim tmpAcft As New DataClasses.AcftType

        ' The short name is trimmed and then upper-cased, so typing " c172 " yields "C172"; maker
        ' and long name are only trimmed. Values come from the controls, not from the mirrored
        ' fields.
        tmpAcft.Name = HandleQuote(UCase(Trim(MakeString((txtShortName.Text)))))
        tmpAcft.Maker = HandleQuote(Trim(MakeString(txtMaker.Text)))
        tmpAcft.LongName = HandleQuote(Trim(MakeString(txtLongName.Text)))
        tmpAcft.Heavy = chkHeavy.Checked
        tmpAcft.bTurboProp = chkTP.Checked
        tmpAcft.bMultiEngine = chkMulti.Checked
        tmpAcft.Retractable = chkRetract.Checked
        tmpAcft.bTurbine = chkTurbine.Checked
        tmpAcft.Military = chkMil.Checked
        tmpAcft.HiPerf = chkHP.Checked
        tmpAcft.FighterTrainer = chkFighter.Checked
        ' Like Seat, this cast relies on the combo box's item order matching the StCfg numbering.
        tmpAcft.SeatConfig = CType(cboSeat.SelectedIndex, DataClasses.AcftType.StCfg)
        ' The result decides both ValidAcft and which branch runs below.
        ValidAcft = AddNewAcftInfo(tmpAcft)
        If ValidAcft Then
            ' The form is hidden before the event is raised, so a handler runs with the form
            ' already invisible.
            Me.Visible = False
            RaiseEvent DoneWithAcftEdit(Me, e)
        Else
            Beep()
            txtShortName.Focus()
            ' The box is refilled with the normalized name, which fires its TextChanged handler
            ' and updates ShortName. The whole text is then selected so the next keystrokes
            ' replace it.
            txtShortName.Text = UCase(tmpAcft.Name)
            txtShortName.SelectAll()
            Exit Sub
        End If
    End Sub

    Private Sub frmAcftType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index fires SelectedIndexChanged, which sets Seat. The default here is
        ' left-right, while ClearForm picks single seat.
        cboSeat.SelectedIndex = DataClasses.AcftType.StCfg.LeftRight
        Me.Visible = True
        txtShortName.Focus()
    End Sub

    Private Sub txtShortName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShortName.TextChanged
        ShortName = txtShortName.Text
    End Sub

    Private Sub txtMaker_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaker.TextChanged
        Maker = txtMaker.Text
    End Sub

    Private Sub txtLongName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLongName.TextChanged
        LongName = txtLongName.Text
    End Sub

    Private Sub chkHeavy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHeavy.CheckedChanged
        Heavy = chkHeavy.Checked
        ' Checking Heavy also checks retractable, multi-engine and high performance, and each of
        ' those runs its own handler to update its field. Unchecking Heavy leaves those boxes
        ' alone.
        If Heavy Then
            chkRetract.Checked = True
            chkMulti.Checked = True
            chkHP.Checked = True
        End If

    End Sub

    Private Sub chkMulti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMulti.CheckedChanged
        MEngine = chkMulti.Checked
    End Sub

    ''' <summary>
    ''' Turbine and turboprop exclude each other. Checking this box clears the
    ''' turboprop box.
    ''' </summary>
    Private Sub chkTurbine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTurbine.CheckedChanged
        Turbine = chkTurbine.Checked
        ' Setting chkTP to False runs its handler, which sets Turbo to False. That handler changes
        ' this box only when chkTP is checked, so the two handlers cannot loop.
        If chkTurbine.Checked Then chkTP.Checked = False
    End Sub

    Private Sub chkHP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHP.CheckedChanged
        HiPerf = chkHP.Checked
    End Sub

    ''' <summary>
    ''' This is the mirror of the turbine handler. Checking this box clears the turbine box.
    ''' </summary>
    Private Sub chkTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTP.CheckedChanged
        Turbo = chkTP.Checked
        ' Turbo also follows the box when the turbine handler unchecks it.
        If chkTP.Checked Then chkTurbine.Checked = False
    End Sub

    Private Sub chkRetract_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRetract.CheckedChanged
        Retract = chkRetract.Checked
    End Sub

    Private Sub chkMil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMil.CheckedChanged
        Mil = chkMil.Checked
    End Sub

    Private Sub chkFighter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFighter.CheckedChanged
        Fighter = chkFighter.Checked
        ' Checking Fighter checks retractable, turbine, high performance and military. Checking
        ' turbine in turn runs its handler, which clears turboprop.
        If Fighter Then
            chkRetract.Checked = True
            chkTurbine.Checked = True
            chkHP.Checked = True
            chkMil.Checked = True
        End If

    End Sub

    Private Sub chkRotor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRotor.CheckedChanged
        Rotor = chkRotor.Checked
    End Sub

    Private Sub cboSeat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSeat.SelectedIndexChanged
        ' CType does not range-check, so an index outside 0 to 2 would yield an unnamed SeatConfig
        ' value.
        Seat = CType(cboSeat.SelectedIndex, SeatConfig)
    End Sub
End Class
