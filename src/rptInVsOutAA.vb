''' <summary>
''' Layout, data field bindings and sections are defined in the designer partial.
''' </summary>
Public Class rptInVsOutAA

    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.Document.Name = "Distribution of Loans Inside Versus Outside the Assessment Area(s)"

    End Sub

End Class
