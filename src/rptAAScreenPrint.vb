Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' Page header shows the area fields; detail prints one geography per row.
''' </summary>
Public Class rptAAScreenPrint

  Public Sub New()
    MyBase.New()

    'This call is required by the ActiveReports designer.
    InitializeComponent()

    ' This is a programatic workaround replace the InitializeReport event
    Document.Name = "Assessment Area"

  End Sub

End Class
