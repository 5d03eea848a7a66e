' Stand-in for Crystal Reports (a renderer that can't be had here): the report engine types that
' GalneNia uses. There are no .rpt designs; ExportToDisk writes a plain text rendering.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _definition As New ReportDefinition()
        Private ReadOnly _parameters As New List(Of KeyValuePair(Of String, Object))
        Private _dataSource As DataSet

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _definition
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            _dataSource = dataSet
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            _parameters.RemoveAll(Function(p) p.Key = name)
            _parameters.Add(New KeyValuePair(Of String, Object)(name, value))
        End Sub

        ''' <summary>
        ''' Writes the report as UTF-8 text, the same for every format: the class name, the text
        ''' objects, the parameter fields, then each bound table that has rows.
        ''' </summary>
        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            Dim text As New StringBuilder()
            text.AppendLine("Report: " & Me.GetType().Name)
            For Each item As TextObject In _definition.ReportObjects
                text.AppendLine(item.Name & ": " & item.Text)
            Next
            For Each parameter In _parameters
                text.AppendLine("Parameter " & parameter.Key & ": " & Format(parameter.Value))
            Next
            If _dataSource IsNot Nothing Then
                For Each table As DataTable In _dataSource.Tables
                    If table.Rows.Count = 0 Then Continue For
                    text.AppendLine("Table: " & table.TableName)
                    text.AppendLine(String.Join(vbTab, table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                    For Each row As DataRow In table.Rows
                        text.AppendLine(String.Join(vbTab, row.ItemArray.Select(AddressOf Format)))
                    Next
                Next
            End If
            File.WriteAllText(fileName.Replace("\"c, Path.DirectorySeparatorChar), text.ToString(), New UTF8Encoding(False))
        End Sub

        Private Shared Function Format(ByVal value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString("yyyy/MM/dd HH:mm:ss", CultureInfo.InvariantCulture)
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects() As New ReportObjects()
        Public ReadOnly Property Sections() As New Sections()
    End Class

    ''' <summary>The report's objects by name; a name's TextObject is made at its first lookup and kept.</summary>
    Public Class ReportObjects
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, ReportObject)

        Default Public Shadows ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                ' In this stub an unknown name yields a new empty TextObject, which is kept and
                ' later exported; Crystal Reports takes its report objects from the report's
                ' design.
                If Not Contains(name) Then Add(New TextObject With {.Name = name})
                Return MyBase.Item(name)
            End Get
        End Property

        Protected Overrides Function GetKeyForItem(ByVal item As ReportObject) As String
            Return item.Name
        End Function
    End Class

    Public Class ReportObject
        Public Property Name() As String
    End Class

    Public Class TextObject
        Inherits ReportObject

        Public Property Text() As String = ""
    End Class

    ''' <summary>The five sections the report wrappers' Section1..Section5 read.</summary>
    Public Class Sections
        Inherits List(Of Section)

        Public Sub New()
            ' This stub always makes the same five sections, whereas Crystal Reports builds the
            ' section list from the report's design.
            For i = 1 To 5
                Add(New Section With {.Name = "Section" & i})
            Next
        End Sub
    End Class

    Public Class Section
        Public Property Name() As String
    End Class

End Namespace
