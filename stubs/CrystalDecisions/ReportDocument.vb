' Stand-in for CrystalDecisions.CrystalReports.Engine.ReportDocument of the Crystal Reports
' engine, which is not rebuilt. A plain stand-in: it renders nothing. It keeps what it is handed
' (data, parameters); ExportToDisk writes that as plain text and PrintToPrinter does nothing
' (there is no printer).

Imports System.Globalization
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace Global.CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' A report: its sections, its parameters and the data it was given. A Component, so the
    ''' Cached* classes can pass on their Site.
    ''' </summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly m_ReportDefinition As New ReportDefinition
        Private ReadOnly m_DataDefinition As New DataDefinition
        Private m_DataSource As DataSet

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return m_ReportDefinition
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return m_DataDefinition
            End Get
        End Property

        ''' <summary>
        ''' Keeps the data set (not a copy); ExportToDisk writes each of its tables.
        ''' </summary>
        Public Sub SetDataSource(ByVal dataSet As DataSet)
            m_DataSource = dataSet
        End Sub

        ''' <summary>
        ''' Sets the named parameter, adding it to DataDefinition.ParameterFields the first time
        ''' the name is given. Names match without regard to case.
        ''' </summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            m_DataDefinition.ParameterFields.SetValue(name, value)
        End Sub

        ''' <summary>
        ''' Prints nothing: there is no renderer and no printer.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPage As Integer, ByVal endPage As Integer)
        End Sub

        ''' <summary>
        ''' Writes plain text whatever the format: one name=value line per parameter, in the order
        ''' they were first set, then the data as tab-separated lines, a header line of column
        ''' names first, one such block per table of the data set, with a blank line between.
        ''' Null values are written empty; tabs and line breaks inside a value become spaces.
        ''' </summary>
        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            Dim sb As New StringBuilder
            For Each field As ParameterFieldDefinition In m_DataDefinition.ParameterFields
                sb.Append(field.Name).Append("=").Append(PlainText(field.Value)).AppendLine()
            Next

            If m_DataSource IsNot Nothing Then
                Dim first As Boolean = True
                For Each table As DataTable In m_DataSource.Tables
                    If Not first Then sb.AppendLine()
                    AppendTable(sb, table)
                    first = False
                Next
            End If

            File.WriteAllText(fileName, sb.ToString())
        End Sub

        Private Shared Sub AppendTable(ByVal sb As StringBuilder, ByVal table As DataTable)
            Dim i As Integer
            For i = 0 To table.Columns.Count - 1
                If i > 0 Then sb.Append(vbTab)
                sb.Append(PlainText(table.Columns(i).ColumnName))
            Next
            sb.AppendLine()

            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                For i = 0 To table.Columns.Count - 1
                    If i > 0 Then sb.Append(vbTab)
                    sb.Append(PlainText(row(i)))
                Next
                sb.AppendLine()
            Next
        End Sub

        Private Shared Function PlainText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim text As String = Convert.ToString(value, CultureInfo.InvariantCulture)
            Return text.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

    End Class

End Namespace
