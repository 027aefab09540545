' Runs a record import on a BackgroundWorker and shows its progress, duplicate prompts and final
' summary. The caller sets the file path, import style, duplicate behavior, audit-trail and branch
' flags, and record-type list through the properties before the form loads. Load resets the shared
' flags and counters, calls classImportCRA.ImportPrereqs, and starts bw1 only if that passes. The
' worker calls classImportCRA.ImportRecords, which reports progress through bw1; negative progress
' values trigger a prompt whose answer is handed back through classImportCRA.manageDrDuplicate and
' manageSemlock. On completion the form can print the audit trail, summarises the imported and
' ignored counts, and refreshes the main window from the loaded transmittal.
Imports System.IO
Imports COMMON
Public Class frmImportStatus

    ''' <summary>
    ''' These settings are filled by the write-only properties below and passed unchanged to both
    ''' ImportPrereqs and ImportRecords; by default the style is Normal and duplicates are handled
    ''' with ReplaceAll.
    ''' </summary>
    Dim sFilePath As String = ""
    Dim importStyle As classImportCRA.ImportStyle = classImportCRA.ImportStyle.Normal
    Dim duplicateBehavior As classImportCRA.ImportDuplicateBehavior = classImportCRA.ImportDuplicateBehavior.ReplaceAll
    Dim bAuditTrail As Boolean = False
    Dim bBranchImport As Boolean = False

    ''' <summary>
    ''' The property returns this same list instance, so a caller can either fill it in place or
    ''' replace it with another list.
    ''' </summary>
    Private _doImRecTypes As New System.Collections.Generic.List(Of Integer)
    Public WriteOnly Property setsFilePath() As String
        Set(ByVal Value As String)
            sFilePath = Value
        End Set
    End Property

    Public WriteOnly Property setimportStyle() As classImportCRA.ImportStyle
        Set(ByVal Value As classImportCRA.ImportStyle)
            importStyle = Value
        End Set
    End Property

    Public WriteOnly Property setduplicateBehavior() As classImportCRA.ImportDuplicateBehavior
        Set(ByVal Value As classImportCRA.ImportDuplicateBehavior)
            duplicateBehavior = Value
        End Set
    End Property

    Public WriteOnly Property setbAuditTrail() As Boolean
        Set(ByVal Value As Boolean)
            bAuditTrail = Value
        End Set
    End Property

    Public WriteOnly Property setbBranchImport() As Boolean
        Set(ByVal Value As Boolean)
            bBranchImport = Value
        End Set
    End Property

    Public Property doImRecTypes() As System.Collections.Generic.List(Of Integer)
        Get
            Return _doImRecTypes
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            _doImRecTypes = Value
        End Set
    End Property
    ''' <summary>
    ''' Shared backing fields mean every instance of this form reads and writes the same flags and
    ''' counters. For that reason, Load resets them all to False or zero before each import.
    ''' </summary>
    Private Shared _bAsmtOK As Boolean = False
    Public Property bAsmtOk() As Boolean
        Get
            Return _bAsmtOK
        End Get
        Set(ByVal Value As Boolean)
            _bAsmtOK = Value
        End Set
    End Property
    Private Shared _bCommDevOK As Boolean = False
    Public Property bCommDevOK() As Boolean
        Get
            Return _bCommDevOK
        End Get
        Set(ByVal Value As Boolean)
            _bCommDevOK = Value
        End Set
    End Property
    Private Shared _bConsortiumTPOK As Boolean = False
    Public Property bConsortiumTPOK() As Boolean
        Get
            Return _bConsortiumTPOK
        End Get
        Set(ByVal Value As Boolean)
            _bConsortiumTPOK = Value
        End Set
    End Property

    ''' <summary>
    ''' These counters are written through the write-only properties and read only in
    ''' RunWorkerCompleted. A count of zero leaves its line out of the summary.
    ''' </summary>
    Private Shared _microImported As Integer = 0
    Private Shared _microIgnored As Integer = 0
    Public WriteOnly Property microImported() As Integer
        Set(ByVal Value As Integer)
            _microImported = Value
        End Set
    End Property
    Public WriteOnly Property microIgnored() As Integer
        Set(ByVal Value As Integer)
            _microIgnored = Value
        End Set
    End Property

    Private Shared _CommDevImported As Integer = 0
    Private Shared _CommDevIgnored As Integer = 0
    Public WriteOnly Property CommDevImported() As Integer
        Set(ByVal Value As Integer)
            _CommDevImported = Value
        End Set
    End Property
    Public WriteOnly Property CommDevIgnored() As Integer
        Set(ByVal Value As Integer)
            _CommDevIgnored = Value
        End Set
    End Property

    Private Shared _TPConImported As Integer = 0
    Private Shared _TPConIgnored As Integer = 0
    Public WriteOnly Property TPConImported() As Integer
        Set(ByVal Value As Integer)
            _TPConImported = Value
        End Set
    End Property
    Public WriteOnly Property TPConIgnored() As Integer
        Set(ByVal Value As Integer)
            _TPConIgnored = Value
        End Set
    End Property

    Private Shared _AALineImported As Integer = 0
    Private Shared _AALineIgnored As Integer = 0
    Public WriteOnly Property AALineImported() As Integer
        Set(ByVal Value As Integer)
            _AALineImported = Value
        End Set
    End Property
    Public WriteOnly Property AALineIgnored() As Integer
        Set(ByVal Value As Integer)
            _AALineIgnored = Value
        End Set
    End Property
    ''' <summary>
    ''' Composite small business and small farm records have only ignored counters, so they appear
    ''' only in the ignored part of the summary.
    ''' </summary>
    Private Shared _CompoSmBusIgnored As Integer = 0
    Public WriteOnly Property CompoSmBusIgnored() As Integer
        Set(ByVal Value As Integer)
            _CompoSmBusIgnored = Value
        End Set
    End Property
    Private Shared _CompoSmFrmIgnored As Integer = 0
    Public WriteOnly Property CompoSmFrmIgnored() As Integer
        Set(ByVal Value As Integer)
            _CompoSmFrmIgnored = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs on the worker thread. When ImportRecords returns True, manageOutcome is set and
    ''' e.Result stays Nothing, which RunWorkerCompleted treats as success. When it returns False,
    ''' e.Result is set to False. An exception thrown here reaches RunWorkerCompleted as e.Error,
    ''' and e is passed so the import can set e.Cancel, which becomes e.Cancelled there.
    ''' </summary>
    Private Sub bw1_DoWork(ByVal sender As Object, _
            ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw1.DoWork

        If classImportCRA.ImportRecords(sFilePath, _
                                        importStyle, _
                                        duplicateBehavior, _
                                        bBranchImport, _
                                        bAuditTrail, _
                                        doImRecTypes, _
                                        Me.bw1, _
                                        e) Then
            ' has this been completed?
            classImportCRA.manageOutcome = True

        Else
            e.Result = False
        End If

    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the UI thread, so it is safe to show message boxes here.
    ''' Values of zero or more are percentages for the bar and the label. A value of -2 asks a
    ''' Yes/No/Cancel duplicate question, and any other negative value shows an OK-only warning;
    ''' both use the text in manageSMsgDuplicate.
    ''' </summary>
    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw1.ProgressChanged
        If e.ProgressPercentage >= 0 Then
            prgExport.Value = e.ProgressPercentage
            lblPctC.Text = e.ProgressPercentage
        ElseIf e.ProgressPercentage = -2 Then
            ' The user's answer is stored in manageDrDuplicate before manageSemlock is released,
            ' so anything blocked on the semaphore sees the choice when it resumes. Each prompt
            ' releases the semaphore exactly once.
            classImportCRA.manageDrDuplicate = MessageBox.Show(classImportCRA.manageSMsgDuplicate, "W A R N I N G", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
            classImportCRA.manageSemlock.Release()
            System.Threading.Thread.Sleep(175)
        Else
            classImportCRA.manageDrDuplicate = MessageBox.Show(classImportCRA.manageSMsgDuplicate, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            classImportCRA.manageSemlock.Release()
            System.Threading.Thread.Sleep(175)
        End If

        ' Once progress reaches 100, the Cancel button is disabled so no cancellation is requested
        ' after the work has reported completion.
        If e.ProgressPercentage = 100 Then
            btnCancel.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The outcomes are checked in order: an exception closes the form and shows an error; a
    ''' cancellation refreshes the submission manager when no transmittal is loaded; otherwise the
    ''' audit trail and summary are produced.
    ''' </summary>
    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw1.RunWorkerCompleted

        ' get the file path to the import file
        Dim importFile As New FileInfo(sFilePath)
        Dim sComplete As String = ""

        If Not (e.Error Is Nothing) Then
            Me.Close()
            MessageBox.Show("An import error has occurred." & Environment.NewLine & _
                            "Please contact Technical Support for assistance." & Environment.NewLine & _
                            Environment.NewLine & _
                            "Export will now Terminate.", _
                            "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf e.Cancelled Then
            If classDESApp.submission.Transmittal Is Nothing Then
                frmSubmissionManager.Refresh()
            End If
            MessageBox.Show("Import canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            ' The audit trail is printed for any run that ended without an error or cancellation,
            ' even when ImportRecords returned False.
            If bAuditTrail = True Then
                classImportCRA.PrintAuditTrail()
            End If

            ' Success needs both the flag and an empty e.Result. For example, a False return from
            ' ImportRecords leaves e.Result as False, so no summary is shown.
            If classImportCRA.manageOutcome = True AndAlso e.Result Is Nothing Then

                ' The submission is named as RID-agency-year, taken from the transmittal that the
                ' import left loaded.
                sComplete = "The import of submission " & classDESApp.submission.Transmittal.RID.ToString & "-" & classDESApp.submission.Transmittal.agencyCode.ToString & "-" & classDESApp.submission.Transmittal.year.ToString & _
                " was successful.                                 " & Environment.NewLine & Environment.NewLine

                If _microImported > 0 Then sComplete = sComplete & _microImported.ToString & " Micro record(s) have been imported." & Environment.NewLine
                If _CommDevImported > 0 Then sComplete = sComplete & _CommDevImported.ToString & " Community Development record has been imported." & Environment.NewLine
                If _TPConImported > 0 Then sComplete = sComplete & _TPConImported.ToString & " Consortium/Third Party record has been imported." & Environment.NewLine
                If _AALineImported > 0 Then sComplete = sComplete & _AALineImported.ToString & " Assessment Area/Geography record(s) have been imported." & Environment.NewLine

                'Summarize the records that were ignored during the import process
                sComplete = sComplete & Environment.NewLine & Environment.NewLine

                ' The ignored section and its heading appear only if at least one of the six
                ' ignored counters is above zero. For example, two ignored Micro records and
                ' nothing else produce the heading plus one line.
                If _microIgnored > 0 _
                                Or _CommDevIgnored > 0 _
                                Or _TPConIgnored > 0 _
                                Or _AALineIgnored > 0 _
                                Or _CompoSmBusIgnored > 0 _
                                Or _CompoSmFrmIgnored > 0 Then

                    sComplete = sComplete & "The following records were ignored during the import process." & Environment.NewLine & Environment.NewLine

                    If _microIgnored > 0 Then sComplete = sComplete & _microIgnored.ToString & " Micro record(s) have been ignored." & Environment.NewLine
                    If _CommDevIgnored > 0 Then sComplete = sComplete & _CommDevIgnored.ToString & " Community Development record has been ignored." & Environment.NewLine
                    If _TPConIgnored > 0 Then sComplete = sComplete & _TPConIgnored.ToString & " Consortium/Third Party record has been ignored." & Environment.NewLine
                    If _AALineIgnored > 0 Then sComplete = sComplete & _AALineIgnored.ToString & " Assessment Area/Geography record(s) have been ignored." & Environment.NewLine
                    If _CompoSmBusIgnored > 0 Then sComplete = sComplete & _CompoSmBusIgnored.ToString & " Composite Small Business record(s) have been ignored." & Environment.NewLine
                    If _CompoSmFrmIgnored > 0 Then sComplete = sComplete & _CompoSmFrmIgnored.ToString & " Composite Small Farm record(s) have been ignored." & Environment.NewLine

                    sComplete = sComplete & Environment.NewLine & Environment.NewLine
                End If
                MessageBox.Show(sComplete, "C O M P L E T E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' After an import that leaves a transmittal loaded, the main window's header labels
            ' and loan count are rebuilt from it. The main window also stops being an MDI
            ' container and its panel is shown again.
            If Not classDESApp.submission.Transmittal Is Nothing Then
                frmMain.lblAgencyTxt.Text = classDESApp.submission.Transmittal.agencyCode.ToString
                frmMain.lblNameTxt.Text = classDESApp.submission.Transmittal.institutionName.ToString
                frmMain.lblRIDTxt.Text = classDESApp.submission.Transmittal.RID.ToString
                frmMain.lblYearTxt.Text = classDESApp.submission.Transmittal.year.ToString

                'now set the count in the detail area
                frmMain.lblRecord.Text = classDESApp.submission.GetLoanNumberList("").Count.ToString

                'reset the MDI container
                frmMain.IsMdiContainer = False

                'Show the main window 
                frmMain.panelMain.Visible = True

                frmSubmissionManager.Close()
            End If
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' CancelAsync only sets the worker's pending-cancellation flag, so the import stops only where
    ''' the import code checks that flag. Disabling the button means the request is made once.
    ''' </summary>
    Private Sub cancelAsyncButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bw1.CancelAsync()
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' All flags and counters are reset first so that values from an earlier import cannot appear
    ''' in this import's summary. The progress display and the Cancel button are then reset as well.
    ''' </summary>
    Private Sub frmImportStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        classImportCRA.manageOutcome = False
        _bAsmtOK = False
        _bCommDevOK = False
        _bConsortiumTPOK = False
        _microImported = 0
        _microIgnored = 0
        _CommDevImported = 0
        _CommDevIgnored = 0
        _TPConImported = 0
        _TPConIgnored = 0
        _AALineImported = 0
        _AALineIgnored = 0
        _CompoSmBusIgnored = 0
        _CompoSmFrmIgnored = 0

        'set up prgExport and pctCompleted
        prgExport.Value = 0
        lblPctC.Text = "0"
        btnCancel.Enabled = True

        ' manageOutcome becomes True only when ImportPrereqs passes, and bw1 is started only in
        ' that case. Otherwise the import is reported as canceled straight away.
        If classImportCRA.ImportPrereqs(sFilePath, _
                                        importStyle, _
                                        duplicateBehavior, _
                                        bBranchImport, _
                                        bAuditTrail, _
                                        doImRecTypes) = True Then
            classImportCRA.manageOutcome = True
        End If

        If classImportCRA.manageOutcome = True Then
            bw1.RunWorkerAsync()
        End If

        ' now....check to see if the prereqs have been met
        If classImportCRA.manageOutcome = False Then
            ' If a transmittal is loaded, a failed prerequisite check still refreshes the main
            ' window from it before closing. Without one, only the submission manager is
            ' refreshed.
            If Not classDESApp.submission.Transmittal Is Nothing Then
                ' cancelling this out right at the first prereq check...
                MessageBox.Show("Import canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)

                frmMain.lblAgencyTxt.Text = classDESApp.submission.Transmittal.agencyCode.ToString
                frmMain.lblNameTxt.Text = classDESApp.submission.Transmittal.institutionName.ToString
                frmMain.lblRIDTxt.Text = classDESApp.submission.Transmittal.RID.ToString
                frmMain.lblYearTxt.Text = classDESApp.submission.Transmittal.year.ToString

                'now set the count in the detail area
                frmMain.lblRecord.Text = classDESApp.submission.GetLoanNumberList("").Count.ToString

                'close the submission manager
                frmSubmissionManager.Close()

                'Show the main window 
                frmMain.panelMain.Visible = True

                Me.Close()
            Else
                MessageBox.Show("Import canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmSubmissionManager.Refresh()
                Me.Close()
            End If
        End If

    End Sub 'frmImportStatus_Load


End Class
