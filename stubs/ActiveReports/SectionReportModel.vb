' Stand-in for the commercial section-report library: report sections and the controls placed on them.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports GrapeCity.ActiveReports.Document.Section

Namespace GrapeCity.ActiveReports.SectionReportModel

    ''' <summary>A band of a report; raises Format each time it is laid out.</summary>
    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Controls As New List(Of ARControl)
        Public Event Format As EventHandler

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    ''' <summary>A control on a section; position and size in inches.</summary>
    Public MustInherit Class ARControl
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Visible As Boolean = True
        Public Property Location As PointF
        Public Property Size As SizeF

        Public Property Left As Single
            Get
                Return Location.X
            End Get
            Set(value As Single)
                Location = New PointF(value, Location.Y)
            End Set
        End Property

        Public Property Top As Single
            Get
                Return Location.Y
            End Get
            Set(value As Single)
                Location = New PointF(Location.X, value)
            End Set
        End Property

        Public Property Width As Single
            Get
                Return Size.Width
            End Get
            Set(value As Single)
                Size = New SizeF(value, Size.Height)
            End Set
        End Property

        Public Property Height As Single
            Get
                Return Size.Height
            End Get
            Set(value As Single)
                Size = New SizeF(Size.Width, value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A control that prints text: Label, TextBox, ReportInfo, RichTextBox.</summary>
    Public MustInherit Class TextControl
        Inherits ARControl

        Public Overridable Property Text As String
        Public Property DataField As String
        Public Property Font As Font
        Public Property Style As String
        Public Property Alignment As TextAlignment
        Public Property WrapMode As WrapMode
        Public Property ForeColor As Color

        Friend Overridable Sub Bind(row As DataRow)
            Text = If(row.Table.Columns.Contains(DataField), row(DataField).ToString(), "")
        End Sub

        Private Function StyleValue(name As String) As String
            Dim m = Regex.Match(If(Style, ""), name & "\s*:\s*([^;]+)")
            Return If(m.Success, m.Groups(1).Value.Trim(), "")
        End Function

        Friend ReadOnly Property FontSize As Single
            Get
                Dim m = Regex.Match(StyleValue("font-size"), "^[\d.]+")
                If m.Success Then Return CSng(Val(m.Value))
                Return If(Font IsNot Nothing, Font.SizeInPoints, 10)
            End Get
        End Property

        Friend ReadOnly Property IsBold As Boolean
            Get
                Return StyleValue("font-weight") = "bold" OrElse (Font IsNot Nothing AndAlso Font.Bold)
            End Get
        End Property

        Friend ReadOnly Property TextAlign As TextAlignment
            Get
                Select Case StyleValue("text-align")
                    Case "center" : Return TextAlignment.Center
                    Case "right" : Return TextAlignment.Right
                    Case "left" : Return TextAlignment.Left
                End Select
                Return Alignment
            End Get
        End Property

        Friend ReadOnly Property Wraps As Boolean
            Get
                Return WrapMode = WrapMode.WordWrap AndAlso StyleValue("white-space") <> "nowrap" AndAlso Not TypeOf Me Is ReportInfo
            End Get
        End Property
    End Class

    Public Class Label
        Inherits TextControl
        Public Property HyperLink As String
        Public Property VerticalAlignment As VerticalTextAlignment
        Public Property MultiLine As Boolean
    End Class

    Public Class TextBox
        Inherits TextControl
        Public Property OutputFormat As String
        Public Property DistinctField As String
        Public Property CharacterSpacing As Single

        ''' <summary>The bound value, with OutputFormat applied to numbers.</summary>
        Friend Overrides Sub Bind(row As DataRow)
            Dim value As Object = If(row.Table.Columns.Contains(DataField), row(DataField), "")
            ' Only numeric values get OutputFormat here, so a date prints with its default
            ' ToString; the library applies OutputFormat to dates as well.
            If String.IsNullOrEmpty(OutputFormat) OrElse Not IsNumeric(value) Then
                Text = value.ToString()
            ElseIf TypeOf value Is IFormattable AndAlso Not TypeOf value Is String Then
                Text = DirectCast(value, IFormattable).ToString(OutputFormat, Nothing)
            Else
                Text = CDec(value).ToString(OutputFormat)
            End If
        End Sub
    End Class

    ''' <summary>Prints its FormatString with {PageNumber}, {PageCount} and {RunDateTime[:format]} filled in.</summary>
    Public Class ReportInfo
        Inherits TextControl
        Public Property FormatString As String
        ''' <summary>
        ''' These are only stored, so page numbers always count from the start of the report, while
        ''' the library can restart them for each group.
        ''' </summary>
        Public Property SummaryGroup As String
        Public Property SummaryRunning As SummaryRunning
    End Class

    ''' <summary>Prints the plain text of its RTF.</summary>
    Public Class RichTextBox
        Inherits TextControl
        ''' <summary>
        ''' Text comes only from RTF: setting Text is ignored, and so are AutoReplaceFields and the
        ''' Selection properties. The library's RichTextBox replaces its content when Text is set
        ''' and fills bracketed field names with data when AutoReplaceFields is on.
        ''' </summary>
        Public Property RTF As String
        Public Property AutoReplaceFields As Boolean
        Public Property BackColor As Color
        Public Property SelectedText As String
        Public Property SelectionAlignment As TextAlignment
        Public Property SelectionBackColor As Color
        Public Property SelectionBullet As Boolean
        Public Property SelectionCharOffset As Single
        Public Property SelectionColor As Color
        Public Property SelectionFont As Font
        Public Property SelectionHangingIndent As Single
        Public Property SelectionIndent As Single
        Public Property SelectionLength As Integer
        Public Property SelectionRightIndent As Single
        Public Property SelectionStart As Integer

        ''' <summary>The RTF's plain text: font and colour tables dropped, \par as a line break, other control words removed.</summary>
        Public Overrides Property Text As String
            Get
                Dim t As String = Regex.Replace(If(RTF, "").Replace(vbCr, "").Replace(vbLf, ""), "\{\\(fonttbl|colortbl|stylesheet|\*)[^{}]*(\{[^{}]*\}[^{}]*)*\}", "")
                t = Regex.Replace(t, "\\par\b ?", vbLf)
                Return Regex.Replace(t, "\\[a-z]+-?\d* ?|[{}]", "").Trim()
            End Get
            Set(value As String)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Lines are never drawn, because the report lays out only text controls and subreports,
    ''' whereas the library prints a line from (X1, Y1) to (X2, Y2).
    ''' </summary>
    Public Class Line
        Inherits ARControl
        Public Property LineWeight As Single
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class

    ''' <summary>When Enabled, the next section starts on a new page.</summary>
    Public Class PageBreak
        Inherits ARControl
        Public Property Enabled As Boolean = True
    End Class

    ''' <summary>Prints its Report's rows (without page header and footer) inside the section.</summary>
    Public Class SubReport
        Inherits ARControl
        Public Property Report As SectionReport
        Public Property CloseBorder As Boolean
        Public Property ReportName As String
    End Class

    Public Enum SummaryRunning
        None
        Group
    End Enum

End Namespace
