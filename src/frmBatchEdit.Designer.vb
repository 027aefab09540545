<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchEdit
    Inherits COMMON.frmBatchEdit

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grpDescription = New System.Windows.Forms.GroupBox
        Me.panelProgress = New System.Windows.Forms.Panel
        Me.lblProgress = New System.Windows.Forms.Label
        Me.btnCancelEdit = New System.Windows.Forms.Button
        Me.prgSubmission = New System.Windows.Forms.ProgressBar
        Me.grpRecord = New System.Windows.Forms.GroupBox
        Me.lblSelected = New System.Windows.Forms.Label
        Me.btnSelectRecordType = New System.Windows.Forms.Button
        Me.dgvMicroLoans = New System.Windows.Forms.DataGridView
        Me.RecordType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalRecords = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecordsWithErrors = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.panelBatchResults2 = New System.Windows.Forms.Panel
        Me.dgvAssessment = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.lblComplete = New System.Windows.Forms.Label
        Me.bgWorker = New System.ComponentModel.BackgroundWorker
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.grpDescription.SuspendLayout()
        Me.panelProgress.SuspendLayout()
        Me.grpRecord.SuspendLayout()
        CType(Me.dgvMicroLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelBatchResults2.SuspendLayout()
        CType(Me.dgvAssessment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(468, 12)
        Me.btnBegin.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(468, 58)
        Me.btnCancel.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(468, 209)
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(468, 255)
        '
        'grpDescription
        '
        Me.grpDescription.Controls.Add(Me.panelProgress)
        Me.grpDescription.Controls.Add(Me.grpRecord)
        Me.grpDescription.Controls.Add(Me.dgvMicroLoans)
        Me.grpDescription.Controls.Add(Me.lblStatus)
        Me.grpDescription.Controls.Add(Me.lblHelp)
        Me.grpDescription.Controls.Add(Me.panelBatchResults2)
        Me.grpDescription.Controls.Add(Me.lblText)
        Me.grpDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDescription.Location = New System.Drawing.Point(13, 13)
        Me.grpDescription.Name = "grpDescription"
        Me.grpDescription.Size = New System.Drawing.Size(453, 321)
        Me.grpDescription.TabIndex = 0
        Me.grpDescription.TabStop = False
        Me.grpDescription.Text = "Description"
        '
        'panelProgress
        '
        Me.panelProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelProgress.Controls.Add(Me.lblProgress)
        Me.panelProgress.Controls.Add(Me.btnCancelEdit)
        Me.panelProgress.Controls.Add(Me.prgSubmission)
        Me.panelProgress.Location = New System.Drawing.Point(19, 194)
        Me.panelProgress.Name = "panelProgress"
        Me.panelProgress.Size = New System.Drawing.Size(418, 98)
        Me.panelProgress.TabIndex = 11
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.Location = New System.Drawing.Point(191, 15)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(23, 13)
        Me.lblProgress.TabIndex = 3
        Me.lblProgress.Text = "0%"
        '
        'btnCancelEdit
        '
        Me.btnCancelEdit.Location = New System.Drawing.Point(132, 54)
        Me.btnCancelEdit.Name = "btnCancelEdit"
        Me.btnCancelEdit.Size = New System.Drawing.Size(133, 33)
        Me.btnCancelEdit.TabIndex = 0
        Me.btnCancelEdit.Text = "&Cancel Edit"
        Me.btnCancelEdit.UseVisualStyleBackColor = True
        '
        'prgSubmission
        '
        Me.prgSubmission.Location = New System.Drawing.Point(8, 7)
        Me.prgSubmission.Name = "prgSubmission"
        Me.prgSubmission.Size = New System.Drawing.Size(399, 27)
        Me.prgSubmission.TabIndex = 1
        '
        'grpRecord
        '
        Me.grpRecord.Controls.Add(Me.lblSelected)
        Me.grpRecord.Controls.Add(Me.btnSelectRecordType)
        Me.grpRecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRecord.Location = New System.Drawing.Point(42, 246)
        Me.grpRecord.Name = "grpRecord"
        Me.grpRecord.Size = New System.Drawing.Size(354, 57)
        Me.grpRecord.TabIndex = 0
        Me.grpRecord.TabStop = False
        Me.grpRecord.Text = "Select Record Type(s)"
        '
        'lblSelected
        '
        Me.lblSelected.AutoSize = True
        Me.lblSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.Location = New System.Drawing.Point(88, 21)
        Me.lblSelected.MinimumSize = New System.Drawing.Size(250, 22)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(250, 22)
        Me.lblSelected.TabIndex = 1
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectRecordType
        '
        Me.btnSelectRecordType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectRecordType.Location = New System.Drawing.Point(7, 20)
        Me.btnSelectRecordType.Name = "btnSelectRecordType"
        Me.btnSelectRecordType.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectRecordType.TabIndex = 0
        Me.btnSelectRecordType.Text = "Select"
        Me.btnSelectRecordType.UseVisualStyleBackColor = True
        '
        'dgvMicroLoans
        '
        Me.dgvMicroLoans.AllowUserToAddRows = False
        Me.dgvMicroLoans.AllowUserToDeleteRows = False
        Me.dgvMicroLoans.AllowUserToResizeColumns = False
        Me.dgvMicroLoans.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.dgvMicroLoans.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvMicroLoans.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvMicroLoans.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvMicroLoans.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvMicroLoans.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvMicroLoans.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvMicroLoans.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMicroLoans.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RecordType, Me.TotalRecords, Me.RecordsWithErrors})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMicroLoans.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvMicroLoans.GridColor = System.Drawing.SystemColors.Control
        Me.dgvMicroLoans.Location = New System.Drawing.Point(29, 16)
        Me.dgvMicroLoans.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvMicroLoans.Name = "dgvMicroLoans"
        Me.dgvMicroLoans.ReadOnly = True
        Me.dgvMicroLoans.RowHeadersVisible = False
        Me.dgvMicroLoans.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMicroLoans.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvMicroLoans.Size = New System.Drawing.Size(399, 221)
        Me.dgvMicroLoans.TabIndex = 0
        Me.dgvMicroLoans.TabStop = False
        '
        'RecordType
        '
        Me.RecordType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordType.DefaultCellStyle = DataGridViewCellStyle11
        Me.RecordType.HeaderText = "Record Type"
        Me.RecordType.MinimumWidth = 235
        Me.RecordType.Name = "RecordType"
        Me.RecordType.ReadOnly = True
        Me.RecordType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RecordType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TotalRecords
        '
        Me.TotalRecords.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecords.DefaultCellStyle = DataGridViewCellStyle12
        Me.TotalRecords.HeaderText = "Total Records"
        Me.TotalRecords.MinimumWidth = 70
        Me.TotalRecords.Name = "TotalRecords"
        Me.TotalRecords.ReadOnly = True
        Me.TotalRecords.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TotalRecords.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'RecordsWithErrors
        '
        Me.RecordsWithErrors.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordsWithErrors.DefaultCellStyle = DataGridViewCellStyle1
        Me.RecordsWithErrors.HeaderText = "Records w/Errors"
        Me.RecordsWithErrors.MinimumWidth = 39
        Me.RecordsWithErrors.Name = "RecordsWithErrors"
        Me.RecordsWithErrors.ReadOnly = True
        Me.RecordsWithErrors.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RecordsWithErrors.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(16, 178)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(46, 13)
        Me.lblStatus.TabIndex = 12
        Me.lblStatus.Text = "Editing"
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(39, 223)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(246, 13)
        Me.lblHelp.TabIndex = 2
        Me.lblHelp.Text = "For additional information, click on the Help button."
        '
        'panelBatchResults2
        '
        Me.panelBatchResults2.Controls.Add(Me.dgvAssessment)
        Me.panelBatchResults2.Controls.Add(Me.Label1)
        Me.panelBatchResults2.Location = New System.Drawing.Point(35, 240)
        Me.panelBatchResults2.Name = "panelBatchResults2"
        Me.panelBatchResults2.Size = New System.Drawing.Size(375, 69)
        Me.panelBatchResults2.TabIndex = 10
        '
        'dgvAssessment
        '
        Me.dgvAssessment.AllowUserToAddRows = False
        Me.dgvAssessment.AllowUserToDeleteRows = False
        Me.dgvAssessment.AllowUserToResizeColumns = False
        Me.dgvAssessment.AllowUserToResizeRows = False
        Me.dgvAssessment.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvAssessment.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvAssessment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvAssessment.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAssessment.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAssessment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAssessment.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAssessment.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAssessment.GridColor = System.Drawing.SystemColors.Control
        Me.dgvAssessment.Location = New System.Drawing.Point(-4, 2)
        Me.dgvAssessment.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvAssessment.Name = "dgvAssessment"
        Me.dgvAssessment.ReadOnly = True
        Me.dgvAssessment.RowHeadersVisible = False
        Me.dgvAssessment.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAssessment.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvAssessment.Size = New System.Drawing.Size(397, 98)
        Me.dgvAssessment.TabIndex = 14
        Me.dgvAssessment.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "Record Type"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 235
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Total Asmt Areas"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 70
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Records w/Errors"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 39
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.MaximumSize = New System.Drawing.Size(0, 1)
        Me.Label1.MinimumSize = New System.Drawing.Size(350, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(350, 1)
        Me.Label1.TabIndex = 7
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(39, 26)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(39, 13)
        Me.lblText.TabIndex = 1
        Me.lblText.Text = "Label1"
        '
        'lblComplete
        '
        Me.lblComplete.AutoSize = True
        Me.lblComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplete.Location = New System.Drawing.Point(39, 337)
        Me.lblComplete.Name = "lblComplete"
        Me.lblComplete.Size = New System.Drawing.Size(402, 13)
        Me.lblComplete.TabIndex = 8
        Me.lblComplete.Text = "Batch Edit is complete.  Press Front Page to return to the Front Page."
        Me.lblComplete.Visible = False
        '
        'bgWorker
        '
        Me.bgWorker.WorkerReportsProgress = True
        Me.bgWorker.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmBatchEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 356)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpDescription)
        Me.Controls.Add(Me.lblComplete)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmBatchEdit"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Controls.SetChildIndex(Me.lblComplete, 0)
        Me.Controls.SetChildIndex(Me.btnHelp, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.grpDescription, 0)
        Me.Controls.SetChildIndex(Me.btnBegin, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.grpDescription.ResumeLayout(False)
        Me.grpDescription.PerformLayout()
        Me.panelProgress.ResumeLayout(False)
        Me.panelProgress.PerformLayout()
        Me.grpRecord.ResumeLayout(False)
        Me.grpRecord.PerformLayout()
        CType(Me.dgvMicroLoans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelBatchResults2.ResumeLayout(False)
        Me.panelBatchResults2.PerformLayout()
        CType(Me.dgvAssessment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpDescription As System.Windows.Forms.GroupBox
    Friend WithEvents grpRecord As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelectRecordType As System.Windows.Forms.Button
    Friend WithEvents lblSelected As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblComplete As System.Windows.Forms.Label
    Friend WithEvents panelProgress As System.Windows.Forms.Panel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnCancelEdit As System.Windows.Forms.Button
    Friend WithEvents dgvMicroLoans As System.Windows.Forms.DataGridView
    Friend WithEvents prgSubmission As System.Windows.Forms.ProgressBar
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents panelBatchResults2 As System.Windows.Forms.Panel
    Friend WithEvents dgvAssessment As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents RecordType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalRecords As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RecordsWithErrors As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
