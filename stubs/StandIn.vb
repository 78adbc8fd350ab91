' Stand-in helpers shared by the report stand-ins below (no report engine is served here).
Namespace StandIn

    Public Class Named
        Public Property Name As String
    End Class

    ''' <summary>A list looked up by name; a name not seen before gets a new item.</summary>
    Public Class NamedList(Of T As {Named, New})
        Inherits System.Collections.Generic.List(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim x As T = Find(Function(e) e.Name = name)
                If x Is Nothing Then
                    x = New T With {.Name = name}
                    Add(x)
                End If
                Return x
            End Get
        End Property
    End Class

    ''' <summary>What both report viewer stand-ins show: each data table in a grid, the report
    ''' path, parameter values and formula texts beside them.</summary>
    Public Class ReportView
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly tabs As New System.Windows.Forms.TabControl With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Private ReadOnly info As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = System.Windows.Forms.ScrollBars.Both, .Dock = System.Windows.Forms.DockStyle.Right, .Width = 300}

        Public Sub New()
            Controls.Add(tabs)
            Controls.Add(info)
        End Sub

        Protected Sub ShowReport(path As String, values As System.Collections.Generic.IEnumerable(Of String),
                                 tables As System.Collections.Generic.IDictionary(Of String, System.Data.DataTable))
            info.Text = Describe(path, values, Nothing)
            tabs.TabPages.Clear()
            For Each t In tables
                Dim page As New System.Windows.Forms.TabPage(t.Key)
                page.Controls.Add(New System.Windows.Forms.DataGridView With {.Dock = System.Windows.Forms.DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = t.Value})
                tabs.TabPages.Add(page)
            Next
        End Sub

        ''' <summary>The report as text: path and values, then (when given) each table row by row,
        ''' columns separated by tabs.</summary>
        Public Shared Function Describe(path As String, values As System.Collections.Generic.IEnumerable(Of String),
                                        tables As System.Collections.Generic.IDictionary(Of String, System.Data.DataTable)) As String
            Dim sb As New System.Text.StringBuilder()
            sb.AppendLine("Report: " & path)
            For Each v In values
                sb.AppendLine(v)
            Next
            If tables IsNot Nothing Then
                For Each t In tables
                    sb.AppendLine().AppendLine("[" & t.Key & "]")
                    If t.Value Is Nothing Then Continue For
                    Dim names As New System.Collections.Generic.List(Of String)
                    For Each c As System.Data.DataColumn In t.Value.Columns
                        names.Add(c.ColumnName)
                    Next
                    sb.AppendLine(String.Join(Microsoft.VisualBasic.ControlChars.Tab, names))
                    For Each r As System.Data.DataRow In t.Value.Rows
                        sb.AppendLine(String.Join(Microsoft.VisualBasic.ControlChars.Tab, r.ItemArray))
                    Next
                Next
            End If
            Return sb.ToString()
        End Function
    End Class

End Namespace
