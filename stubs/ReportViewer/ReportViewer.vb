' Stands in for the report viewer of Microsoft.Reporting.WinForms, a renderer this machine lacks.
' Written from the program's own calls: the viewer reads the report definition (.rdlc) at
' LocalReport.ReportPath, refuses a parameter the report does not declare and a data set the report
' declares but gets no data source for, and shows plainly the parameter values and the rows of each
' data set (one grid per data set, its columns the data set's fields).
Imports System.Collections.ObjectModel
Imports System.Xml

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Enum ProcessingMode
        Local
    End Enum

    Public Class ReportParameter
        Friend ReadOnly Name As String
        Friend ReadOnly Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>
    ''' Value is a DataTable or a DataView; Name is the data set of the report it fills.
    ''' </summary>
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        Friend ReadOnly Values As New Dictionary(Of String, String)

        ''' <summary>
        ''' The elements of the report definition with the given name.
        ''' </summary>
        Friend Function Declared(element As String) As IEnumerable(Of XmlElement)
            Dim definition As New XmlDocument
            definition.Load(ReportPath)
            Return definition.GetElementsByTagName(element).Cast(Of XmlElement)
        End Function

        Public Sub SetParameters(parameter As ReportParameter)
            If Not Declared("ReportParameter").Any(Function(p) p.GetAttribute("Name") = parameter.Name) Then
                Throw New ArgumentException(String.Format("The report {0} declares no parameter '{1}'.", ReportPath, parameter.Name))
            End If
            Values(parameter.Name) = parameter.Value
        End Sub
    End Class

    Public Class ReportViewer
        Inherits FlowLayoutPanel

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode
        Public Property ProcessingMode As ProcessingMode

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
        End Sub

        ''' <summary>
        ''' The stand-in has one plain layout.
        ''' </summary>
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        ''' <summary>
        ''' Shows the report anew; what the report cannot be made from is shown in its place.
        ''' </summary>
        Public Sub RefreshReport()
            Controls.Clear()
            Try
                Dim dataSets = LocalReport.Declared("DataSet").ToList()
                For Each ds In dataSets
                    If Not LocalReport.DataSources.Any(Function(d) d.Name = ds.GetAttribute("Name")) Then
                        Throw New InvalidOperationException(String.Format("A data source instance has not been supplied for the data source '{0}'.", ds.GetAttribute("Name")))
                    End If
                Next
                For Each p In LocalReport.Declared("ReportParameter")
                    Dim value As String = ""
                    LocalReport.Values.TryGetValue(p.GetAttribute("Name"), value)
                    Controls.Add(New Label With {.Name = p.GetAttribute("Name"), .Text = p.GetAttribute("Name") & ": " & value, .AutoSize = True})
                Next
                For Each ds In dataSets
                    Dim source As Object = LocalReport.DataSources.First(Function(d) d.Name = ds.GetAttribute("Name")).Value
                    Dim grid As New DataGridView With {.Name = ds.GetAttribute("Name"), .AutoGenerateColumns = False, .ReadOnly = True,
                        .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
                        .Width = Math.Max(ClientSize.Width - 30, 300)}
                    For Each f As XmlElement In ds.GetElementsByTagName("Field")
                        grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = f.GetAttribute("Name"),
                            .HeaderText = f.GetAttribute("Name"), .DataPropertyName = f("DataField").InnerText})
                    Next
                    grid.DataSource = source
                    Dim rows As Integer = If(TypeOf source Is DataView, CType(source, DataView).Count, CType(source, DataTable).Rows.Count)
                    grid.Height = (rows + 1) * grid.RowTemplate.Height + 30
                    Controls.Add(New Label With {.Text = ds.GetAttribute("Name"), .AutoSize = True})
                    Controls.Add(grid)
                Next
            Catch ex As Exception
                Controls.Add(New Label With {.Name = "error", .Text = ex.Message, .AutoSize = True})
            End Try
        End Sub
    End Class

End Namespace
