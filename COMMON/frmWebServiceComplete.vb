''' <summary>
''' The last step of a web submission: shows the server's answer (the receipt) and what comes next.
''' </summary>
Public Class frmWebServiceComplete

    ''' <summary>Name of the data entry program, shown in the title.</summary>
    Public DES As String = ""
    ''' <summary>The server's final message.</summary>
    Public sResult As String = ""

    Private Sub frmWebServiceComplete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = DES & " Submission via Web"
        txtResult.Text = sResult
    End Sub

End Class
