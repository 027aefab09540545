<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchMsa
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
        Me.gbxProcess = New System.Windows.Forms.GroupBox()
        Me.prgBatchMSA = New System.Windows.Forms.ProgressBar()
        Me.lblRecordChanged = New System.Windows.Forms.Label()
        Me.btnCancelChange = New System.Windows.Forms.Button()
        Me.chkAuditTrail = New System.Windows.Forms.CheckBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.gbxDisplay = New System.Windows.Forms.GroupBox()
        Me.txtNewMsa = New System.Windows.Forms.TextBox()
        Me.txtOldMsa = New System.Windows.Forms.TextBox()
        Me.lblNewMSA = New System.Windows.Forms.Label()
        Me.lblOldMSA = New System.Windows.Forms.Label()
        Me.chkChangeMSA = New System.Windows.Forms.CheckBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.gbxProcess.SuspendLayout()
        Me.gbxDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxProcess
        '
        Me.gbxProcess.Controls.Add(Me.prgBatchMSA)
        Me.gbxProcess.Controls.Add(Me.lblRecordChanged)
        Me.gbxProcess.Controls.Add(Me.btnCancelChange)
        Me.gbxProcess.Location = New System.Drawing.Point(12, 12)
        Me.gbxProcess.Name = "gbxProcess"
        Me.gbxProcess.Size = New System.Drawing.Size(410, 208)
        Me.gbxProcess.TabIndex = 12
        Me.gbxProcess.TabStop = False
        Me.gbxProcess.Text = "Batch MSA/MD Change"
        '
        'prgBatchMSA
        '
        Me.prgBatchMSA.AccessibleRole = System.Windows.Forms.AccessibleRole.ProgressBar
        Me.prgBatchMSA.Location = New System.Drawing.Point(12, 141)
        Me.prgBatchMSA.Name = "prgBatchMSA"
        Me.prgBatchMSA.Size = New System.Drawing.Size(386, 29)
        Me.prgBatchMSA.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgBatchMSA.TabIndex = 4
        '
        'lblRecordChanged
        '
        Me.lblRecordChanged.Location = New System.Drawing.Point(9, 16)
        Me.lblRecordChanged.Name = "lblRecordChanged"
        Me.lblRecordChanged.Size = New System.Drawing.Size(395, 120)
        Me.lblRecordChanged.TabIndex = 0
        Me.lblRecordChanged.Text = "lblRecordChanged"
        '
        'btnCancelChange
        '
        Me.btnCancelChange.Location = New System.Drawing.Point(164, 174)
        Me.btnCancelChange.Name = "btnCancelChange"
        Me.btnCancelChange.Size = New System.Drawing.Size(122, 23)
        Me.btnCancelChange.TabIndex = 3
        Me.btnCancelChange.Text = "&Cancel Change"
        Me.btnCancelChange.UseVisualStyleBackColor = True
        Me.btnCancelChange.Visible = False
        '
        'chkAuditTrail
        '
        Me.chkAuditTrail.AutoSize = True
        Me.chkAuditTrail.Location = New System.Drawing.Point(8, 177)
        Me.chkAuditTrail.Name = "chkAuditTrail"
        Me.chkAuditTrail.Size = New System.Drawing.Size(103, 17)
        Me.chkAuditTrail.TabIndex = 0
        Me.chkAuditTrail.Text = "Print Audit Trail?"
        Me.chkAuditTrail.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(430, 125)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 11
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(430, 76)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(430, 22)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(75, 23)
        Me.btnBegin.TabIndex = 9
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'gbxDisplay
        '
        Me.gbxDisplay.Controls.Add(Me.txtNewMsa)
        Me.gbxDisplay.Controls.Add(Me.txtOldMsa)
        Me.gbxDisplay.Controls.Add(Me.lblNewMSA)
        Me.gbxDisplay.Controls.Add(Me.lblOldMSA)
        Me.gbxDisplay.Controls.Add(Me.chkChangeMSA)
        Me.gbxDisplay.Controls.Add(Me.lblDescription)
        Me.gbxDisplay.Controls.Add(Me.chkAuditTrail)
        Me.gbxDisplay.Location = New System.Drawing.Point(12, 12)
        Me.gbxDisplay.Name = "gbxDisplay"
        Me.gbxDisplay.Size = New System.Drawing.Size(410, 227)
        Me.gbxDisplay.TabIndex = 5
        Me.gbxDisplay.TabStop = False
        Me.gbxDisplay.Text = "Batch MSA/MD Change"
        '
        'txtNewMsa
        '
        Me.txtNewMsa.Location = New System.Drawing.Point(297, 200)
        Me.txtNewMsa.MaxLength = 5
        Me.txtNewMsa.Name = "txtNewMsa"
        Me.txtNewMsa.Size = New System.Drawing.Size(91, 20)
        Me.txtNewMsa.TabIndex = 5
        Me.txtNewMsa.Visible = False
        '
        'txtOldMsa
        '
        Me.txtOldMsa.Location = New System.Drawing.Point(195, 200)
        Me.txtOldMsa.MaxLength = 5
        Me.txtOldMsa.Name = "txtOldMsa"
        Me.txtOldMsa.Size = New System.Drawing.Size(91, 20)
        Me.txtOldMsa.TabIndex = 4
        Me.txtOldMsa.Visible = False
        '
        'lblNewMSA
        '
        Me.lblNewMSA.AutoSize = True
        Me.lblNewMSA.Location = New System.Drawing.Point(295, 177)
        Me.lblNewMSA.Name = "lblNewMSA"
        Me.lblNewMSA.Size = New System.Drawing.Size(77, 13)
        Me.lblNewMSA.TabIndex = 3
        Me.lblNewMSA.Text = "New MSA/MD"
        Me.lblNewMSA.Visible = False
        '
        'lblOldMSA
        '
        Me.lblOldMSA.AutoSize = True
        Me.lblOldMSA.Location = New System.Drawing.Point(194, 177)
        Me.lblOldMSA.Name = "lblOldMSA"
        Me.lblOldMSA.Size = New System.Drawing.Size(71, 13)
        Me.lblOldMSA.TabIndex = 2
        Me.lblOldMSA.Text = "Old MSA/MD"
        Me.lblOldMSA.Visible = False
        '
        'chkChangeMSA
        '
        Me.chkChangeMSA.AutoSize = True
        Me.chkChangeMSA.Location = New System.Drawing.Point(8, 202)
        Me.chkChangeMSA.Name = "chkChangeMSA"
        Me.chkChangeMSA.Size = New System.Drawing.Size(158, 17)
        Me.chkChangeMSA.TabIndex = 1
        Me.chkChangeMSA.Text = "Change Specific MSA/MD?"
        Me.chkChangeMSA.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(5, 20)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(39, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Label1"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmBatchMsa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(516, 247)
        Me.Controls.Add(Me.gbxDisplay)
        Me.Controls.Add(Me.gbxProcess)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBegin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBatchMsa"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Batch MSA/MD Change"
        Me.gbxProcess.ResumeLayout(False)
        Me.gbxDisplay.ResumeLayout(False)
        Me.gbxDisplay.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents gbxProcess As System.Windows.Forms.GroupBox
	Friend WithEvents prgBatchMSA As System.Windows.Forms.ProgressBar
	Friend WithEvents chkAuditTrail As System.Windows.Forms.CheckBox
	Friend WithEvents lblRecordChanged As System.Windows.Forms.Label
	Friend WithEvents btnCancelChange As System.Windows.Forms.Button
	Friend WithEvents btnHelp As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnBegin As System.Windows.Forms.Button
	Friend WithEvents gbxDisplay As System.Windows.Forms.GroupBox
	Friend WithEvents lblDescription As System.Windows.Forms.Label
	Friend WithEvents lblNewMSA As System.Windows.Forms.Label
	Friend WithEvents lblOldMSA As System.Windows.Forms.Label
	Friend WithEvents chkChangeMSA As System.Windows.Forms.CheckBox
	Friend WithEvents txtNewMsa As System.Windows.Forms.TextBox
	Friend WithEvents txtOldMsa As System.Windows.Forms.TextBox
	Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
