' Stand-in for the detail-view part of Resco.Controls (DetailView, Item, ItemTextBox), a
' third-party list and detail-view control library that is in no package registry. This is a
' small working replacement of the third-party Resco list and detail-view controls, written from
' the program's calls (frmTotals, frmUtil and the NORTENEXFunctions modules); it has only the
' members they use.
'
' A DetailView shows its Items as rows, one under the other: a Label on the left (LabelWidth
' wide; none when LabelWidth is 0) and the value on the right. An ItemTextBox's value is a
' TextBox that can be typed into, and its Text is the TextBox's text; a plain Item's value is a
' Label (frmTotals uses plain Items, 3 pixels high, as grey separator lines).

Imports System.Collections.Generic

Namespace Global.Resco.Controls

    ''' <summary>
    ''' A panel of label / value rows. Items.Add puts a row under the last one; Items(i) is the
    ''' i-th row added (separators count).
    ''' </summary>
    Public Class DetailView
        Inherits System.Windows.Forms.Panel

        Private m_Items As ItemCollection
        Private m_LabelWidth As Integer = 80
        Private m_Border As Boolean = False
        Private m_Enabled As Boolean = True

        Public Sub New()
            MyBase.New()
            m_Items = New ItemCollection(Me)
        End Sub

        ''' <summary>The rows, in the order they were added.</summary>
        Public ReadOnly Property Items() As ItemCollection
            Get
                Return m_Items
            End Get
        End Property

        ''' <summary>Width in pixels of the label column; 0 hides the labels.</summary>
        Public Property LabelWidth() As Integer
            Get
                Return m_LabelWidth
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then value = 0
                m_LabelWidth = value
                LayoutItems()
            End Set
        End Property

        ''' <summary>True draws a thin frame around the view.</summary>
        Public Property Border() As Boolean
            Get
                Return m_Border
            End Get
            Set(ByVal value As Boolean)
                m_Border = value
                If value Then
                    Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Else
                    Me.BorderStyle = System.Windows.Forms.BorderStyle.None
                End If
                LayoutItems()
            End Set
        End Property

        ''' <summary>
        ''' False makes the values read-only. The rows are not greyed out: the program disables
        ''' its read-only views (frmTotals) and still shows their values in ForeColor and the
        ''' colours it sets.
        ''' </summary>
        Public Shadows Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
                Dim it As Item
                For Each it In m_Items.Rows
                    it.ApplyEnabled(value)
                Next
            End Set
        End Property

        Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
            MyBase.OnResize(e)
            LayoutItems()
        End Sub

        ' Places every row's two controls: rows stack from the top, each Item.Height high.
        Friend Sub LayoutItems()
            If m_Items Is Nothing Then Exit Sub
            Dim y As Integer = 0
            Dim inner As Integer = Me.ClientSize.Width
            Dim lw As Integer = Math.Min(m_LabelWidth, inner)
            Dim it As Item
            Me.SuspendLayout()
            For Each it In m_Items.Rows
                Dim h As Integer = it.Height
                ' One pixel is left between rows so that rows of the same colour stay apart.
                Dim ch As Integer = h
                If h > 4 Then ch = h - 1
                it.LabelControl.Visible = (lw > 0)
                it.LabelControl.SetBounds(0, y, lw, ch)
                ' A 2-pixel gap keeps the value off its label.
                Dim vx As Integer = lw
                If lw > 0 Then vx = lw + 2
                it.ValueControl.SetBounds(vx, y, Math.Max(inner - vx, 0), ch)
                y += h
            Next
            Me.ResumeLayout(False)
        End Sub

        Friend Sub AddItemControls(ByVal it As Item)
            it.ApplyEnabled(m_Enabled)
            Me.Controls.Add(it.LabelControl)
            Me.Controls.Add(it.ValueControl)
            LayoutItems()
        End Sub

    End Class

    ''' <summary>The rows of a DetailView.</summary>
    Public Class ItemCollection

        Private m_Owner As DetailView
        Friend Rows As New List(Of Item)

        Friend Sub New(ByVal owner As DetailView)
            m_Owner = owner
        End Sub

        ''' <summary>Adds a row under the last one and returns its index.</summary>
        Public Function Add(ByVal value As Item) As Integer
            If value Is Nothing Then Throw New ArgumentNullException("value")
            Rows.Add(value)
            value.Owner = m_Owner
            m_Owner.AddItemControls(value)
            Return Rows.Count - 1
        End Function

        ''' <summary>The row at the given index (0 is the first row added).</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Item
            Get
                Return Rows(index)
            End Get
        End Property

    End Class

    ''' <summary>
    ''' One row of a DetailView: a label and a value that cannot be typed into. Also used on its
    ''' own as a coloured separator line (Height 3).
    ''' </summary>
    Public Class Item

        Private m_Name As String = ""
        Private m_Height As Integer = 16
        Friend Owner As DetailView
        Friend LabelControl As System.Windows.Forms.Label
        Friend ValueControl As System.Windows.Forms.Control

        Public Sub New()
            LabelControl = New System.Windows.Forms.Label()
            LabelControl.AutoSize = False
            LabelControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            ValueControl = CreateValueControl()
        End Sub

        ' Read-only (False) or editable (True); only an ItemTextBox's value can be edited.
        Friend Overridable Sub ApplyEnabled(ByVal value As Boolean)
        End Sub

        ''' <summary>Makes the control that shows the value; ItemTextBox makes a TextBox.</summary>
        Protected Overridable Function CreateValueControl() As System.Windows.Forms.Control
            Dim l As New System.Windows.Forms.Label()
            l.AutoSize = False
            l.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Return l
        End Function

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                m_Name = value
                ValueControl.Name = value
                LabelControl.Name = value & "Label"
            End Set
        End Property

        ''' <summary>The caption shown in the label column.</summary>
        Public Property Label() As String
            Get
                Return LabelControl.Text
            End Get
            Set(ByVal value As String)
                LabelControl.Text = value
            End Set
        End Property

        ''' <summary>The value shown in the value column (for an ItemTextBox, its TextBox's text).</summary>
        Public Property Text() As String
            Get
                Return ValueControl.Text
            End Get
            Set(ByVal value As String)
                ValueControl.Text = value
            End Set
        End Property

        Public Property LabelAlignment() As System.Windows.Forms.HorizontalAlignment
            Get
                Select Case LabelControl.TextAlign
                    Case System.Drawing.ContentAlignment.MiddleLeft
                        Return System.Windows.Forms.HorizontalAlignment.Left
                    Case System.Drawing.ContentAlignment.MiddleCenter
                        Return System.Windows.Forms.HorizontalAlignment.Center
                    Case Else
                        Return System.Windows.Forms.HorizontalAlignment.Right
                End Select
            End Get
            Set(ByVal value As System.Windows.Forms.HorizontalAlignment)
                Select Case value
                    Case System.Windows.Forms.HorizontalAlignment.Left
                        LabelControl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
                    Case System.Windows.Forms.HorizontalAlignment.Center
                        LabelControl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                    Case Else
                        LabelControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
                End Select
            End Set
        End Property

        ''' <summary>Background of the label; Color.Empty takes the view's background.</summary>
        Public Property LabelBackColor() As System.Drawing.Color
            Get
                Return LabelControl.BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                LabelControl.BackColor = value
            End Set
        End Property

        ''' <summary>Background of the value.</summary>
        Public Property TextBackColor() As System.Drawing.Color
            Get
                Return ValueControl.BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                ValueControl.BackColor = value
            End Set
        End Property

        ''' <summary>Height of the row in pixels (16 unless set).</summary>
        Public Property Height() As Integer
            Get
                Return m_Height
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then value = 0
                m_Height = value
                If Not Owner Is Nothing Then Owner.LayoutItems()
            End Set
        End Property

    End Class

    ''' <summary>A DetailView row whose value is a TextBox that can be read and typed into.</summary>
    Public Class ItemTextBox
        Inherits Item

        Protected Overrides Function CreateValueControl() As System.Windows.Forms.Control
            Dim t As New System.Windows.Forms.TextBox()
            t.AutoSize = False
            t.BorderStyle = System.Windows.Forms.BorderStyle.None
            Return t
        End Function

        Friend Overrides Sub ApplyEnabled(ByVal value As Boolean)
            Dim t As System.Windows.Forms.TextBox = CType(ValueControl, System.Windows.Forms.TextBox)
            t.ReadOnly = Not value
            t.TabStop = value
        End Sub

    End Class

End Namespace
