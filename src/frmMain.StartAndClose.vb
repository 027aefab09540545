Imports COMMON

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents panelLoanInfo As System.Windows.Forms.Panel
    Protected Friend WithEvents lblRecord As System.Windows.Forms.Label
    Protected Friend WithEvents lblSort As System.Windows.Forms.Label

#Region "Functions used by various menu functions"

    Private Sub openChild()
        ' Hides the main panel and turns the form into an MDI container so child forms can be
        ' shown inside it.
        Me.panelMain.Visible = False
        Me.IsMdiContainer = True
    End Sub

    Private Sub branchError()
        MessageBox.Show("This is a branch site.  The Community Development, Assessment Area," & Environment.NewLine & _
                        "Consortium/Third Party, or report option you have chosen can only be" & Environment.NewLine & _
                        "performed at the home office.", "M E S S A G E", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If classDESApp.subChanged = True Then
            Dim tmp As String
            ' The backup is named RID-agencyCode-year. It runs only when there are unsaved changes
            ' and strAutoBack is not "NB".
            tmp = classDESApp.submission.Transmittal.RID & "-" & classDESApp.submission.Transmittal.agencyCode & "-" & classDESApp.submission.Transmittal.year
            If classDESApp.strAutoBack <> "NB" Then
                Dim audWork As New frmAutobackWorking
                audWork.selectFile = tmp
                audWork.StartPosition = FormStartPosition.CenterParent
                audWork.ShowDialog(Me)
            End If
        End If
    End Sub
#End Region


    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Demand throws when the app lacks unrestricted file access. The form then closes and
            ' skips the rest of load.
            Dim fileIOPermission1 As New System.Security.Permissions.FileIOPermission(System.Security.Permissions.PermissionState.Unrestricted)
            fileIOPermission1.Demand()
        Catch ex As Exception
            MessageBox.Show("The CRA Data Entry Software does not appear to have Full Trust on this computer and cannot continue. This may be the result of running the software over a network. Please note that the OBRIVO does not support this software when used over a networked environment.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End Try

        ' Each run starts with an empty submission marked unchanged.
        classDESApp.submission = New classSubmission
        classDESApp.subChanged = False

        ' Branch sites lose home-office features: exports, web service, assessment area, community
        ' development, consortium and most reports. External import stays on in both modes.
        ' miTractRpt and miBorrowerRpt are only switched off here and keep their designer state at
        ' the home office.
        If classDESApp.blnBranch = False Then
            Me.miExportPostal.Enabled = True
            Me.miExportEmail.Enabled = True
            Me.miWebService.Enabled = True
            Me.miHomeOffice.Enabled = False
            Me.miAsmtArea.Enabled = True
            Me.miCommDevLoans.Enabled = True
            Me.miConsortiumLoans.Enabled = True
            Me.miInVsOutRpt.Enabled = True
            Me.miBusFarmRpt.Enabled = True
            Me.miImportExternal.Enabled = True
            Me.miImportBranch.Enabled = True

            Me.Text = "CRA Data Entry System"
        Else
            Me.miExportPostal.Enabled = False
            Me.miExportEmail.Enabled = False
            Me.miWebService.Enabled = False
            Me.miHomeOffice.Enabled = True
            Me.miAsmtArea.Enabled = False
            Me.miCommDevLoans.Enabled = False
            Me.miConsortiumLoans.Enabled = False
            Me.miInVsOutRpt.Enabled = False
            Me.miTractRpt.Enabled = False
            Me.miBorrowerRpt.Enabled = False
            Me.miBusFarmRpt.Enabled = False
            Me.miImportExternal.Enabled = True
            Me.miImportBranch.Enabled = False

            Me.Text = "CRA Branch Site Data Entry System"
        End If

        'Check registry to see if CRL checks are set for Software Publishing.  If they are, set them to 'non-checking' while DESM operates.
        regKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing", True)    'open sub key
        ' A missing State value gives Nothing, CInt turns it into 0, and no change is made.
        origRegKeyState = CInt(regKey.GetValue("State"))
        resetCRL = False

        'Take action IF CRL checks are ON by default
        If origRegKeyState = &H23C00 Then
            Try
                'Turn off CRL checking for Software Publishing
                regKey.SetValue("State", &H23E00)
                ' Set only after SetValue succeeds, so a failed write is never "restored" later.
                resetCRL = True
            Catch ex As Exception
                COMMON.classSubmission.LogError("CRL bypass failed. - " & ex.Message)
            Finally
                ' Runs even when SetValue throws, so the key is flushed on both paths.
                regKey.Flush()
            End Try
        End If
    End Sub

    Private Sub BypassCRL()
        'CRL bypass for SQLEx..DLL - frmMain_load doesn't work for this

        Dim regKey As Microsoft.Win32.RegistryKey = Nothing
        regKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing", True)    'open sub key
        Try
        Dim origRegKeyState As Integer = CInt(regKey.GetValue("State"))
        'state seems to default to &H23C00 for whatever reason

        'Take action IF CRL checks are ON by default
        If origRegKeyState = &H23C00 Then
            Try
                'Turn off CRL checking for Software Publishing
                regKey.SetValue("State", &H23E00)
            Catch ex As Exception
                COMMON.classSubmission.LogError("CRL bypass failed. - " & ex.Message)
                ' Nothing was changed, so there is nothing to restore. Finally still flushes
                ' before the Sub exits.
                Exit Sub
            Finally
                regKey.Flush()
            End Try

            'Instantiate DLL while it's unsigned
            TriggerSQLServerCEDLL()

            'Return state of CRL to original settings.
            regKey.SetValue("State", origRegKeyState)
            regKey.Flush()
        End If
        Finally
            regKey.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creating the connection loads the SqlServerCe assembly while the changed State is in place.
    ''' The object is never used afterwards.
    ''' </summary>
    Private Sub TriggerSQLServerCEDLL()
        'Addition needed for the CRL bypass
        'DLL object initialize is case sensitive. Object variable must be in the form of UCase("System.Data.SqlServerCe.DLL)
        'This pulls the SqlServerCe DLL up in the AppDomain so it doesn't cause deployment implications.
        Dim db As New System.Data.SqlServerCe.SqlCeConnection

    End Sub


#Region "Open Children - Menu and icons"

    Private Sub Open_SubManager(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miOpenSub.Click, MyBase.Shown
        'Check registry to see if CRL checks are set for Software Publishing.  If they are set, set them back again
        If resetCRL Then
            ' Puts back the State value read at load, using the key kept open since then. resetCRL
            ' is True only if load changed the value, so a setting this form never touched is left
            ' alone.
            regKey.SetValue("State", origRegKeyState)
            regKey.Flush()
        End If

        'check for new version
        Try
            Dim versionRequest As System.Net.HttpWebRequest = System.Net.WebRequest.Create(My.Settings.VersionURL)
            Dim versionResponse As System.Net.HttpWebResponse = versionRequest.GetResponse()

            'Get the stream associated with the response.
            Dim receiveStream As System.IO.Stream = versionResponse.GetResponseStream()

            'Pipes the stream to a higher level stream reader with the required encoding format.
            Dim readStream As New System.IO.StreamReader(receiveStream)

            'Read the website
            Dim versionsLog As String = readStream.ReadToEnd()
            readStream.Close()
            versionResponse.Close()

            'Parse out the current CRA YYYY release number
            Dim CRAVersionStartingIndex As Integer = 9 + versionsLog.IndexOf("CRA " & classDESApp.validYears)
            ' Takes one character, nine past the start of "CRA " plus validYears, so only a
            ' single-digit release number can be compared. If the text is missing, IndexOf gives
            ' -1 and the read falls on the ninth character of the page instead of failing.
            Dim CRAVersion As String = versionsLog.Substring(CRAVersionStartingIndex, 1)

            ' VB converts the one-character string to a number for this test, so a non-digit
            ' throws, and the Catch below logs it. The number is compared with the Minor part of
            ' this build's version.
            If CRAVersion > My.Application.Info.Version.Minor Then
                MessageBox.Show(Me, "This " & My.Application.Info.ProductName & " program is out of date." & Environment.NewLine & Environment.NewLine & _
                                "Please download the latest release from the OBRIVO website (http://www.software-downloads.example/software). " & Environment.NewLine & _
                                "To preserve existing submission data, the latest release must be installed to the same location as the currently installed release.", "UPDATE AVAILABLE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            COMMON.classSubmission.LogError("Unable to check for new version of software - " & ex.Message)
        End Try

        'Check if autoBack is on
        If classDESApp.subChanged = True Then
            Dim tmp As String
            ' Same backup step as on closing, run before the manager opens so pending changes are
            ' saved first.
            tmp = classDESApp.submission.Transmittal.RID & "-" & classDESApp.submission.Transmittal.agencyCode & "-" & classDESApp.submission.Transmittal.year
            If classDESApp.strAutoBack <> "NB" Then
                Dim audWork As New frmAutobackWorking
                audWork.selectFile = tmp
                audWork.StartPosition = FormStartPosition.CenterParent
                audWork.ShowDialog(Me)
            End If
        End If

        'Check to make sure file permissions are normal/full or else warn user of limited access.
        If classCensusData.TestAccess = False Then
            MessageBox.Show("It appears that your Windows account does not have sufficient file permissions to the program's directory and subdirectories." & Environment.NewLine & _
                            "You may experience errors with edit checks and inputting property location information." & Environment.NewLine & Environment.NewLine & _
                            "Please contact your IT department and ensure your Windows account has full file permissions for the directory: " & Environment.NewLine & Environment.NewLine & _
                            Application.StartupPath, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        frmSubmissionManager.StartPosition = FormStartPosition.CenterParent
        frmSubmissionManager.ShowDialog(Me)
        ' Cleared after the dialog returns, so the next open or close backs up only if something
        ' sets the flag again.
        classDESApp.subChanged = False
    End Sub


#End Region

End Class
