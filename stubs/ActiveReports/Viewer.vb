' Stand-in for the commercial section-report library: the Windows Forms viewer, a scrolling control
' that paints a run report's pages.
Imports GrapeCity.ActiveReports.Document

Namespace GrapeCity.ActiveReports.Viewer.Win

    Public Class Viewer

        Private Const Gap As Single = 0.25F

        ''' <summary>The document shown.</summary>
        Public ReadOnly Property Document As SectionDocument

        ''' <summary>Shows the report's pages, running it first if it has none yet.</summary>
        Public Sub LoadDocument(report As SectionReport)
            If report.Document.Pages.Count = 0 Then report.Run()
            _Document = report.Document
            AutoScrollMinSize = New Size(CInt((Document.PaperWidth + 2 * Gap) * 96),
                                         CInt(((Document.PaperHeight + Gap) * Document.Pages.Count + Gap) * 96))
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Document Is Nothing Then Return
            For i As Integer = 0 To Document.Pages.Count - 1
                Document.DrawPage(e.Graphics, i, Gap + AutoScrollPosition.X / e.Graphics.DpiX,
                                  Gap + i * (Document.PaperHeight + Gap) + AutoScrollPosition.Y / e.Graphics.DpiY, e.Graphics.DpiX)
            Next
        End Sub

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        ''' <summary>Ctrl+P prints the document.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = (Keys.Control Or Keys.P) AndAlso Document IsNot Nothing Then
                Document.Print(True, True)
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

    End Class

End Namespace
