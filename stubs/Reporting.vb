' Stand-in for the Microsoft Report Viewer WinForms control (not served by any registry here). A
' report renderer is not rebuilt: the viewer keeps the report name, data sources and parameters it
' is given, and RefreshReport shows them plainly (parameters, then each data source's rows) in a
' read-only text box inside the viewer.
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Collections.Specialized
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportDataSource
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        ''' <summary>
        ''' The rows: a DataTable.
        ''' </summary>
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub

        Public Property Name As String
        Public ReadOnly Property Values As New StringCollection
    End Class

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        ''' <summary>
        ''' The parameters given through SetParameters, in the order first given; a parameter given
        ''' again by name replaces the earlier one.
        ''' </summary>
        Public ReadOnly Property Parameters As New List(Of ReportParameter)

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p As ReportParameter In parameters
                Dim i As Integer = Me.Parameters.FindIndex(Function(q) String.Equals(q.Name, p.Name, StringComparison.OrdinalIgnoreCase))
                If i >= 0 Then
                    Me.Parameters(i) = p
                Else
                    Me.Parameters.Add(p)
                End If
            Next
        End Sub

        Public Sub SetBasePermissionsForSandboxAppDomain(permissions As System.Security.PermissionSet)
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .BackColor = Color.White, .Font = New Font(FontFamily.GenericMonospace, 9.0!)}

        Public Sub New()
            Controls.Add(_text)
        End Sub

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ProcessingMode As ProcessingMode = ProcessingMode.Local
        Public Property ShowParameterPrompts As Boolean = True
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        Public Property ZoomPercent As Integer = 100
        Public Property DocumentMapCollapsed As Boolean
        Public ReadOnly Property PrinterSettings As New System.Drawing.Printing.PrinterSettings
        Public ReadOnly Property DisplayMode As DisplayMode

        Public Sub SetDisplayMode(mode As DisplayMode)
            _DisplayMode = mode
        End Sub

        ''' <summary>
        ''' Shows the report's name, its parameters and the rows of each data source, columns
        ''' separated by tabs.
        ''' </summary>
        Public Sub RefreshReport()
            Dim sb As New StringBuilder
            If Not String.IsNullOrEmpty(LocalReport.ReportEmbeddedResource) Then
                sb.AppendLine("Report: " & LocalReport.ReportEmbeddedResource)
                sb.AppendLine()
            End If
            If LocalReport.Parameters.Count > 0 Then
                sb.AppendLine("Parameters")
                For Each p As ReportParameter In LocalReport.Parameters
                    sb.AppendLine("  " & p.Name & ": " & String.Join(", ", p.Values.Cast(Of String)()))
                Next
                sb.AppendLine()
            End If
            For Each ds As ReportDataSource In LocalReport.DataSources
                Dim table As DataTable = TryCast(ds.Value, DataTable)
                If table Is Nothing Then
                    sb.AppendLine(ds.Name)
                Else
                    sb.AppendLine(ds.Name & " (" & table.Rows.Count & " rows)")
                    sb.AppendLine("  " & String.Join(vbTab, table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                    For Each row As DataRow In table.Rows
                        sb.AppendLine("  " & String.Join(vbTab, row.ItemArray.Select(Function(v) Convert.ToString(v))))
                    Next
                End If
                sb.AppendLine()
            Next
            _text.Text = sb.ToString()
        End Sub
    End Class

End Namespace
