' Stand-in for the commercial section-report library: PDF export of a run report's pages, written as
' a minimal PDF (Helvetica text objects).
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section

Namespace GrapeCity.ActiveReports.Export.Pdf.Section

    ''' <summary>
    ''' Export writes only each page's text items, as Helvetica or Helvetica-Bold, with no lines,
    ''' images or embedded fonts, unlike the library's export, which renders the whole page.
    ''' </summary>
    Public Class PdfExport
        ''' <summary>
        ''' Export never reads Security, so Permissions set here neither encrypt nor restrict the
        ''' file, unlike the library, which applies them to the PDF.
        ''' </summary>
        Public ReadOnly Property Security As New PdfSecurity

        ''' <summary>Writes the document's pages to <paramref name="filePath"/>.</summary>
        Public Sub Export(document As SectionDocument, filePath As String)
            Dim latin As Encoding = Encoding.GetEncoding("iso-8859-1")
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim w As Single = document.PaperWidth * 72, h As Single = document.PaperHeight * 72
            Dim n As Integer = document.Pages.Count
            Dim objects As New List(Of String) From {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" & String.Join(" ", Enumerable.Range(0, n).Select(Function(i) (5 + 2 * i) & " 0 R")) & "] /Count " & n & " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"}
            For i As Integer = 0 To n - 1
                Dim content As New StringBuilder
                For Each t In document.Pages(i)
                    Dim x As Single = t.X * 72, tw As Single = t.Text.Length * t.Size * 0.5F
                    If t.Align = TextAlignment.Right Then x += t.Width * 72 - tw
                    If t.Align = TextAlignment.Center Then x += (t.Width * 72 - tw) / 2
                    Dim text As String = t.Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                    content.AppendLine(String.Format(inv, "BT /F{0} {1:0.##} Tf {2:0.##} {3:0.##} Td ({4}) Tj ET",
                        If(t.Bold, 2, 1), t.Size, Math.Max(0, x), h - t.Y * 72 - t.Size, text))
                Next
                objects.Add(String.Format(inv, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0:0.##} {1:0.##}] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents {2} 0 R >>", w, h, 6 + 2 * i))
                objects.Add("<< /Length " & latin.GetByteCount(content.ToString()) & " >>" & vbLf & "stream" & vbLf & content.ToString() & "endstream")
            Next
            Using f As New FileStream(filePath, FileMode.Create)
                Dim offsets As New List(Of Long)
                Dim write = Sub(s As String)
                                Dim b = latin.GetBytes(s)
                                f.Write(b, 0, b.Length)
                            End Sub
                write("%PDF-1.4" & vbLf)
                For i As Integer = 0 To objects.Count - 1
                    offsets.Add(f.Position)
                    write((i + 1) & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = f.Position
                write("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    write(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                write("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            End Using
        End Sub
    End Class

    Public Class PdfSecurity
        Public Property Permissions As PdfPermissions
    End Class

    <Flags>
    Public Enum PdfPermissions
        AllowPrint = 1
        AllowModifyContents = 2
        AllowCopy = 4
        AllowModifyAnnotations = 8
        AllowFillIn = 16
        AllowAccessibleReaders = 32
        AllowAssembly = 64
    End Enum

End Namespace
