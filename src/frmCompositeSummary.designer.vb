<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompositeSummary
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
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSetup = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.lblSelected = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnCounty = New System.Windows.Forms.Button
        Me.btnState = New System.Windows.Forms.Button
        Me.btnMSA = New System.Windows.Forms.Button
        Me.lblTractName = New System.Windows.Forms.Label
        Me.lblCountyName = New System.Windows.Forms.Label
        Me.lblStateName = New System.Windows.Forms.Label
        Me.lblMSA = New System.Windows.Forms.Label
        Me.lblTractEx = New System.Windows.Forms.Label
        Me.lblCountyEx = New System.Windows.Forms.Label
        Me.lblStateEx = New System.Windows.Forms.Label
        Me.lblMSAEx = New System.Windows.Forms.Label
        Me.txtTract = New System.Windows.Forms.TextBox
        Me.txtCounty = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtMSA = New System.Windows.Forms.TextBox
        Me.lblTract = New System.Windows.Forms.Label
        Me.lblCounty = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblMSAMD = New System.Windows.Forms.Label
        Me.printSetup = New System.Windows.Forms.PrintDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblProgress = New System.Windows.Forms.Label
        Me.btnCancelReports = New System.Windows.Forms.Button
        Me.prgReports = New System.Windows.Forms.ProgressBar
        Me.lblDesc = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.bgWorker = New System.ComponentModel.BackgroundWorker
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(403, 178)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 36)
        Me.btnHelp.TabIndex = 9
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(403, 136)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 36)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Location = New System.Drawing.Point(403, 94)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(80, 36)
        Me.btnSetup.TabIndex = 7
        Me.btnSetup.Text = "Printer S&etup"
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(403, 52)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(80, 36)
        Me.btnPreview.TabIndex = 6
        Me.btnPreview.Text = "P&review"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(403, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 36)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblSelected
        '
        Me.lblSelected.AutoSize = True
        Me.lblSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.Location = New System.Drawing.Point(94, 22)
        Me.lblSelected.MinimumSize = New System.Drawing.Size(280, 20)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(280, 20)
        Me.lblSelected.TabIndex = 1
        Me.lblSelected.Text = "<NONE SELECTED>"
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSelected)
        Me.GroupBox1.Controls.Add(Me.btnSelect)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 53)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Loan Type(s)"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCounty)
        Me.GroupBox2.Controls.Add(Me.btnState)
        Me.GroupBox2.Controls.Add(Me.btnMSA)
        Me.GroupBox2.Controls.Add(Me.lblTractName)
        Me.GroupBox2.Controls.Add(Me.lblCountyName)
        Me.GroupBox2.Controls.Add(Me.lblStateName)
        Me.GroupBox2.Controls.Add(Me.lblMSA)
        Me.GroupBox2.Controls.Add(Me.lblTractEx)
        Me.GroupBox2.Controls.Add(Me.lblCountyEx)
        Me.GroupBox2.Controls.Add(Me.lblStateEx)
        Me.GroupBox2.Controls.Add(Me.lblMSAEx)
        Me.GroupBox2.Controls.Add(Me.txtTract)
        Me.GroupBox2.Controls.Add(Me.txtCounty)
        Me.GroupBox2.Controls.Add(Me.txtState)
        Me.GroupBox2.Controls.Add(Me.txtMSA)
        Me.GroupBox2.Controls.Add(Me.lblTract)
        Me.GroupBox2.Controls.Add(Me.lblCounty)
        Me.GroupBox2.Controls.Add(Me.lblState)
        Me.GroupBox2.Controls.Add(Me.lblMSAMD)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(382, 114)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Property Location"
        '
        'btnCounty
        '
        Me.btnCounty.BackColor = System.Drawing.Color.Transparent
        Me.btnCounty.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnCounty.FlatAppearance.BorderSize = 0
        Me.btnCounty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnCounty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCounty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCounty.Image = My.Resources.Resources.down_arrow
        Me.btnCounty.Location = New System.Drawing.Point(121, 63)
        Me.btnCounty.Name = "btnCounty"
        Me.btnCounty.Size = New System.Drawing.Size(17, 19)
        Me.btnCounty.TabIndex = 42
        Me.btnCounty.TabStop = False
        Me.btnCounty.UseVisualStyleBackColor = False
        '
        'btnState
        '
        Me.btnState.BackColor = System.Drawing.Color.Transparent
        Me.btnState.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnState.FlatAppearance.BorderSize = 0
        Me.btnState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnState.Image = My.Resources.Resources.down_arrow
        Me.btnState.Location = New System.Drawing.Point(121, 40)
        Me.btnState.Name = "btnState"
        Me.btnState.Size = New System.Drawing.Size(17, 19)
        Me.btnState.TabIndex = 40
        Me.btnState.TabStop = False
        Me.btnState.UseVisualStyleBackColor = False
        '
        'btnMSA
        '
        Me.btnMSA.BackColor = System.Drawing.Color.Transparent
        Me.btnMSA.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMSA.FlatAppearance.BorderSize = 0
        Me.btnMSA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnMSA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMSA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMSA.Image = My.Resources.Resources.down_arrow
        Me.btnMSA.Location = New System.Drawing.Point(121, 17)
        Me.btnMSA.Name = "btnMSA"
        Me.btnMSA.Size = New System.Drawing.Size(17, 19)
        Me.btnMSA.TabIndex = 38
        Me.btnMSA.TabStop = False
        Me.btnMSA.UseVisualStyleBackColor = False
        '
        'lblTractName
        '
        Me.lblTractName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTractName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTractName.Location = New System.Drawing.Point(207, 86)
        Me.lblTractName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblTractName.Name = "lblTractName"
        Me.lblTractName.Size = New System.Drawing.Size(167, 20)
        Me.lblTractName.TabIndex = 50
        Me.lblTractName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCountyName
        '
        Me.lblCountyName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCountyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountyName.Location = New System.Drawing.Point(207, 63)
        Me.lblCountyName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblCountyName.Name = "lblCountyName"
        Me.lblCountyName.Size = New System.Drawing.Size(167, 20)
        Me.lblCountyName.TabIndex = 49
        Me.lblCountyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStateName
        '
        Me.lblStateName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStateName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateName.Location = New System.Drawing.Point(207, 40)
        Me.lblStateName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblStateName.Name = "lblStateName"
        Me.lblStateName.Size = New System.Drawing.Size(167, 20)
        Me.lblStateName.TabIndex = 48
        Me.lblStateName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMSA
        '
        Me.lblMSA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSA.Location = New System.Drawing.Point(207, 17)
        Me.lblMSA.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblMSA.Name = "lblMSA"
        Me.lblMSA.Size = New System.Drawing.Size(167, 20)
        Me.lblMSA.TabIndex = 47
        Me.lblMSA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTractEx
        '
        Me.lblTractEx.AutoSize = True
        Me.lblTractEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTractEx.Location = New System.Drawing.Point(146, 89)
        Me.lblTractEx.Name = "lblTractEx"
        Me.lblTractEx.Size = New System.Drawing.Size(52, 13)
        Me.lblTractEx.TabIndex = 46
        Me.lblTractEx.Text = "(0000.00)"
        '
        'lblCountyEx
        '
        Me.lblCountyEx.AutoSize = True
        Me.lblCountyEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountyEx.Location = New System.Drawing.Point(146, 69)
        Me.lblCountyEx.Name = "lblCountyEx"
        Me.lblCountyEx.Size = New System.Drawing.Size(31, 13)
        Me.lblCountyEx.TabIndex = 45
        Me.lblCountyEx.Text = "(000)"
        '
        'lblStateEx
        '
        Me.lblStateEx.AutoSize = True
        Me.lblStateEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateEx.Location = New System.Drawing.Point(146, 42)
        Me.lblStateEx.Name = "lblStateEx"
        Me.lblStateEx.Size = New System.Drawing.Size(25, 13)
        Me.lblStateEx.TabIndex = 44
        Me.lblStateEx.Text = "(00)"
        '
        'lblMSAEx
        '
        Me.lblMSAEx.AutoSize = True
        Me.lblMSAEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSAEx.Location = New System.Drawing.Point(146, 19)
        Me.lblMSAEx.Name = "lblMSAEx"
        Me.lblMSAEx.Size = New System.Drawing.Size(43, 13)
        Me.lblMSAEx.TabIndex = 43
        Me.lblMSAEx.Text = "(00000)"
        '
        'txtTract
        '
        Me.txtTract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTract.Location = New System.Drawing.Point(63, 86)
        Me.txtTract.MaxLength = 7
        Me.txtTract.Name = "txtTract"
        Me.txtTract.Size = New System.Drawing.Size(76, 20)
        Me.txtTract.TabIndex = 35
        '
        'txtCounty
        '
        Me.txtCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCounty.Location = New System.Drawing.Point(63, 63)
        Me.txtCounty.MaxLength = 3
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(52, 20)
        Me.txtCounty.TabIndex = 34
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(63, 40)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(52, 20)
        Me.txtState.TabIndex = 33
        '
        'txtMSA
        '
        Me.txtMSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSA.Location = New System.Drawing.Point(63, 17)
        Me.txtMSA.MaxLength = 5
        Me.txtMSA.Name = "txtMSA"
        Me.txtMSA.Size = New System.Drawing.Size(52, 20)
        Me.txtMSA.TabIndex = 32
        '
        'lblTract
        '
        Me.lblTract.AutoSize = True
        Me.lblTract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTract.Location = New System.Drawing.Point(28, 89)
        Me.lblTract.Name = "lblTract"
        Me.lblTract.Size = New System.Drawing.Size(32, 13)
        Me.lblTract.TabIndex = 41
        Me.lblTract.Text = "Tract"
        Me.lblTract.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCounty
        '
        Me.lblCounty.AutoSize = True
        Me.lblCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounty.Location = New System.Drawing.Point(20, 65)
        Me.lblCounty.Name = "lblCounty"
        Me.lblCounty.Size = New System.Drawing.Size(40, 13)
        Me.lblCounty.TabIndex = 39
        Me.lblCounty.Text = "County"
        Me.lblCounty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(28, 42)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(32, 13)
        Me.lblState.TabIndex = 37
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMSAMD
        '
        Me.lblMSAMD.AutoSize = True
        Me.lblMSAMD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSAMD.Location = New System.Drawing.Point(8, 19)
        Me.lblMSAMD.Name = "lblMSAMD"
        Me.lblMSAMD.Size = New System.Drawing.Size(52, 13)
        Me.lblMSAMD.TabIndex = 36
        Me.lblMSAMD.Text = "MSA/MD"
        Me.lblMSAMD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'printSetup
        '
        Me.printSetup.AllowPrintToFile = False
        Me.printSetup.AllowSelection = True
        Me.printSetup.UseEXDialog = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblProgress)
        Me.Panel1.Controls.Add(Me.btnCancelReports)
        Me.Panel1.Controls.Add(Me.prgReports)
        Me.Panel1.Controls.Add(Me.lblDesc)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Location = New System.Drawing.Point(12, 189)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(382, 143)
        Me.Panel1.TabIndex = 12
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(182, 62)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(21, 13)
        Me.lblProgress.TabIndex = 4
        Me.lblProgress.Text = "0%"
        Me.lblProgress.Visible = False
        '
        'btnCancelReports
        '
        Me.btnCancelReports.Location = New System.Drawing.Point(143, 86)
        Me.btnCancelReports.Name = "btnCancelReports"
        Me.btnCancelReports.Size = New System.Drawing.Size(102, 28)
        Me.btnCancelReports.TabIndex = 3
        Me.btnCancelReports.Text = "Cancel Report"
        Me.btnCancelReports.UseVisualStyleBackColor = True
        Me.btnCancelReports.Visible = False
        '
        'prgReports
        '
        Me.prgReports.Location = New System.Drawing.Point(7, 57)
        Me.prgReports.Name = "prgReports"
        Me.prgReports.Size = New System.Drawing.Size(365, 23)
        Me.prgReports.TabIndex = 2
        Me.prgReports.Visible = False
        '
        'lblDesc
        '
        Me.lblDesc.AutoSize = True
        Me.lblDesc.Location = New System.Drawing.Point(73, 4)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(39, 13)
        Me.lblDesc.TabIndex = 1
        Me.lblDesc.Text = "Label2"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(4, 4)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(63, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Description:"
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
        'frmCompositeSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 339)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmCompositeSummary"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Composite Summary"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblSelected As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents btnCounty As System.Windows.Forms.Button
    Friend WithEvents btnState As System.Windows.Forms.Button
    Friend WithEvents btnMSA As System.Windows.Forms.Button
    Friend WithEvents lblTractName As System.Windows.Forms.Label
    Friend WithEvents lblCountyName As System.Windows.Forms.Label
    Friend WithEvents lblStateName As System.Windows.Forms.Label
    Friend WithEvents lblMSA As System.Windows.Forms.Label
    Friend WithEvents lblTractEx As System.Windows.Forms.Label
    Friend WithEvents lblCountyEx As System.Windows.Forms.Label
    Friend WithEvents lblStateEx As System.Windows.Forms.Label
    Friend WithEvents lblMSAEx As System.Windows.Forms.Label
    Friend WithEvents txtTract As System.Windows.Forms.TextBox
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtMSA As System.Windows.Forms.TextBox
    Friend WithEvents lblTract As System.Windows.Forms.Label
    Friend WithEvents lblCounty As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblMSAMD As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnCancelReports As System.Windows.Forms.Button
    Friend WithEvents prgReports As System.Windows.Forms.ProgressBar
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
