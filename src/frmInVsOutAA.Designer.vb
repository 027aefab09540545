<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInVsOutAA
  Inherits System.Windows.Forms.Form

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
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.btnCancelReport = New System.Windows.Forms.Button
    Me.prgReport = New System.Windows.Forms.ProgressBar
    Me.lblDesc = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.lblSelected = New System.Windows.Forms.Label
    Me.btnSelect = New System.Windows.Forms.Button
    Me.btnHelp = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.btnSetup = New System.Windows.Forms.Button
    Me.btnPreview = New System.Windows.Forms.Button
    Me.btnPrint = New System.Windows.Forms.Button
    Me.printSetup = New System.Windows.Forms.PrintDialog
    Me.bgWorker = New System.ComponentModel.BackgroundWorker
    Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
    Me.Panel1.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel1
    '
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Panel1.Controls.Add(Me.btnCancelReport)
    Me.Panel1.Controls.Add(Me.prgReport)
    Me.Panel1.Controls.Add(Me.lblDesc)
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Panel1.Location = New System.Drawing.Point(12, 70)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(453, 202)
    Me.Panel1.TabIndex = 13
    '
    'btnCancelReport
    '
    Me.btnCancelReport.Location = New System.Drawing.Point(174, 125)
    Me.btnCancelReport.Name = "btnCancelReport"
    Me.btnCancelReport.Size = New System.Drawing.Size(103, 23)
    Me.btnCancelReport.TabIndex = 3
    Me.btnCancelReport.Text = "Cancel Report"
    Me.btnCancelReport.UseVisualStyleBackColor = True
    Me.btnCancelReport.Visible = False
    '
    'prgReport
    '
    Me.prgReport.Location = New System.Drawing.Point(8, 96)
    Me.prgReport.Name = "prgReport"
    Me.prgReport.Size = New System.Drawing.Size(434, 23)
    Me.prgReport.TabIndex = 2
    Me.prgReport.Visible = False
    '
    'lblDesc
    '
    Me.lblDesc.AutoSize = True
    Me.lblDesc.Location = New System.Drawing.Point(74, 14)
    Me.lblDesc.Name = "lblDesc"
    Me.lblDesc.Size = New System.Drawing.Size(39, 13)
    Me.lblDesc.TabIndex = 1
    Me.lblDesc.Text = "Label3"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(5, 14)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(63, 13)
    Me.Label2.TabIndex = 0
    Me.Label2.Text = "Description:"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.lblSelected)
    Me.GroupBox1.Controls.Add(Me.btnSelect)
    Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(12, 11)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(453, 53)
    Me.GroupBox1.TabIndex = 12
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Select Micro Data Loan Type(s)"
    '
    'lblSelected
    '
    Me.lblSelected.AutoSize = True
    Me.lblSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSelected.Location = New System.Drawing.Point(94, 22)
    Me.lblSelected.MinimumSize = New System.Drawing.Size(350, 20)
    Me.lblSelected.Name = "lblSelected"
    Me.lblSelected.Size = New System.Drawing.Size(350, 20)
    Me.lblSelected.TabIndex = 1
    Me.lblSelected.Text = "<NONE SELECTED>"
    Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnSelect
    '
    Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSelect.Location = New System.Drawing.Point(7, 20)
    Me.btnSelect.Name = "btnSelect"
    Me.btnSelect.Size = New System.Drawing.Size(81, 23)
    Me.btnSelect.TabIndex = 0
    Me.btnSelect.Text = "&Select"
    Me.btnSelect.UseVisualStyleBackColor = True
    '
    'btnHelp
    '
    Me.btnHelp.Location = New System.Drawing.Point(471, 179)
    Me.btnHelp.Name = "btnHelp"
    Me.btnHelp.Size = New System.Drawing.Size(80, 36)
    Me.btnHelp.TabIndex = 11
    Me.btnHelp.Text = "&Help"
    Me.btnHelp.UseVisualStyleBackColor = True
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(471, 137)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(80, 36)
    Me.btnCancel.TabIndex = 10
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'btnSetup
    '
    Me.btnSetup.Location = New System.Drawing.Point(471, 95)
    Me.btnSetup.Name = "btnSetup"
    Me.btnSetup.Size = New System.Drawing.Size(80, 36)
    Me.btnSetup.TabIndex = 9
    Me.btnSetup.Text = "Printer S&etup"
    Me.btnSetup.UseVisualStyleBackColor = True
    '
    'btnPreview
    '
    Me.btnPreview.Location = New System.Drawing.Point(471, 53)
    Me.btnPreview.Name = "btnPreview"
    Me.btnPreview.Size = New System.Drawing.Size(80, 36)
    Me.btnPreview.TabIndex = 8
    Me.btnPreview.Text = "P&review"
    Me.btnPreview.UseVisualStyleBackColor = True
    '
    'btnPrint
    '
    Me.btnPrint.Location = New System.Drawing.Point(471, 11)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(80, 36)
    Me.btnPrint.TabIndex = 7
    Me.btnPrint.Text = "&Print"
    Me.btnPrint.UseVisualStyleBackColor = True
    '
    'printSetup
    '
    Me.printSetup.AllowPrintToFile = False
    Me.printSetup.AllowSelection = True
    Me.printSetup.UseEXDialog = True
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
    'frmInVsOutAA
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(563, 284)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.btnHelp)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnSetup)
    Me.Controls.Add(Me.btnPreview)
    Me.Controls.Add(Me.btnPrint)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
    Me.Name = "frmInVsOutAA"
    Me.HelpProvider1.SetShowHelp(Me, True)
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Inside Versus Outside Assessment Area"
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents lblDesc As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents lblSelected As System.Windows.Forms.Label
  Friend WithEvents btnSelect As System.Windows.Forms.Button
  Friend WithEvents btnHelp As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents btnSetup As System.Windows.Forms.Button
  Friend WithEvents btnPreview As System.Windows.Forms.Button
  Friend WithEvents btnPrint As System.Windows.Forms.Button
  Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
  Friend WithEvents btnCancelReport As System.Windows.Forms.Button
  Friend WithEvents prgReport As System.Windows.Forms.ProgressBar
  Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
  Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
