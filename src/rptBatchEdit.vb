' Fills an ActiveReports page header with the current date and time and with transmittal details
' read from the shared application submission each time a page header is formatted.
Imports GrapeCity.ActiveReports

Public Class rptBatchEdit

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' Now is read on every header format, so each page shows when that page was formatted.
        lblDate.Text = "Date: " & Now.ToShortDateString
        lblTime.Text = "Time: " & Now.ToShortTimeString
        ' Joins RID, agency code and year with hyphens.
        lblRIDAgencyYear.Text = COMMON.classDESApp.submission.Transmittal.RID & "-" & _
                                COMMON.classDESApp.submission.Transmittal.agencyCode & "-" & _
                                COMMON.classDESApp.submission.Transmittal.year
        lblName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

    End Sub
End Class
