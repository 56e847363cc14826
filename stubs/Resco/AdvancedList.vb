' Stand-in for the list part of Resco.Controls (AdvancedList and its rows, templates and cells),
' a third-party list and detail-view control library that is in no package registry. This is a
' small working replacement of the third-party Resco list and detail-view controls, written from
' the program's calls (frmSearch and NORTENEXFunctions.FillGrid); it has only the members they
' use.
'
' An AdvancedList draws one band per data row, one under the other, under an optional header
' band. Each band is drawn through a RowTemplate (a background colour, a height and cell
' templates at fixed bounds): a row uses the template numbered by its first index, or, while it
' is the selected row, the template numbered by its second index. A cell shows its
' CellSource.ConstantData when that is set, and otherwise the row's value for the column whose
' name (in the row's Mapping) is the cell's Name. A cell whose width is 0 or less is not drawn.
' Clicking a band selects its row; clicking a link cell also raises LinkClick with the cell's
' index in its template.

Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Resco.Controls

    ''' <summary>A scrolling list that draws its DataRows through row templates.</summary>
    Public Class AdvancedList
        Inherits System.Windows.Forms.Control

        Private m_Templates As TemplateCollection
        Private m_DataRows As RowCollection
        Private m_HeaderRow As HeaderRow
        Private m_ShowHeader As Boolean = False
        Private m_SelectedTemplateIndex As Integer = 0
        Private m_DbConnector As New DbConnector()
        Private m_SelectedRow As Row
        Private m_InitCount As Integer = 0
        Private m_ScrollBar As VScrollBar
        Private m_LinkFont As Font

        ''' <summary>Raised when a link cell is clicked; SelectedRow is then the clicked row.</summary>
        Public Event LinkClick(ByVal sender As Object, ByVal e As LinkEventArgs)

        Public Sub New()
            MyBase.New()
            Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or _
                        ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            Me.BackColor = SystemColors.Window
            m_Templates = New TemplateCollection(Me)
            m_DataRows = New RowCollection(Me)
            m_ScrollBar = New VScrollBar()
            m_ScrollBar.Dock = DockStyle.Right
            m_ScrollBar.Width = 16
            m_ScrollBar.Visible = False
            AddHandler m_ScrollBar.ValueChanged, AddressOf ScrollBar_ValueChanged
            Me.Controls.Add(m_ScrollBar)
        End Sub

        ''' <summary>The row templates; a row names its templates by their index here.</summary>
        Public ReadOnly Property Templates() As TemplateCollection
            Get
                Return m_Templates
            End Get
        End Property

        ''' <summary>The rows shown, in order.</summary>
        Public ReadOnly Property DataRows() As RowCollection
            Get
                Return m_DataRows
            End Get
        End Property

        ''' <summary>The row drawn above the data rows when ShowHeader is True; it does not scroll.</summary>
        Public Property HeaderRow() As HeaderRow
            Get
                Return m_HeaderRow
            End Get
            Set(ByVal value As HeaderRow)
                m_HeaderRow = value
                ContentChanged()
            End Set
        End Property

        Public Property ShowHeader() As Boolean
            Get
                Return m_ShowHeader
            End Get
            Set(ByVal value As Boolean)
                m_ShowHeader = value
                ContentChanged()
            End Set
        End Property

        ''' <summary>Width in pixels of the vertical scroll bar.</summary>
        Public Property ScrollbarWidth() As Integer
            Get
                Return m_ScrollBar.Width
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then value = 0
                m_ScrollBar.Width = value
                ContentChanged()
            End Set
        End Property

        ''' <summary>Template used for the selected row when the row names none of its own.</summary>
        Public Property SelectedTemplateIndex() As Integer
            Get
                Return m_SelectedTemplateIndex
            End Get
            Set(ByVal value As Integer)
                m_SelectedTemplateIndex = value
                ContentChanged()
            End Set
        End Property

        ''' <summary>Data-source settings; only SelectedTemplateIndex, which is kept.</summary>
        Public ReadOnly Property DbConnector() As DbConnector
            Get
                Return m_DbConnector
            End Get
        End Property

        ''' <summary>The selected row, or Nothing. Clicking a row selects it.</summary>
        Public Property SelectedRow() As Row
            Get
                Return m_SelectedRow
            End Get
            Set(ByVal value As Row)
                m_SelectedRow = value
                ContentChanged()
            End Set
        End Property

        ''' <summary>Stops redrawing until EndInit (the calls may nest).</summary>
        Public Sub BeginInit()
            m_InitCount += 1
        End Sub

        Public Sub EndInit()
            If m_InitCount > 0 Then m_InitCount -= 1
            ContentChanged()
        End Sub

        ' ---- layout ----

        Friend Sub ContentChanged()
            If m_InitCount > 0 Then Exit Sub
            UpdateScrollBar()
            Me.Invalidate()
        End Sub

        Friend Function TemplateFor(ByVal r As Row) As RowTemplate
            Dim idx As Integer
            If r Is m_SelectedRow AndAlso Not (TypeOf r Is HeaderRow) Then
                idx = r.SelectedTemplateIndex
                If idx < 0 Then idx = m_SelectedTemplateIndex
            Else
                idx = r.TemplateIndex
            End If
            If idx >= 0 AndAlso idx < m_Templates.List.Count Then Return m_Templates.List(idx)
            Return Nothing
        End Function

        Private Function RowHeight(ByVal r As Row) As Integer
            Dim t As RowTemplate = TemplateFor(r)
            If t Is Nothing Then Return 16
            Return Math.Max(t.Height, 0)
        End Function

        Private Function HeaderHeight() As Integer
            If m_ShowHeader AndAlso Not m_HeaderRow Is Nothing Then Return RowHeight(m_HeaderRow)
            Return 0
        End Function

        Private Function BodyWidth() As Integer
            If m_ScrollBar.Visible Then Return Math.Max(Me.ClientSize.Width - m_ScrollBar.Width, 0)
            Return Me.ClientSize.Width
        End Function

        Private Function ScrollOffset() As Integer
            If m_ScrollBar.Visible Then Return m_ScrollBar.Value
            Return 0
        End Function

        Private Sub UpdateScrollBar()
            Dim total As Integer = 0
            Dim r As Row
            For Each r In m_DataRows.List
                total += RowHeight(r)
            Next
            Dim body As Integer = Math.Max(Me.ClientSize.Height - HeaderHeight(), 1)
            If total > body Then
                m_ScrollBar.Minimum = 0
                m_ScrollBar.Maximum = total - 1
                m_ScrollBar.LargeChange = body
                m_ScrollBar.SmallChange = 16
                If m_ScrollBar.Value > total - body Then m_ScrollBar.Value = total - body
                m_ScrollBar.Visible = True
            Else
                m_ScrollBar.Value = 0
                m_ScrollBar.Visible = False
            End If
        End Sub

        Private Sub ScrollBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If m_InitCount = 0 Then UpdateScrollBar()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not m_ScrollBar.Visible Then Exit Sub
            Dim v As Integer = m_ScrollBar.Value - Math.Sign(e.Delta) * 3 * m_ScrollBar.SmallChange
            Dim top As Integer = m_ScrollBar.Maximum - m_ScrollBar.LargeChange + 1
            If v > top Then v = top
            If v < 0 Then v = 0
            m_ScrollBar.Value = v
        End Sub

        ' ---- drawing ----

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            If Not m_LinkFont Is Nothing Then m_LinkFont.Dispose()
            m_LinkFont = Nothing
            MyBase.OnFontChanged(e)
        End Sub

        Private Function LinkFont() As Font
            If m_LinkFont Is Nothing Then m_LinkFont = New Font(Me.Font, Me.Font.Style Or FontStyle.Underline)
            Return m_LinkFont
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_InitCount > 0 Then Exit Sub
            Dim g As Graphics = e.Graphics
            Dim w As Integer = BodyWidth()
            Dim hh As Integer = HeaderHeight()
            If hh > 0 Then DrawRow(g, m_HeaderRow, 0, w)

            g.SetClip(New Rectangle(0, hh, w, Math.Max(Me.ClientSize.Height - hh, 0)))
            Dim y As Integer = hh - ScrollOffset()
            Dim r As Row
            For Each r In m_DataRows.List
                Dim h As Integer = RowHeight(r)
                If y + h > hh AndAlso y < Me.ClientSize.Height Then DrawRow(g, r, y, w)
                y += h
            Next
            g.ResetClip()
        End Sub

        Private Sub DrawRow(ByVal g As Graphics, ByVal r As Row, ByVal y As Integer, ByVal w As Integer)
            Dim t As RowTemplate = TemplateFor(r)
            If t Is Nothing Then Exit Sub
            If Not t.BackColor.IsEmpty Then
                Using b As New SolidBrush(t.BackColor)
                    g.FillRectangle(b, 0, y, w, t.Height)
                End Using
            End If
            Dim fmt As New StringFormat()
            fmt.Trimming = StringTrimming.EllipsisCharacter
            fmt.Alignment = StringAlignment.Near
            fmt.LineAlignment = StringAlignment.Near
            Try
                Dim c As Cell
                For Each c In t.CellTemplates.List
                    Dim rc As Rectangle = c.Bounds
                    If rc.Width <= 0 OrElse rc.Height <= 0 Then Continue For
                    rc.Offset(0, y)
                    DrawBorder(g, c.Border, rc)
                    Dim txt As String = CellText(c, r)
                    If txt Is Nothing OrElse txt.Length = 0 Then Continue For
                    Dim fore As Color = c.ForeColor
                    Dim f As Font = Me.Font
                    If TypeOf c Is LinkCell Then
                        f = LinkFont()
                        If fore.IsEmpty Then fore = Color.Blue
                        If CType(c, LinkCell).Visited.Contains(r) AndAlso Not CType(c, LinkCell).VisitedColor.IsEmpty Then
                            fore = CType(c, LinkCell).VisitedColor
                        End If
                    End If
                    If fore.IsEmpty Then fore = Me.ForeColor
                    Dim textRect As New RectangleF(rc.X + 2, rc.Y + 1, Math.Max(rc.Width - 4, 1), Math.Max(rc.Height - 2, 1))
                    Using b As New SolidBrush(fore)
                        g.DrawString(txt, f, b, textRect, fmt)
                    End Using
                Next
            Finally
                fmt.Dispose()
            End Try
        End Sub

        Private Shared Sub DrawBorder(ByVal g As Graphics, ByVal kind As BorderType, ByVal rc As Rectangle)
            Dim col As Color
            Select Case kind
                Case BorderType.FixedSingle : col = SystemColors.ControlDarkDark
                Case BorderType.Flat : col = SystemColors.ControlDark
                Case BorderType.ThinStroke : col = Color.Silver
                Case Else : Exit Sub
            End Select
            Using p As New Pen(col)
                g.DrawRectangle(p, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
            End Using
        End Sub

        Friend Shared Function CellText(ByVal c As Cell, ByVal r As Row) As String
            If Not c.CellSource.ConstantData Is Nothing Then Return c.CellSource.ConstantData
            Dim v As Object = r.ValueOf(c.Name)
            If v Is Nothing Then Return ""
            Return v.ToString()
        End Function

        ' ---- clicks ----

        ' Called when the rows are cleared: no link is visited any more.
        Friend Sub ForgetVisitedLinks()
            Dim t As RowTemplate
            Dim c As Cell
            For Each t In m_Templates.List
                For Each c In t.CellTemplates.List
                    If TypeOf c Is LinkCell Then CType(c, LinkCell).Visited.Clear()
                Next
            Next
        End Sub

        ' Finds the data row under a point of the client area and the point's offset in that row.
        Private Function RowAt(ByVal p As Point, ByRef rowY As Integer) As Row
            Dim hh As Integer = HeaderHeight()
            If p.Y < hh OrElse p.X >= BodyWidth() Then Return Nothing
            Dim y As Integer = hh - ScrollOffset()
            Dim r As Row
            For Each r In m_DataRows.List
                Dim h As Integer = RowHeight(r)
                If p.Y >= y AndAlso p.Y < y + h Then
                    rowY = p.Y - y
                    Return r
                End If
                y += h
            Next
            Return Nothing
        End Function

        ' Index in the row's current template of the link cell under (x, rowY), or -1.
        Private Function LinkCellAt(ByVal r As Row, ByVal x As Integer, ByVal rowY As Integer) As Integer
            Dim t As RowTemplate = TemplateFor(r)
            If t Is Nothing Then Return -1
            Dim i As Integer
            For i = t.CellTemplates.List.Count - 1 To 0 Step -1
                Dim c As Cell = t.CellTemplates.List(i)
                If TypeOf c Is LinkCell AndAlso c.Bounds.Width > 0 AndAlso c.Bounds.Height > 0 _
                        AndAlso c.Bounds.Contains(x, rowY) Then
                    Return i
                End If
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Me.Focus()
            Dim rowY As Integer
            Dim r As Row = RowAt(e.Location, rowY)
            If r Is Nothing Then Exit Sub
            ' The link is looked for in the template the row shows while being clicked.
            Dim cellIndex As Integer = LinkCellAt(r, e.X, rowY)
            If Not r Is m_SelectedRow Then SelectedRow = r
            If cellIndex >= 0 Then
                Dim lc As LinkCell = CType(TemplateFor(r).CellTemplates.List(cellIndex), LinkCell)
                If Not lc.Visited.Contains(r) Then lc.Visited.Add(r)
                Me.Invalidate()
                OnLinkClick(New LinkEventArgs(cellIndex))
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim rowY As Integer
            Dim r As Row = RowAt(e.Location, rowY)
            If Not r Is Nothing AndAlso LinkCellAt(r, e.X, rowY) >= 0 Then
                Me.Cursor = Cursors.Hand
            Else
                Me.Cursor = Cursors.Default
            End If
        End Sub

        Protected Overridable Sub OnLinkClick(ByVal e As LinkEventArgs)
            RaiseEvent LinkClick(Me, e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not m_LinkFont Is Nothing Then
                m_LinkFont.Dispose()
                m_LinkFont = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>Data-source settings of an AdvancedList (only what the program sets).</summary>
    Public Class DbConnector

        Private m_SelectedTemplateIndex As Integer = 0

        Public Property SelectedTemplateIndex() As Integer
            Get
                Return m_SelectedTemplateIndex
            End Get
            Set(ByVal value As Integer)
                m_SelectedTemplateIndex = value
            End Set
        End Property

    End Class

    ''' <summary>Tells a LinkClick handler which cell of the row's template was clicked.</summary>
    Public Class LinkEventArgs
        Inherits EventArgs

        Private m_CellIndex As Integer

        Public Sub New(ByVal cellIndex As Integer)
            m_CellIndex = cellIndex
        End Sub

        ''' <summary>Index of the clicked cell in its template's CellTemplates (order of adding).</summary>
        Public ReadOnly Property CellIndex() As Integer
            Get
                Return m_CellIndex
            End Get
        End Property

    End Class

    ''' <summary>The data rows of an AdvancedList.</summary>
    Public Class RowCollection

        Private m_Owner As AdvancedList
        Friend List As New List(Of Row)

        Friend Sub New(ByVal owner As AdvancedList)
            m_Owner = owner
        End Sub

        Public Function Add(ByVal value As Row) As Integer
            If value Is Nothing Then Throw New ArgumentNullException("value")
            List.Add(value)
            m_Owner.ContentChanged()
            Return List.Count - 1
        End Function

        ''' <summary>Removes every row; the list then has no selected row.</summary>
        Public Sub Clear()
            List.Clear()
            m_Owner.ForgetVisitedLinks()
            m_Owner.SelectedRow = Nothing
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return List.Count
            End Get
        End Property

    End Class

    ''' <summary>The row templates of an AdvancedList.</summary>
    Public Class TemplateCollection

        Private m_Owner As AdvancedList
        Friend List As New List(Of RowTemplate)

        Friend Sub New(ByVal owner As AdvancedList)
            m_Owner = owner
        End Sub

        Public Function Add(ByVal value As RowTemplate) As Integer
            If value Is Nothing Then Throw New ArgumentNullException("value")
            List.Add(value)
            m_Owner.ContentChanged()
            Return List.Count - 1
        End Function

    End Class

End Namespace
