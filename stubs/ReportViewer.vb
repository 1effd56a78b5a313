' Stand-in for Microsoft.Reporting.WinForms (the report renderer), which cannot be had here. It is not
' a renderer: RefreshReport reads the embedded .rdlc layout named by ReportEmbeddedResource, and shows
' the rows of each table that the layout holds, with the table's column headings and fields, taken
' from the data source of the same data set name. A missing layout or data source shows its error.
Imports System.Collections.ObjectModel
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public Property DisplayName As String
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
    End Class

    Public Class ServerReport
        Public Property BearerToken As Object
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Controls.Clear()
            Dim page As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            Try
                Dim stream = GetType(ReportViewer).Assembly.GetManifestResourceStream(If(LocalReport.ReportEmbeddedResource, ""))
                If stream Is Nothing Then Throw New InvalidOperationException("レポート定義 '" & LocalReport.ReportEmbeddedResource & "' が指定されていません。")
                Dim layout As XElement = XDocument.Load(stream).Root
                Dim ns As XNamespace = layout.Name.Namespace
                page.Controls.Add(New Label With {.Text = LocalReport.DisplayName, .AutoSize = True, .Font = New Font(Font.FontFamily, 14)})
                For Each table As XElement In layout.Descendants(ns + "Tablix")
                    Dim dataSetName As String = table.Element(ns + "DataSetName").Value
                    Dim source As ReportDataSource = LocalReport.DataSources.FirstOrDefault(Function(s) s.Name = dataSetName)
                    If source Is Nothing Then Throw New InvalidOperationException("データ ソース '" & dataSetName & "' のデータ ソース インスタンスが指定されていません。")
                    Dim fields = layout.Descendants(ns + "DataSet").First(Function(d) d.Attribute("Name").Value = dataSetName).Descendants(ns + "Field").ToDictionary(Function(f) f.Attribute("Name").Value, Function(f) f.Element(ns + "DataField").Value)
                    Dim lines = table.Descendants(ns + "TablixRow").Select(Function(r) r.Descendants(ns + "Value").Select(Function(v) v.Value).ToList()).ToList()
                    Dim grid As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .Width = Width - 30, .Height = Height - 60}
                    For Each heading As String In lines(0)
                        grid.Columns.Add(heading, heading)
                    Next
                    For Each row As DataRow In DirectCast(source.Value, DataTable).Rows
                        grid.Rows.Add(lines(1).Select(Function(expression) row(fields(Regex.Match(expression, "Fields!(.+)\.Value").Groups(1).Value)).ToString()).ToArray())
                    Next
                    page.Controls.Add(grid)
                Next
            Catch ex As Exception
                page.Controls.Add(New Label With {.Text = ex.Message, .AutoSize = True, .ForeColor = Color.Red})
            End Try
            Controls.Add(page)
        End Sub
    End Class
End Namespace
