''' <summary>
''' Preview of a report: runs it if it has not run yet, shows its pages, and prints them.
''' </summary>
Public Class frmReportViewer

    Public rpt As GrapeCity.ActiveReports.SectionReport

    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rptViewer.LoadDocument(rpt)
    End Sub

    Private Sub tbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPrint.Click
        GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, True, True)
    End Sub

    Private Sub tbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbClose.Click
        Me.Close()
    End Sub

End Class
