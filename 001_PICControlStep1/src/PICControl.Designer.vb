Option Strict On
Option Explicit On

Partial Public Class PICControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents rdoDeadhead As System.Windows.Forms.CheckBox
    Friend WithEvents rdoSIC As System.Windows.Forms.CheckBox
    Friend WithEvents rdoPIC As System.Windows.Forms.CheckBox

    'Required by the Windows Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Control Designer
    'It can be modified using the Windows Control Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoDeadhead = New System.Windows.Forms.CheckBox
        Me.rdoSIC = New System.Windows.Forms.CheckBox
        Me.rdoPIC = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.rdoDeadhead)
        Me.GroupBox1.Controls.Add(Me.rdoSIC)
        Me.GroupBox1.Controls.Add(Me.rdoPIC)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 32)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'rdoDeadhead
        '
        Me.rdoDeadhead.BackColor = System.Drawing.SystemColors.Control
        Me.rdoDeadhead.Location = New System.Drawing.Point(99, 10)
        Me.rdoDeadhead.Name = "rdoDeadhead"
        Me.rdoDeadhead.Size = New System.Drawing.Size(75, 16)
        Me.rdoDeadhead.TabIndex = 5
        Me.rdoDeadhead.Text = "Deadhead"
        '
        'rdoSIC
        '
        Me.rdoSIC.BackColor = System.Drawing.SystemColors.Control
        Me.rdoSIC.Location = New System.Drawing.Point(51, 10)
        Me.rdoSIC.Name = "rdoSIC"
        Me.rdoSIC.Size = New System.Drawing.Size(42, 16)
        Me.rdoSIC.TabIndex = 4
        Me.rdoSIC.Text = "SIC"
        '
        'rdoPIC
        '
        Me.rdoPIC.BackColor = System.Drawing.SystemColors.Control
        Me.rdoPIC.Location = New System.Drawing.Point(8, 10)
        Me.rdoPIC.Name = "rdoPIC"
        Me.rdoPIC.Size = New System.Drawing.Size(42, 16)
        Me.rdoPIC.TabIndex = 3
        Me.rdoPIC.Text = "PIC"
        '
        'PICControl
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "PICControl"
        Me.Size = New System.Drawing.Size(176, 32)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
