<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveLar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlProgress = New System.Windows.Forms.Panel
        Me.pgbMoveLar = New System.Windows.Forms.ProgressBar
        Me.btnStop = New System.Windows.Forms.Button
        Me.pnlDescription = New System.Windows.Forms.Panel
        Me.lblDescription = New System.Windows.Forms.Label
        Me.pnlMoveLar = New System.Windows.Forms.Panel
        Me.grbMoveLars = New System.Windows.Forms.GroupBox
        Me.grbSelectSubmission = New System.Windows.Forms.GroupBox
        Me.cboActionYear = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSubmissionTo = New System.Windows.Forms.ComboBox
        Me.cboSubmissionFrom = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnBegin = New System.Windows.Forms.Button
        Me.BackgroundMoveLar = New System.ComponentModel.BackgroundWorker
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.pnlProgress.SuspendLayout()
        Me.pnlDescription.SuspendLayout()
        Me.pnlMoveLar.SuspendLayout()
        Me.grbMoveLars.SuspendLayout()
        Me.grbSelectSubmission.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlProgress
        '
        Me.pnlProgress.Controls.Add(Me.pgbMoveLar)
        Me.pnlProgress.Controls.Add(Me.btnStop)
        Me.pnlProgress.Location = New System.Drawing.Point(12, 175)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Size = New System.Drawing.Size(326, 74)
        Me.pnlProgress.TabIndex = 20
        Me.pnlProgress.Visible = False
        '
        'pgbMoveLar
        '
        Me.pgbMoveLar.Location = New System.Drawing.Point(6, 7)
        Me.pgbMoveLar.Name = "pgbMoveLar"
        Me.pgbMoveLar.Size = New System.Drawing.Size(311, 33)
        Me.pgbMoveLar.TabIndex = 1
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(89, 44)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(130, 23)
        Me.btnStop.TabIndex = 0
        Me.btnStop.Text = "&Cancel Move"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'pnlDescription
        '
        Me.pnlDescription.Controls.Add(Me.lblDescription)
        Me.pnlDescription.Location = New System.Drawing.Point(12, 175)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(418, 74)
        Me.pnlDescription.TabIndex = 21
        Me.pnlDescription.Visible = False
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(6, 7)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(70, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "lblDescription"
        '
        'pnlMoveLar
        '
        Me.pnlMoveLar.Controls.Add(Me.grbMoveLars)
        Me.pnlMoveLar.Location = New System.Drawing.Point(12, 12)
        Me.pnlMoveLar.Name = "pnlMoveLar"
        Me.pnlMoveLar.Size = New System.Drawing.Size(326, 157)
        Me.pnlMoveLar.TabIndex = 19
        '
        'grbMoveLars
        '
        Me.grbMoveLars.Controls.Add(Me.grbSelectSubmission)
        Me.grbMoveLars.Location = New System.Drawing.Point(3, 6)
        Me.grbMoveLars.Name = "grbMoveLars"
        Me.grbMoveLars.Size = New System.Drawing.Size(320, 145)
        Me.grbMoveLars.TabIndex = 0
        Me.grbMoveLars.TabStop = False
        Me.grbMoveLars.Text = "Move Loan Records"
        '
        'grbSelectSubmission
        '
        Me.grbSelectSubmission.Controls.Add(Me.cboActionYear)
        Me.grbSelectSubmission.Controls.Add(Me.Label1)
        Me.grbSelectSubmission.Controls.Add(Me.cboSubmissionTo)
        Me.grbSelectSubmission.Controls.Add(Me.cboSubmissionFrom)
        Me.grbSelectSubmission.Controls.Add(Me.Label3)
        Me.grbSelectSubmission.Controls.Add(Me.Label2)
        Me.grbSelectSubmission.Location = New System.Drawing.Point(6, 19)
        Me.grbSelectSubmission.Name = "grbSelectSubmission"
        Me.grbSelectSubmission.Size = New System.Drawing.Size(304, 118)
        Me.grbSelectSubmission.TabIndex = 1
        Me.grbSelectSubmission.TabStop = False
        Me.grbSelectSubmission.Text = "Select Submission"
        '
        'cboActionYear
        '
        Me.cboActionYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActionYear.FormattingEnabled = True
        Me.cboActionYear.Location = New System.Drawing.Point(133, 82)
        Me.cboActionYear.Name = "cboActionYear"
        Me.cboActionYear.Size = New System.Drawing.Size(151, 21)
        Me.cboActionYear.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Action taken Year"
        '
        'cboSubmissionTo
        '
        Me.cboSubmissionTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubmissionTo.FormattingEnabled = True
        Me.cboSubmissionTo.Location = New System.Drawing.Point(133, 50)
        Me.cboSubmissionTo.Name = "cboSubmissionTo"
        Me.cboSubmissionTo.Size = New System.Drawing.Size(151, 21)
        Me.cboSubmissionTo.TabIndex = 4
        '
        'cboSubmissionFrom
        '
        Me.cboSubmissionFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubmissionFrom.FormattingEnabled = True
        Me.cboSubmissionFrom.Location = New System.Drawing.Point(134, 21)
        Me.cboSubmissionFrom.Name = "cboSubmissionFrom"
        Me.cboSubmissionFrom.Size = New System.Drawing.Size(151, 21)
        Me.cboSubmissionFrom.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "To Transmittal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "From Transmittal"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(348, 102)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(85, 23)
        Me.btnHelp.TabIndex = 18
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(348, 59)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(348, 18)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(85, 23)
        Me.btnBegin.TabIndex = 16
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'BackgroundMoveLar
        '
        Me.BackgroundMoveLar.WorkerReportsProgress = True
        Me.BackgroundMoveLar.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmMoveLar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(442, 254)
        Me.Controls.Add(Me.pnlDescription)
        Me.Controls.Add(Me.pnlProgress)
        Me.Controls.Add(Me.pnlMoveLar)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBegin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMoveLar"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Move Loan Records"
        Me.pnlProgress.ResumeLayout(False)
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.pnlMoveLar.ResumeLayout(False)
        Me.grbMoveLars.ResumeLayout(False)
        Me.grbSelectSubmission.ResumeLayout(False)
        Me.grbSelectSubmission.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlProgress As System.Windows.Forms.Panel
    Friend WithEvents pgbMoveLar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents pnlMoveLar As System.Windows.Forms.Panel
    Friend WithEvents grbMoveLars As System.Windows.Forms.GroupBox
    Friend WithEvents grbSelectSubmission As System.Windows.Forms.GroupBox
    Friend WithEvents cboSubmissionTo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubmissionFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents cboActionYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents BackgroundMoveLar As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
