' Stand-in for the rows, column mapping, row templates and cells of Resco.Controls' AdvancedList,
' a third-party list and detail-view control library that is in no package registry. This is a
' small working replacement of the third-party Resco list and detail-view controls, written from
' the program's calls (frmSearch's designer code and handler, NORTENEXFunctions.FillGrid); it
' has only the members they use. AdvancedList.vb says how the list draws them.

Imports System.Collections.Generic
Imports System.Drawing

Namespace Global.Resco.Controls

    ''' <summary>Column names of a row's values: the i-th name names the i-th value.</summary>
    Public Class Mapping

        Private m_Names As String()

        Public Sub New(ByVal columns As String())
            If columns Is Nothing Then
                m_Names = New String() {}
            Else
                m_Names = CType(columns.Clone(), String())
            End If
        End Sub

        ' Position of a column name (compared without regard to case), or -1.
        Friend Function IndexOf(ByVal name As String) As Integer
            If name Is Nothing Then Return -1
            Dim i As Integer
            For i = 0 To m_Names.Length - 1
                If String.Compare(m_Names(i), name, StringComparison.OrdinalIgnoreCase) = 0 Then Return i
            Next
            Return -1
        End Function

    End Class

    ''' <summary>
    ''' One data row: its values, the Mapping that names them, the template it is drawn with and
    ''' the template it is drawn with while selected. row("EventID") reads a value by column name.
    ''' </summary>
    Public Class Row

        Friend TemplateIndex As Integer = 0
        Friend SelectedTemplateIndex As Integer = -1
        Friend Values As String()
        Friend Map As Mapping

        Public Sub New()
            Values = New String() {}
        End Sub

        ''' <summary>
        ''' templateIndex and selectedTemplateIndex index the list's Templates. The values are
        ''' copied, so the caller may reuse its array for the next row.
        ''' </summary>
        Public Sub New(ByVal templateIndex As Integer, ByVal selectedTemplateIndex As Integer, _
                       ByVal values As String(), ByVal mapping As Mapping)
            Me.TemplateIndex = templateIndex
            Me.SelectedTemplateIndex = selectedTemplateIndex
            If values Is Nothing Then
                Me.Values = New String() {}
            Else
                Me.Values = CType(values.Clone(), String())
            End If
            Me.Map = mapping
        End Sub

        ''' <summary>The value of the named column; an unknown name throws ArgumentException.</summary>
        Default Public ReadOnly Property Item(ByVal columnName As String) As Object
            Get
                Dim i As Integer = -1
                If Not Map Is Nothing Then i = Map.IndexOf(columnName)
                If i < 0 Then Throw New ArgumentException("No column named '" & columnName & "' in this row.", "columnName")
                If i >= Values.Length Then Return Nothing
                Return Values(i)
            End Get
        End Property

        ' The value of the named column, or Nothing when the row has no such column.
        Friend Function ValueOf(ByVal columnName As String) As Object
            If Map Is Nothing Then Return Nothing
            Dim i As Integer = Map.IndexOf(columnName)
            If i < 0 OrElse i >= Values.Length Then Return Nothing
            Return Values(i)
        End Function

    End Class

    ''' <summary>The row drawn above the data rows, through the template it names.</summary>
    Public Class HeaderRow
        Inherits Row

        Public Sub New(ByVal templateIndex As Integer, ByVal values As String())
            MyBase.New(templateIndex, -1, values, Nothing)
        End Sub

    End Class

    ''' <summary>How one kind of row is drawn: background, height and cells.</summary>
    Public Class RowTemplate

        Private m_Name As String = ""
        Private m_Height As Integer = 16
        Private m_BackColor As Color = Color.Empty
        Private m_CellTemplates As New CellCollection()

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        ''' <summary>Height of the band in pixels (16 unless set).</summary>
        Public Property Height() As Integer
            Get
                Return m_Height
            End Get
            Set(ByVal value As Integer)
                m_Height = value
            End Set
        End Property

        ''' <summary>Band background; Color.Empty leaves the list's background.</summary>
        Public Property BackColor() As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal value As Color)
                m_BackColor = value
            End Set
        End Property

        ''' <summary>The cells, in order; a cell's index here is LinkEventArgs.CellIndex.</summary>
        Public ReadOnly Property CellTemplates() As CellCollection
            Get
                Return m_CellTemplates
            End Get
        End Property

    End Class

    ''' <summary>The cells of a row template.</summary>
    Public Class CellCollection

        Friend List As New List(Of Cell)

        Public Function Add(ByVal value As Cell) As Integer
            If value Is Nothing Then Throw New ArgumentNullException("value")
            List.Add(value)
            Return List.Count - 1
        End Function

    End Class

    ''' <summary>Frame drawn around a cell.</summary>
    Public Enum BorderType
        None = 0
        FixedSingle
        Flat
        ThinStroke
    End Enum

    ''' <summary>Placement of a cell's text in its bounds.</summary>
    Public Enum Alignment
        TopLeft = 0
    End Enum

    ''' <summary>Where a cell's text comes from: ConstantData when set, else the row's value.</summary>
    Public Class CellSource

        Private m_ConstantData As String

        ''' <summary>Fixed text of the cell (a header caption, a link's words); Nothing when unset.</summary>
        Public Property ConstantData() As String
            Get
                Return m_ConstantData
            End Get
            Set(ByVal value As String)
                m_ConstantData = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A cell of a row template, at Bounds relative to the row's top left corner. Name is the
    ''' column whose value it shows (see Mapping).
    ''' </summary>
    Public MustInherit Class Cell

        Private m_Name As String = ""
        Private m_Bounds As Rectangle
        Private m_Border As BorderType = BorderType.None
        Private m_ForeColor As Color = Color.Empty
        Private m_Alignment As Alignment = Alignment.TopLeft
        Private m_CellSource As New CellSource()

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        ''' <summary>Place and size in the row; a width of 0 or less hides the cell.</summary>
        Public Property Bounds() As Rectangle
            Get
                Return m_Bounds
            End Get
            Set(ByVal value As Rectangle)
                m_Bounds = value
            End Set
        End Property

        Public Property Border() As BorderType
            Get
                Return m_Border
            End Get
            Set(ByVal value As BorderType)
                m_Border = value
            End Set
        End Property

        ''' <summary>Text colour; Color.Empty takes the list's (a link's is blue).</summary>
        Public Property ForeColor() As Color
            Get
                Return m_ForeColor
            End Get
            Set(ByVal value As Color)
                m_ForeColor = value
            End Set
        End Property

        Public Property Alignment() As Alignment
            Get
                Return m_Alignment
            End Get
            Set(ByVal value As Alignment)
                m_Alignment = value
            End Set
        End Property

        Public ReadOnly Property CellSource() As CellSource
            Get
                Return m_CellSource
            End Get
        End Property

    End Class

    ''' <summary>A cell that shows text.</summary>
    Public Class TextCell
        Inherits Cell
    End Class

    ''' <summary>A cell drawn as a link; clicking it raises the list's LinkClick.</summary>
    Public Class LinkCell
        Inherits Cell

        Private m_VisitedColor As Color = Color.Empty
        ' Rows whose link in this cell has been clicked (drawn in VisitedColor).
        Friend Visited As New List(Of Row)

        Public Property VisitedColor() As Color
            Get
                Return m_VisitedColor
            End Get
            Set(ByVal value As Color)
                m_VisitedColor = value
            End Set
        End Property

    End Class

End Namespace
