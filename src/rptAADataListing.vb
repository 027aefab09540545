Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Imports CRA.ClassLibrary

Public Class rptAADataListing
    ''*************************************************************************
    '' Report:               rptAADataListing - RegERF
    ''
    '' Description:          Report consisting of parent report public class and sub-report.
    ''
    '' Functions and Subs:    Detail1_Format
    ''
    ''*************************************************************************

    Public Sub New()
        MyBase.New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        Me.Document.Name = "Assessment Area Data Listing Report"
        'Set Defaults for Margins and header/footer distance
        PageSettings.Margins.Left = 0.5
        PageSettings.Margins.Right = 0.5
        PageSettings.Margins.Top = 0.5
        PageSettings.Margins.Bottom = 0.5

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ''*************************************************************************
        '' Class:               Detail1_Format
        ''
        '' Parameters:          N/A
        ''
        '' Return Values:       N/A
        ''
        '' Functions and Subs:  N/A
        ''
        ''*************************************************************************

        Dim rs As System.Data.DataSet
        Dim objReport As classReport
        Dim rptSub As rptAAGeographies
        Dim bError As Boolean
        Dim drValRows As System.Data.DataRow

        If txtAANumber.Text IsNot Nothing Then
            'A subreport object is called in the detail section
            rptSub = New rptAAGeographies()
            'I'm not sure why I can not just simply use a rs but I can't so
            'lets pass a dataset and then set the rs to the specific table
            'within the dataset...ta-da

            objReport = New classReport
            rs = New DataSet
            bError = False
            rs = objReport.getAAGeo(txtAANumber.Text)
            rptSub.DataSource = rs.Tables(0)
            rptSub.DataMember = rs.Tables(0).TableName
            SubReport1.Report = rptSub

            ' An area with no geography rows shows 0 and is reported as error free.
            lblRows.Text = "Number of Rows in Asmt Area: " & rs.Tables(0).Rows.Count
            For Each drValRows In rs.Tables(0).Rows
                ' Any geography row with a non-empty ValidityEditCodes marks the area as having
                ' errors. A null code gives an empty string here, so it counts as no error.
                If drValRows("ValidityEditCodes").ToString.Length > 0 Then bError = True
            Next
            ' Both branches set Visible because the label is reused for every detail record and
            ' would otherwise keep the last record's state.
            If bError Then
                lblErrorFree.Visible = False
            Else
                lblErrorFree.Visible = True
            End If

            ' Rows(0).Item(0) of the second table is compared with the current page number, so
            ' getAAGeo must return at least two tables with a row in the second, or this throws.
            If Me.PageNumber = rs.Tables(1).Rows(0).Item(0) Then
                PageBreak1.Enabled = False
            Else
                PageBreak1.Enabled = True
            End If
        End If

    End Sub

End Class
