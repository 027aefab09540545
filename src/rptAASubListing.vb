''' <summary>
''' Formats each detail row by loading that row's assessment-area geographies into a subreport,
''' rewording the military flag, and using the same dataset for the page break and geography count
''' label.
''' </summary>
Public Class rptAASubListing

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Document.Name = "Submission Listing Report"
        Me.PageSettings.Margins.Left = 0.5F
        Me.PageSettings.Margins.Right = 0.5F
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim objData As New DataSet
        Dim subGeo As New rptAAGeographies
        Dim cReports As New classReport

        objData = cReports.getAAGeo(txtAANumber.Text)
        subGeo.DataSource = objData.Tables(0)
        subGeo.DataMember = objData.Tables(0).TableName
        SubReport1.Report = subGeo

        ' The mapping is inverted: "1" shows "No", and any other value, including empty, shows
        ' "Yes".
        If txtMilitaryFlag.Text = "1" Then
            txtMilitaryFlag.Text = "No"
        Else
            txtMilitaryFlag.Text = "Yes"
        End If

        ' The page break is off only when the page number equals the first cell of the second
        ' table, which must have a row.
        If Me.PageNumber = objData.Tables(1).Rows(0).Item(0) Then
            PageBreak1.Enabled = False
        Else
            PageBreak1.Enabled = True
        End If


        lblGeoTotal.Text = "Geography count for Assessment Area " & txtAANumber.Text & ": " & CStr(objData.Tables(0).Rows.Count)



    End Sub


End Class
