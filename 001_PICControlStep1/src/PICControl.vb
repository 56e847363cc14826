' Keeps a single choice among PIC, SIC and deadhead radio buttons inside a group box, and exposes
' it as a byte Value. Setting Value checks the matching button and stores the code. Mouse and key
' releases on a button run its handler, which brings mValue into line with what the user checked.
' Handlers and the setter share mValue and keep at most one button checked.
Option Strict On
Option Explicit On

Partial Public Class PICControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds one of the PICControlConst codes; the Value getter returns it as it stands.
    ''' </summary>
    Private mValue As Byte

    ''' <summary>
    ''' The Value setter and the handlers use these members.
    ''' </summary>
    Public Enum PICControlConst As Byte
        NoValue = 0
        PIC = 1
        SIC = 2
        DeadHead = 3
    End Enum

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sizes the group box to fill the whole control after every resize.
    ''' </summary>
    Private Sub PICControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        GroupBox1.Height = Me.Height
        GroupBox1.Width = Me.Width
    End Sub

    Public Property Value() As Byte
        Get
            Value = mValue
        End Get
        Set(ByVal Value As Byte)

            ' For example, a value of 2 checks rdoSIC, clears the other two buttons and stores
            ' SIC. A value of 7 matches no case, so all three buttons clear and NoValue is stored.
            Select Case Value
                Case PICControlConst.DeadHead
                    rdoDeadhead.Checked = True
                    rdoPIC.Checked = False
                    rdoSIC.Checked = False
                    mValue = PICControlConst.DeadHead
                Case PICControlConst.PIC
                    rdoPIC.Checked = True
                    rdoSIC.Checked = False
                    rdoDeadhead.Checked = False
                    mValue = PICControlConst.PIC
                Case PICControlConst.SIC
                    rdoSIC.Checked = True
                    rdoPIC.Checked = False
                    rdoDeadhead.Checked = False
                    mValue = PICControlConst.SIC
                Case Else
                    rdoPIC.Checked = False
                    rdoSIC.Checked = False
                    rdoDeadhead.Checked = False
                    mValue = PICControlConst.NoValue
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Mouse and key releases on a button both go to the same handler, so either kind of input
    ''' updates the stored value.
    ''' </summary>
    Private Sub rdoDeadhead_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdoDeadhead.MouseUp
        HandleDeadhead()
    End Sub

    Private Sub rdoDeadhead_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rdoDeadhead.KeyUp
        HandleDeadhead()
    End Sub

    Private Sub rdoPIC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rdoPIC.KeyUp
        HandlePIC()
    End Sub

    Private Sub rdoPIC_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdoPIC.MouseUp
        HandlePIC()
    End Sub

    Private Sub rdoSIC_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdoSIC.MouseUp
        HandleSIC()
    End Sub

    Private Sub rdoSIC_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rdoSIC.KeyUp
        HandleSIC()
    End Sub

    Private Sub HandleDeadhead()
        If rdoDeadhead.Checked Then
            rdoPIC.Checked = False
            rdoSIC.Checked = False
            mValue = PICControlConst.DeadHead
        ElseIf mValue = PICControlConst.DeadHead Then
            mValue = PICControlConst.NoValue
        End If
    End Sub

    Private Sub HandlePIC()
        If rdoPIC.Checked Then
            rdoDeadhead.Checked = False
            rdoSIC.Checked = False
            mValue = PICControlConst.PIC
        ElseIf mValue = PICControlConst.PIC Then
            mValue = PICControlConst.NoValue
        End If
    End Sub

    Private Sub HandleSIC()
        If rdoSIC.Checked Then
            rdoPIC.Checked = False
            rdoDeadhead.Checked = False
            mValue = PICControlConst.SIC
        ElseIf mValue = PICControlConst.SIC Then
            mValue = PICControlConst.NoValue
        End If
    End Sub

End Class
