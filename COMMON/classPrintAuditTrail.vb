''' <summary>
''' Prints (or previews) a plain-text audit trail in a fixed-pitch font: title and run date at the
''' top of every page, then the column heading lines, then the text, page after page.
''' </summary>
Public Class classPrintAuditTrail

    Public Enum TitleStyle
        Normal = FontStyle.Regular
        Bold = FontStyle.Bold
    End Enum

    ''' <summary>
    ''' Characters that must fit across the page; the body font is sized for it.
    ''' </summary>
    Public Enum CharsPerLine
        AuditLength = 112
    End Enum

    Public Enum PrintPreview
        Print
        Preview
    End Enum

    Public Enum PrintOrientation
        Portrait
        Landscape
    End Enum

    Public TitleFontSize As Single = 12
    Public TitleFontStyle As TitleStyle = TitleStyle.Normal
    ' Frame each page.
    Public DrawBox As Boolean

    Public Sub PrintOrPreview(ByVal lineLength As CharsPerLine, ByVal text As String, ByVal title As String, ByVal runDate As Date, _
            ByVal output As PrintPreview, ByVal orientation As PrintOrientation, ByVal ParamArray columnHeadings() As String)
        Dim lines() As String = text.Replace(vbCr, "").Split(CChar(vbLf))
        Dim nextLine As Integer = 0
        Dim doc As New Printing.PrintDocument
        doc.DocumentName = title.Trim
        AddHandler doc.EndPrint, AddressOf GrapeCity.ActiveReports.Document.Printer.NameJob
        doc.DefaultPageSettings.Landscape = (orientation = PrintOrientation.Landscape)

        AddHandler doc.BeginPrint, Sub() nextLine = 0
        AddHandler doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs)
                                      Dim area As Rectangle = e.MarginBounds
                                      ' Mono's printer graphics place text in points rather than the page's 1/100 inch, a third larger.
                                      If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not doc.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
                                      ' A fixed-pitch character is at most about 0.65 em wide; page units are 1/100 inch.
                                      Using titleFont As New Font(FontFamily.GenericMonospace, TitleFontSize, CType(TitleFontStyle, FontStyle)), _
                                            bodyFont As New Font(FontFamily.GenericMonospace, CSng(area.Width * 0.72 / (CInt(lineLength) * 0.65)))
                                          Dim y As Single = area.Top
                                          e.Graphics.DrawString(title, titleFont, Brushes.Black, area.Left, y)
                                          e.Graphics.DrawString(runDate.ToString, bodyFont, Brushes.Black, area.Right - e.Graphics.MeasureString(runDate.ToString, bodyFont).Width, y + titleFont.GetHeight(e.Graphics))
                                          y += titleFont.GetHeight(e.Graphics) * 2
                                          For Each heading As String In columnHeadings
                                              e.Graphics.DrawString(heading, bodyFont, Brushes.Black, area.Left, y)
                                              y += bodyFont.GetHeight(e.Graphics)
                                          Next
                                          Do While nextLine < lines.Length AndAlso y + bodyFont.GetHeight(e.Graphics) <= area.Bottom
                                              e.Graphics.DrawString(lines(nextLine), bodyFont, Brushes.Black, area.Left, y)
                                              y += bodyFont.GetHeight(e.Graphics)
                                              nextLine += 1
                                          Loop
                                      End Using
                                      e.Graphics.ResetTransform()
                                      If DrawBox Then e.Graphics.DrawRectangle(Pens.Black, Rectangle.Inflate(area, 10, 10))
                                      e.HasMorePages = nextLine < lines.Length
                                  End Sub

        If output = PrintPreview.Preview Then
            Dim dlg As New PrintPreviewDialog
            dlg.Document = doc
            dlg.ShowDialog()
        Else
            doc.Print()
        End If
    End Sub

End Class
