' Stand-in for CrystalDecisions.CrystalReports.Engine (ReportClass, sections, parameter fields) of
' the Crystal Reports engine, which is not rebuilt. A plain stand-in: it renders nothing and loads
' no .rpt layout; ReportDocument.ExportToDisk writes what the report was handed as plain text.

Imports System.Collections.Generic
Imports CrystalDecisions.Shared

Namespace Global.CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' Base of the typed report classes (rptATP, rptFlightSummary, ...). They override
    ''' ResourceName with their layout's name; the stand-in loads no layout.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private m_ResourceName As String = ""

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable Property ResourceName() As String
            Get
                Return m_ResourceName
            End Get
            Set(ByVal value As String)
                m_ResourceName = value
            End Set
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_Sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return m_Sections
            End Get
        End Property
    End Class

    ''' <summary>
    ''' With no layout loaded, any section index from 0 up is there: a blank Section is made the
    ''' first time an index is asked for, and the same one is returned after that.
    ''' </summary>
    Public Class Sections
        Private ReadOnly m_Sections As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                While m_Sections.Count <= index
                    m_Sections.Add(New Section)
                End While
                Return m_Sections(index)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A report section. The stand-in lays nothing out, so it holds nothing.
    ''' </summary>
    Public Class Section
        Friend Sub New()
        End Sub
    End Class

    Public Class DataDefinition
        Private ReadOnly m_ParameterFields As New ParameterFieldDefinitions

        Public ReadOnly Property ParameterFields() As ParameterFieldDefinitions
            Get
                Return m_ParameterFields
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The report's parameters. With no layout loaded, a parameter exists once
    ''' ReportDocument.SetParameterValue has named it; positions follow the order of first setting.
    ''' </summary>
    Public Class ParameterFieldDefinitions
        Implements IEnumerable

        Private ReadOnly m_Fields As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                If index < 0 OrElse index >= m_Fields.Count Then
                    Throw New ArgumentOutOfRangeException("index", index, _
                        "The report has " & m_Fields.Count & " parameters; a parameter exists once SetParameterValue has named it.")
                End If
                Return m_Fields(index)
            End Get
        End Property

        ''' <summary>
        ''' The parameter of that name (case ignored), or Nothing if none has been set.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                For Each field As ParameterFieldDefinition In m_Fields
                    If String.Equals(field.Name, name, StringComparison.OrdinalIgnoreCase) Then Return field
                Next
                Return Nothing
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Fields.GetEnumerator()
        End Function

        Friend Sub SetValue(ByVal name As String, ByVal value As Object)
            If name Is Nothing OrElse name = "" Then Throw New ArgumentException("A parameter needs a name.", "name")
            Dim field As ParameterFieldDefinition = Me.Item(name)
            If field Is Nothing Then
                field = New ParameterFieldDefinition(name)
                m_Fields.Add(field)
            End If
            field.SetValue(value)
        End Sub
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private ReadOnly m_Name As String
        Private m_Value As Object

        Friend Sub New(ByVal name As String)
            m_Name = name
        End Sub

        Public ReadOnly Property Name() As String Implements IParameterField.Name
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property Value() As Object Implements IParameterField.Value
            Get
                Return m_Value
            End Get
        End Property

        Friend Sub SetValue(ByVal value As Object)
            m_Value = value
        End Sub
    End Class

End Namespace
