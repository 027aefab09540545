''' <summary>
''' Shows a summary after a loan move that hit duplicate loan numbers. The caller fills in the two
''' counts, the two plural texts and the error log path through the properties. The Load handler
''' then joins them into one message and puts it in lblMessage. Both buttons only close the form, so
''' the caller acts on the user's choice after the dialog returns.
''' </summary>
Public Class frmMoveLarMsg

    ''' <summary>
    ''' Plural texts left as Nothing are joined as empty strings by &amp;, so the line shows just
    ''' the count and a space.
    ''' </summary>
    Private strPluralMsg1 As String
    Private strPluralMsg2 As String
    Private strErrorMsg As String
    ''' <summary>
    ''' This path is only shown in the message; this form never opens or checks the file.
    ''' </summary>
    Private strErrorFileName As String
    ''' <summary>
    ''' Counts that are never set stay 0, so the message then reads "0 " before the plural text.
    ''' </summary>
    Private intUpdateCount As Integer
    Private intDuplicateCount As Integer

    Public Property ErrorMsg() As String
        Get
            Return strErrorMsg
        End Get
        Set(ByVal value As String)
            strErrorMsg = value
        End Set
    End Property

    Public Property ErrorFileName() As String
        Get
            Return strErrorFileName
        End Get
        Set(ByVal value As String)
            strErrorFileName = value
        End Set
    End Property

    Public Property PluralMsg1() As String
        Get
            Return strPluralMsg1
        End Get
        Set(ByVal value As String)
            strPluralMsg1 = value
        End Set
    End Property

    Public Property PluralMsg2() As String
        Get
            Return strPluralMsg2
        End Get
        Set(ByVal value As String)
            strPluralMsg2 = value
        End Set
    End Property
    Public Property UpdateCount() As Integer
        Get
            Return intUpdateCount
        End Get
        Set(ByVal value As Integer)
            intUpdateCount = value
        End Set
    End Property
    Public Property DuplicateCount() As Integer
        Get
            Return intDuplicateCount
        End Get
        Set(ByVal value As Integer)
            intDuplicateCount = value
        End Set
    End Property

    Private Sub frmMoveLarMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load reads the counts, plural texts and ErrorFileName once, so set them before showing
        ' the form. Any ErrorMsg the caller set is replaced here. With UpdateCount 3 the line
        ' reads "3 " then PluralMsg1.
        ErrorMsg = "Duplicate loan number(s) encountered. " & vbLf & vbCr & vbLf & vbCr & UpdateCount & " " & PluralMsg1 & vbLf & vbCr & vbLf & DuplicateCount & " " & PluralMsg2 & vbLf & vbCr & vbLf & _
                     "An error log file has been created in " & ErrorFileName & vbLf & vbLf & vbCr & _
                     "Click OK to end loan move and go to the Front Page.  Click View to see the error log file."
        ' After Load, ErrorMsg holds the same text the label shows, so a caller can read it back.
        lblMessage.Text = ErrorMsg
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' This handler only closes; the form itself does not end the move or open the Front Page.
        Close()
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' No DialogResult is set here, so ShowDialog returns Cancel, telling View apart from OK.
        Close()
    End Sub

End Class
