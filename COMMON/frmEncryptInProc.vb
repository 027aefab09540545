Imports System.Security.Cryptography

''' <summary>
''' Shown while the plain export file is encrypted into the submission file: the same path up to
''' its last dot, with the extension .ENC (so "C0001-1-2023.DATtemp" gives "C0001-1-2023.ENC").
''' The file format is AES (CBC, PKCS7 padding) over the whole file, with the key and IV drawn by
''' PBKDF2 (Rfc2898DeriveBytes, 1000 rounds) from the program's fixed pass phrase and salt below.
''' The dialog closes itself when done.
''' </summary>
Public Class frmEncryptInProc

    Private Const PassPhrase As String = "CRA data entry submission file"
    Private Const Salt As String = "COMMON.ENC"

    ''' <summary>Name of the data entry program, shown in the title.</summary>
    Public DES As String = ""
    Private iExType As Integer
    Private sFilePath As String = ""

    ''' <summary>1 = for the postal service, 2 = for e-mail.</summary>
    Public WriteOnly Property SetiExType() As Integer
        Set(ByVal value As Integer)
            iExType = value
        End Set
    End Property

    ''' <summary>The plain export file to encrypt.</summary>
    Public WriteOnly Property SetsFilePath() As String
        Set(ByVal value As String)
            sFilePath = value
        End Set
    End Property

    Private Sub frmEncryptInProc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim encFile As String = sFilePath.Substring(0, sFilePath.LastIndexOf(".")) & ".ENC"
        Me.Text = DES & " - Encrypting"
        lblMsg.Text = "Encrypting the submission file for " & If(iExType = 2, "e-mail", "the postal service") & ":" & Environment.NewLine & encFile
        Me.Refresh()
        Try
            Using alg As Aes = Aes.Create(), kdf As New Rfc2898DeriveBytes(PassPhrase, System.Text.Encoding.ASCII.GetBytes(Salt), 1000)
                alg.Key = kdf.GetBytes(32)
                alg.IV = kdf.GetBytes(16)
                Using plain As FileStream = File.OpenRead(sFilePath), enc As New CryptoStream(File.Create(encFile), alg.CreateEncryptor(), CryptoStreamMode.Write)
                    plain.CopyTo(enc)
                End Using
            End Using
        Catch ex As Exception
            classSubmission.LogError("EncryptInProc - " & ex.Message)
            MessageBox.Show("The submission file could not be encrypted." & Environment.NewLine & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Closed after Shown returns, so the dialog can be shown again (Mono raises Shown only once
        ' for a dialog closed inside its Shown handler).
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
    End Sub

End Class
