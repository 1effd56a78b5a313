' Stand-in for Microsoft.Reporting.WinForms (the report renderer), which cannot be had here. It is not
' a renderer: RefreshReport reads the embedded .rdlc layout named by ReportEmbeddedResource, and shows
' its text boxes and the rows of each of its tables, with the table's headings and fields, taken from
' the data source of the table's data set. A missing layout or data source shows its error instead.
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

        ''' <summary>
        ''' Ignores the mode given, unlike the real ReportViewer, which switches to a page-by-page
        ''' print layout view when given PrintLayout.
        ''' </summary>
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
                For Each dataSet As XElement In layout.Descendants(ns + "DataSet")
                    Dim name As String = dataSet.Attribute("Name").Value
                    If Not LocalReport.DataSources.Any(Function(s) s.Name = name) Then Throw New InvalidOperationException("データ ソース '" & name & "' のデータ ソース インスタンスが指定されていません。")
                Next
                For Each item As XElement In layout.Element(ns + "Body").Element(ns + "ReportItems").Elements()
                    If item.Name = ns + "Textbox" Then
                        page.Controls.Add(New Label With {.Text = item.Descendants(ns + "Value").First().Value, .AutoSize = True, .Font = New Font(Font.FontFamily, 14)})
                        Continue For
                    End If
                    Dim dataSetName As String = item.Element(ns + "DataSetName").Value
                    Dim source As ReportDataSource = LocalReport.DataSources.First(Function(s) s.Name = dataSetName)
                    Dim fields = layout.Descendants(ns + "DataSet").First(Function(d) d.Attribute("Name").Value = dataSetName).Descendants(ns + "Field").ToDictionary(Function(f) f.Attribute("Name").Value, Function(f) f.Element(ns + "DataField").Value)
                    Dim lines = item.Descendants(ns + "TablixRow").Select(Function(r) r.Descendants(ns + "Value").Select(Function(v) v.Value).ToList()).ToList()
                    Dim grid As New DataGridView With {.Name = item.Attribute("Name").Value, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .Width = Width - 30, .Height = Height - 60}
                    For Each heading As String In lines(0)
                        grid.Columns.Add(heading, heading)
                    Next
                    For Each row As DataRow In DirectCast(source.Value, DataTable).Rows
                        ' Each grid row is built from the table's second row alone, and only
                        ' expressions of the form Fields!name.Value are read, mapped through the
                        ' data set's Field to its DataField column; the real renderer evaluates
                        ' any report expression, including functions and arithmetic.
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
