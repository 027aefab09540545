' Stand-in for the commercial section-report library: the document a report run produces (its pages
' of text), its printer and the enums of the Document.Section namespace.
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports.Document

    Public Class SectionDocument
        Public Property Name As String
        ''' <summary>The pages of the last run, each a list of text items.</summary>
        Public ReadOnly Property Pages As New List(Of List(Of PageText))
        Public ReadOnly Property Printer As Printer
        Friend PaperWidth As Single = 8.5, PaperHeight As Single = 11

        Public Sub New()
            Printer = New Printer(Me)
        End Sub

        Public Function Print(showPrintDialog As Boolean, showProgress As Boolean) As Boolean
            If showPrintDialog Then
                Using dlg As New PrintDialog With {.Document = Printer}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return False
                End Using
            End If
            Try
                Printer.Print()
                Return True
            Catch ex As InvalidPrinterException
                Return False
            End Try
        End Function

        ''' <summary>Lets go of the pages of the last run and of the printer.</summary>
        Public Sub Dispose()
            Pages.Clear()
            Printer.Dispose()
        End Sub

        ''' <summary>Draws page <paramref name="index"/> with its top left corner at (left, top) in inches;
        ''' <paramref name="scale"/> is the graphics' units per inch, <paramref name="fontScale"/> scales the text.</summary>
        Friend Sub DrawPage(g As Graphics, index As Integer, left As Single, top As Single, scale As Single, Optional fontScale As Single = 1)
            g.FillRectangle(Brushes.White, left * scale, top * scale, PaperWidth * scale, PaperHeight * scale)
            Using fmt As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip)
                For Each t In Pages(index)
                    fmt.Alignment = CType(t.Align, StringAlignment)
                    Using f As New Font("Arial", t.Size * fontScale, If(t.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Point)
                        g.DrawString(t.Text, f, Brushes.Black, New RectangleF((left + t.X) * scale, (top + t.Y) * scale, t.Width * scale, t.Height * 2 * scale), fmt)
                    End Using
                Next
            End Using
        End Sub
    End Class

    ''' <summary>The document's printer: prints the pages of the last run, one per sheet.</summary>
    Public Class Printer
        Inherits PrintDocument

        Private ReadOnly doc As SectionDocument
        Private pageIndex As Integer

        Friend Sub New(document As SectionDocument)
            doc = document
        End Sub

        ''' <summary>"" means the default printer.</summary>
        Public Property PrinterName As String
            Get
                Return PrinterSettings.PrinterName
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then PrinterSettings = New PrinterSettings() Else PrinterSettings.PrinterName = value
            End Set
        End Property

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            pageIndex = 0
            If String.IsNullOrEmpty(DocumentName) OrElse DocumentName = "document" Then DocumentName = doc.Name
            e.Cancel = doc.Pages.Count = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            e.Graphics.PageUnit = GraphicsUnit.Point
            ' Mono's printer graphics draw text a third larger than its size (as at 96 rather than 72 to the inch).
            doc.DrawPage(e.Graphics, pageIndex, -e.PageSettings.HardMarginX / 100, -e.PageSettings.HardMarginY / 100, 72, If(Type.GetType("Mono.Runtime") Is Nothing, 1, 0.75F))
            pageIndex += 1
            e.HasMorePages = pageIndex < doc.Pages.Count
            MyBase.OnPrintPage(e)
        End Sub

        Protected Overrides Sub OnEndPrint(e As PrintEventArgs)
            NameJob(Me, e)
            MyBase.OnEndPrint(e)
        End Sub

        ''' <summary>
        ''' Mono's CUPS printing writes the job's name into a copy of its job record, so every job
        ''' reaches the queue as "Untitled"; under Mono the name is put into the record itself here,
        ''' before the job is sent. An EndPrint handler of any PrintDocument (COMMON's audit trail too).
        ''' </summary>
        Public Shared Sub NameJob(sender As Object, e As PrintEventArgs)
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
            Dim jobs As Hashtable = TryCast(GetType(PrintDocument).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix")?.GetField("doc_info", flags)?.GetValue(Nothing), Hashtable)
            Dim context As Object = GetType(PrintEventArgs).GetProperty("GraphicsContext", flags)?.GetValue(e)
            If jobs IsNot Nothing AndAlso context IsNot Nothing Then
                ' The record is a structure: it is changed as a ValueType (an Object copy would be
                ' changed instead) and stored back.
                Dim hdc As Object = context.GetType().GetProperty("Hdc", flags).GetValue(context)
                Dim job As ValueType = TryCast(jobs(hdc), ValueType)
                If job IsNot Nothing Then
                    job.GetType().GetField("title").SetValue(job, CType(sender, PrintDocument).DocumentName)
                    jobs(hdc) = job
                End If
            End If
        End Sub
    End Class

    ''' <summary>One line of printed text: position and width in inches from the page's top left corner.</summary>
    Public Class PageText
        Public X, Y, Width, Height As Single
        Public Text As String
        Public Size As Single
        Public Bold As Boolean
        Public Align As TextAlignment

        ' Splits a control's text into lines that fit its width (Helvetica-like widths) and places them.
        Friend Shared Iterator Function Lines(c As TextControl, text As String, top As Single) As IEnumerable(Of PageText)
            Dim size As Single = c.FontSize
            Dim perLine As Integer = Math.Max(1, CInt(Math.Floor(c.Width * 72 / (size * 0.45F))))
            Dim n As Integer = 0
            For Each para In If(text, "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                Do
                    Dim line As String = para
                    If line.Length > perLine AndAlso c.Wraps Then
                        Dim cut As Integer = line.LastIndexOf(" "c, perLine)
                        If cut <= 0 Then cut = line.IndexOf(" "c)
                        If cut <= 0 Then cut = line.Length
                        line = para.Substring(0, cut)
                        para = para.Substring(cut).TrimStart()
                    Else
                        para = ""
                    End If
                    If line.Trim() <> "" Then
                        Yield New PageText With {.X = c.Left, .Y = top + n * size * 1.2F / 72, .Width = c.Width,
                            .Height = size * 1.2F / 72, .Text = line, .Size = size, .Bold = c.IsBold, .Align = c.TextAlign}
                    End If
                    n += 1
                Loop While para <> ""
            Next
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Section
    Public Enum TextAlignment
        Left
        Center
        Right
    End Enum

    Public Enum VerticalTextAlignment
        Top
        Bottom
    End Enum

    Public Enum WrapMode
        WordWrap
        NoWrap
    End Enum

    Public Enum PageOrientation
        Portrait
    End Enum
End Namespace
