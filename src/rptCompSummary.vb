Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document

''' <summary>
''' Layout lives in the designer part; this part only names the document.
''' </summary>
Public Class rptCompSummary

#Region " ActiveReports Designer generated code "

    Public Sub New()


        MyBase.New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.Document.Name = "Composite Summary Report"
    End Sub

#End Region

End Class
