' Stand-in for Microsoft.Reporting.WinForms (ReportViewer): it cannot render .rdlc files; it keeps what
' the program hands over (path, parameters, data sources) and shows that.
Namespace Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
    End Enum

    Public Class ReportParameter
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As String

        Public Sub New(name As String, value As String)
            _Name = name
            _Value = value
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, dataSourceValue As System.Data.DataTable)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class LocalReport
        Public Property EnableExternalImages As Boolean
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New System.Collections.ObjectModel.Collection(Of ReportDataSource)
        ''' <summary>Stand-in accessor: the values given to SetParameters, by name.</summary>
        Public ReadOnly Property ParameterValues As New System.Collections.Generic.Dictionary(Of String, String)

        Public Sub SetParameters(parameters As System.Collections.Generic.IEnumerable(Of ReportParameter))
            For Each p In parameters
                ParameterValues(p.Name) = p.Value
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits StandIn.ReportView

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ProcessingMode As ProcessingMode

        ''' <summary>
        ''' This stub renders nothing from ReportPath: it lists the stored parameter values and
        ''' shows each data source's table in a grid, whereas the real ReportViewer processes the
        ''' report file.
        ''' </summary>
        Public Sub RefreshReport()
            Dim values As New System.Collections.Generic.List(Of String)
            For Each p In LocalReport.ParameterValues
                values.Add($"?{p.Key} = {p.Value}")
            Next
            Dim tables As New System.Collections.Generic.Dictionary(Of String, System.Data.DataTable)
            For Each d In LocalReport.DataSources
                tables(d.Name) = TryCast(d.Value, System.Data.DataTable)
            Next
            ShowReport(LocalReport.ReportPath, values, tables)
        End Sub
    End Class

End Namespace
