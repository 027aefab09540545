' Runs designer initialization first, then names the report document and sets mirrored 0.5 left
' and top margins.
Partial Class rptSubStatus
  Public Sub New()
    MyBase.New()
    '
    ' Required for ActiveReports Designer support
    '
    InitializeComponent()

    Me.Document.Name = "Submission Status Report"
    Me.PageSettings.Margins.Left = 0.5
    Me.PageSettings.Margins.Top = 0.5
    Me.PageSettings.MirrorMargins = True

  End Sub

End Class
