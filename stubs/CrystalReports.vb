' Stand-in for SAP Crystal Reports (CrystalDecisions.*): it cannot read .rpt files; it keeps what the
' program hands over (path, tables, parameter values, formula texts) and shows or writes that.
Namespace CrystalDecisions.Shared

    Public Class ParameterField
        Inherits StandIn.Named
    End Class

    ''' <summary>Cannot read the template, so every name asked for is taken as defined.</summary>
    Public Class ParameterFields
        Inherits StandIn.NamedList(Of ParameterField)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly Property FilePath As String
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property ParameterFields As New CrystalDecisions.Shared.ParameterFields
        ''' <summary>Stand-in accessor: the values given to SetParameterValue, by name.</summary>
        Public ReadOnly Property ParameterValues As New System.Collections.Generic.Dictionary(Of String, Object)

        ''' <summary>
        ''' Only records the path; the real Load opens the .rpt file and throws when it cannot,
        ''' while here any path, even a missing one, is accepted.
        ''' </summary>
        Public Sub Load(filename As String)
            _FilePath = filename
        End Sub

        Public Sub SetDataSource(dataSet As System.Data.DataSet)
            For Each t As System.Data.DataTable In dataSet.Tables
                Database.Tables(t.TableName).SetDataSource(t)
            Next
        End Sub

        Public Sub SetParameterValue(name As String, val As Object)
            ' Any name is stored; the real method throws for a parameter the report does not
            ' define.
            ParameterValues(name) = val
        End Sub

        ''' <summary>No printer here: writes the report as text to [temp]\[template name]_print.txt.</summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            System.IO.File.WriteAllText(PrintFile, StandIn.ReportView.Describe(FilePath, Values(), TableData()))
        End Sub

        ''' <summary>Stand-in accessor: where PrintToPrinter writes.</summary>
        Public ReadOnly Property PrintFile As String
            Get
                ' The path may use "\" (StartupPath & "\report\..."), which is no separator on Mono.
                Dim name As String = FilePath.Substring(FilePath.LastIndexOfAny({"\"c, "/"c}) + 1)
                Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetFileNameWithoutExtension(name) & "_print.txt")
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here, while the real Close releases the loaded report.
        ''' </summary>
        Public Sub Close()
        End Sub

        Public Sub Dispose()
        End Sub

        ''' <summary>Parameters as "?name = value", formulas as "@name = text".</summary>
        Friend Function Values() As System.Collections.Generic.List(Of String)
            Dim list As New System.Collections.Generic.List(Of String)
            For Each p In ParameterValues
                list.Add($"?{p.Key} = {p.Value}")
            Next
            For Each f In DataDefinition.FormulaFields
                list.Add($"@{f.Name} = {f.Text}")
            Next
            Return list
        End Function

        Friend Function TableData() As System.Collections.Generic.Dictionary(Of String, System.Data.DataTable)
            Dim d As New System.Collections.Generic.Dictionary(Of String, System.Data.DataTable)
            For Each t In Database.Tables
                d(t.Name) = t.DataTable
            Next
            Return d
        End Function
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits StandIn.NamedList(Of Table)
    End Class

    Public Class Table
        Inherits StandIn.Named
        ''' <summary>Stand-in accessor: the table given to SetDataSource.</summary>
        Public ReadOnly Property DataTable As System.Data.DataTable

        Public Sub SetDataSource(val As System.Data.DataTable)
            _DataTable = val
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    Public Class FormulaFieldDefinitions
        Inherits StandIn.NamedList(Of FormulaFieldDefinition)
    End Class

    Public Class FormulaFieldDefinition
        Inherits StandIn.Named
        Public Property Text As String
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits StandIn.ReportView
        Private source As Object

        Public Property ActiveViewIndex As Integer
        Public Property ShowCloseButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowLogo As Boolean
        Public Property ShowParameterPanelButton As Boolean
        Public Property ToolPanelView As ToolPanelViewType

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                Dim doc = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                ' Only a ReportDocument gets shown; the real viewer also loads a report from a
                ' file path string, which here is just stored.
                If doc IsNot Nothing Then ShowReport(doc.FilePath, doc.Values(), doc.TableData())
            End Set
        End Property
    End Class

End Namespace
