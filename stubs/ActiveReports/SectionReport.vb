' Stand-in for the commercial section-report library: the report class, which runs its sections
' over the bound rows and lays the text of the printed controls out on pages.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports

    Public Class SectionReport
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Document As New SectionDocument
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property StyleSheet As New List(Of DDCssLib.StyleSheetRule)
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property PrintWidth As Single
        Public Property MaxPages As Integer = 10000
        Public Property MasterReport As Boolean
        ''' <summary>
        ''' This is only stored and no report script ever runs in this stub, while the library runs
        ''' the report's script in this language.
        ''' </summary>
        Public Property ScriptLanguage As String

        Private _pageNumber As Integer
        Private runDate As Date
        Private page As List(Of PageText)
        Private y, bottom As Single
        Private bodyOnPage, breakPending, breakAfter, stopped As Boolean

        Public ReadOnly Property PageNumber As Integer
            Get
                Return _pageNumber
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Lays the report out again from the start: page header per page, group headers once,
        ''' the Detail per row (once when unbound), group footers once, page footer per page.</summary>
        Public Sub Run()
            runDate = Now
            _pageNumber = 0
            page = Nothing
            breakPending = False
            breakAfter = False
            stopped = False
            Document.Pages.Clear()
            Document.PaperWidth = PageSettings.PaperWidth
            Document.PaperHeight = PageSettings.PaperHeight
            NewPage()
            RunBody(Sub(items, height) Place(items, height))
            FinishPage()
            For Each p In Document.Pages
                For Each t In p
                    t.Text = t.Text.Replace("{PageCount}", CStr(Document.Pages.Count))
                Next
            Next
        End Sub

        ' Renders the group headers, the detail rows and the group footers in Sections order.
        Private Sub RunBody(place As Action(Of List(Of PageText), Single))
            Dim rows As New List(Of DataRow)
            Dim table As DataTable = TryCast(DataSource, DataTable)
            Dim ds As DataSet = TryCast(DataSource, DataSet)
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then
                table = If(ds.Tables.Contains(DataMember), ds.Tables(DataMember), ds.Tables(0))
            End If
            If table IsNot Nothing Then
                rows.AddRange(table.Rows.Cast(Of DataRow))
            ElseIf DataSource Is Nothing Then
                rows.Add(Nothing)
            End If
            For Each s In Sections
                If TypeOf s Is PageHeader OrElse TypeOf s Is PageFooter Then Continue For
                ' Group headers and footers render once for the whole run, whereas the library
                ' repeats them each time the group's grouping value changes.
                For Each row In If(TypeOf s Is Detail, rows, New List(Of DataRow) From {Nothing})
                    If breakPending AndAlso bodyOnPage Then NewPage()
                    breakPending = False
                    If stopped Then Return
                    Dim items As New List(Of PageText)
                    Dim height As Single = Render(s, row, items)
                    If s.Visible Then place(items, height)
                    If stopped Then Return
                Next
            Next
        End Sub

        ' Binds a visible section to the row, raises its Format event and collects the text of its visible
        ' controls (a subreport's rows grow the section). Returns the section's height.
        Private Function Render(s As Section, row As DataRow, items As List(Of PageText)) As Single
            If Not s.Visible Then Return 0
            For Each c In s.Controls.OfType(Of TextControl)
                If row IsNot Nothing AndAlso Not String.IsNullOrEmpty(c.DataField) Then c.Bind(row)
            Next
            s.RaiseFormat()
            If Not s.Visible Then Return 0
            Dim growth As Single = 0, growFrom As Single = Single.MaxValue
            For Each sr In s.Controls.OfType(Of SubReport)
                If sr.Visible AndAlso sr.Report IsNot Nothing Then
                    Dim subItems As New List(Of PageText)
                    Dim h As Single = sr.Report.RunEmbedded(subItems, _pageNumber)
                    For Each t In subItems
                        t.X += sr.Left
                        t.Y += sr.Top
                    Next
                    items.AddRange(subItems)
                    growth = Math.Max(growth, h - sr.Height)
                    growFrom = Math.Min(growFrom, sr.Top + sr.Height)
                End If
            Next
            For Each c In s.Controls.OfType(Of TextControl)
                If c.Visible Then
                    Dim text As String = c.Text
                    If TypeOf c Is ReportInfo Then text = Expand(DirectCast(c, ReportInfo).FormatString)
                    Dim top As Single = c.Top + If(c.Top >= growFrom, growth, 0)
                    items.AddRange(PageText.Lines(c, text, top))
                End If
            Next
            If s.Controls.OfType(Of PageBreak).Any(Function(b) b.Visible AndAlso b.Enabled) Then breakAfter = True
            ' the section grows to hold its controls
            Return Math.Max(s.Height + growth, items.Select(Function(t) t.Y + t.Height).DefaultIfEmpty(0).Max())
        End Function

        ' Runs this report inside a parent's section (no page header or footer); returns the height used.
        Friend Function RunEmbedded(items As List(Of PageText), pageNumber As Integer) As Single
            runDate = Now
            _pageNumber = pageNumber
            Dim used As Single = 0
            RunBody(Sub(block, height)
                        For Each t In block
                            t.Y += used
                        Next
                        items.AddRange(block)
                        used += height
                    End Sub)
            breakAfter = False
            Return used
        End Function

        Private Function Expand(format As String) As String
            Return Regex.Replace(If(format, ""), "\{(PageNumber|RunDateTime)(:([^}]*))?\}",
                Function(m) If(m.Groups(1).Value = "PageNumber", CStr(_pageNumber),
                               If(m.Groups(3).Success, runDate.ToString(m.Groups(3).Value), runDate.ToString())))
        End Function

        ' Puts a section's items on the page, starting a new page when it doesn't fit; a section taller
        ' than a page is split between its items.
        Private Sub Place(items As List(Of PageText), height As Single)
            If y + height > bottom AndAlso bodyOnPage Then NewPage()
            If stopped Then Return
            Dim shift As Single = 0
            For Each t In items.OrderBy(Function(i) i.Y)
                If y + t.Y - shift + t.Height > bottom AndAlso t.Y > shift Then
                    NewPage()
                    If stopped Then Return
                    shift = t.Y
                End If
                t.Y += y - shift
                page.Add(t)
            Next
            y += height - shift
            bodyOnPage = True
            breakPending = breakAfter
            breakAfter = False
        End Sub

        Private Sub NewPage()
            If page IsNot Nothing Then
                If _pageNumber >= MaxPages Then
                    stopped = True
                    Return
                End If
                FinishPage()
            End If
            _pageNumber += 1
            page = New List(Of PageText)
            Document.Pages.Add(page)
            bodyOnPage = False
            y = PageSettings.Margins.Top
            Dim footer = Sections.OfType(Of PageFooter).FirstOrDefault()
            bottom = PageSettings.PaperHeight - PageSettings.Margins.Bottom - If(footer IsNot Nothing AndAlso footer.Visible, footer.Height, 0)
            For Each s In Sections.OfType(Of PageHeader)
                Dim items As New List(Of PageText)
                Dim height As Single = Render(s, Nothing, items)
                For Each t In items
                    t.Y += y
                Next
                page.AddRange(items)
                y += height
            Next
        End Sub

        Private Sub FinishPage()
            For Each s In Sections.OfType(Of PageFooter)
                Dim items As New List(Of PageText)
                Render(s, Nothing, items)
                For Each t In items
                    t.Y += PageSettings.PaperHeight - PageSettings.Margins.Bottom - s.Height
                Next
                page.AddRange(items)
            Next
            For Each t In page
                t.X += PageSettings.Margins.Left
            Next
        End Sub

    End Class

    Public Class PageSettings
        Public ReadOnly Property Margins As New Margins
        Public Property PaperHeight As Single = 11
        Public Property PaperWidth As Single = 8.5
        ''' <summary>
        ''' Orientation, MirrorMargins and Margins.Right are only stored: the layout uses PaperWidth
        ''' and PaperHeight as given, whereas the library turns the page for landscape and swaps the
        ''' side margins on facing pages when margins are mirrored.
        ''' </summary>
        Public Property Orientation As Document.Section.PageOrientation
        Public Property MirrorMargins As Boolean
    End Class

    Public Class Margins
        Public Property Left As Single = 1
        Public Property Right As Single = 1
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
    End Class

    ''' <summary>Prints a run report's pages through its Document.Printer.</summary>
    Public NotInheritable Class PrintExtension
        ''' <summary>
        ''' usePrintingThread is ignored and the call goes straight to Document.Print, while the
        ''' library can print on a separate thread when it is true.
        ''' </summary>
        Public Shared Function Print(document As SectionDocument, showPrintDialog As Boolean, showProgress As Boolean, Optional usePrintingThread As Boolean = True) As Boolean
            Return document.Print(showPrintDialog, showProgress)
        End Function
    End Class

End Namespace

Namespace DDCssLib
    ''' <summary>A named style rule of a report's style sheet (kept, not applied).</summary>
    Public Class StyleSheetRule
        Public Sub New(css As String, name As String, Optional parent As String = Nothing)
        End Sub
    End Class
End Namespace
