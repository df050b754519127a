' Form that, on load, sets print layout with full-page zoom and then refreshes the report; a close
' button shuts it, and callers may store a report name beforehand.
Imports Microsoft.Reporting.WinForms

Public Class frmReport

    Dim dbc As New Model
    Dim dt As DataTable
    Dim rpt As String
    Public params As New List(Of ReportParameter)


    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rv.SetDisplayMode(DisplayMode.PrintLayout)
        rv.ZoomMode = ZoomMode.FullPage

        ' Refresh comes after the display and zoom settings so that rendering uses them.
        rv.RefreshReport()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub setDataTable(ByVal dt As DataTable)

    End Sub

    Public Sub setReportName(ByVal name As String)
        rpt = name
    End Sub
End Class
