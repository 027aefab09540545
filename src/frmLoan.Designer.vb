<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoan
    Inherits COMMON.frmLTBase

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
        Me.grpLoan = New System.Windows.Forms.GroupBox
        Me.lblLoanNumber = New System.Windows.Forms.Label
        Me.txtLoanNumber = New System.Windows.Forms.TextBox
        Me.lblLoanAmount = New System.Windows.Forms.Label
        Me.txtLoanAmount = New System.Windows.Forms.TextBox
        Me.lblActionType = New System.Windows.Forms.Label
        Me.txtActionType = New System.Windows.Forms.TextBox
        Me.lblActionEx = New System.Windows.Forms.Label
        Me.lblActionDate = New System.Windows.Forms.Label
        Me.txtActionDate = New System.Windows.Forms.TextBox
        Me.lblDateEx = New System.Windows.Forms.Label
        Me.lblMSA = New System.Windows.Forms.Label
        Me.txtMSA = New System.Windows.Forms.TextBox
        Me.btnMSA = New System.Windows.Forms.Button
        Me.lblMSAName = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.btnState = New System.Windows.Forms.Button
        Me.lblStateName = New System.Windows.Forms.Label
        Me.lblCounty = New System.Windows.Forms.Label
        Me.txtCounty = New System.Windows.Forms.TextBox
        Me.btnCounty = New System.Windows.Forms.Button
        Me.lblCountyName = New System.Windows.Forms.Label
        Me.lblTract = New System.Windows.Forms.Label
        Me.txtTract = New System.Windows.Forms.TextBox
        Me.lblTractName = New System.Windows.Forms.Label
        Me.lblRevCode = New System.Windows.Forms.Label
        Me.txtRevCode = New System.Windows.Forms.TextBox
        Me.lblAffCode = New System.Windows.Forms.Label
        Me.txtAffCode = New System.Windows.Forms.TextBox
        Me.grpLoan.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLoan
        '
        Me.grpLoan.Controls.Add(Me.lblLoanNumber)
        Me.grpLoan.Controls.Add(Me.txtLoanNumber)
        Me.grpLoan.Controls.Add(Me.lblLoanAmount)
        Me.grpLoan.Controls.Add(Me.txtLoanAmount)
        Me.grpLoan.Controls.Add(Me.lblActionType)
        Me.grpLoan.Controls.Add(Me.txtActionType)
        Me.grpLoan.Controls.Add(Me.lblActionEx)
        Me.grpLoan.Controls.Add(Me.lblActionDate)
        Me.grpLoan.Controls.Add(Me.txtActionDate)
        Me.grpLoan.Controls.Add(Me.lblDateEx)
        Me.grpLoan.Controls.Add(Me.lblMSA)
        Me.grpLoan.Controls.Add(Me.txtMSA)
        Me.grpLoan.Controls.Add(Me.btnMSA)
        Me.grpLoan.Controls.Add(Me.lblMSAName)
        Me.grpLoan.Controls.Add(Me.lblState)
        Me.grpLoan.Controls.Add(Me.txtState)
        Me.grpLoan.Controls.Add(Me.btnState)
        Me.grpLoan.Controls.Add(Me.lblStateName)
        Me.grpLoan.Controls.Add(Me.lblCounty)
        Me.grpLoan.Controls.Add(Me.txtCounty)
        Me.grpLoan.Controls.Add(Me.btnCounty)
        Me.grpLoan.Controls.Add(Me.lblCountyName)
        Me.grpLoan.Controls.Add(Me.lblTract)
        Me.grpLoan.Controls.Add(Me.txtTract)
        Me.grpLoan.Controls.Add(Me.lblTractName)
        Me.grpLoan.Controls.Add(Me.lblRevCode)
        Me.grpLoan.Controls.Add(Me.txtRevCode)
        Me.grpLoan.Controls.Add(Me.lblAffCode)
        Me.grpLoan.Controls.Add(Me.txtAffCode)
        Me.grpLoan.Location = New System.Drawing.Point(7, 64)
        Me.grpLoan.Name = "grpLoan"
        Me.grpLoan.Size = New System.Drawing.Size(622, 312)
        Me.grpLoan.TabIndex = 15
        Me.grpLoan.TabStop = False
        Me.grpLoan.Text = "Loan"
        '
        'lblLoanNumber
        '
        Me.lblLoanNumber.AutoSize = True
        Me.lblLoanNumber.Location = New System.Drawing.Point(10, 27)
        Me.lblLoanNumber.Name = "lblLoanNumber"
        Me.lblLoanNumber.Text = "Loan Number"
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.Location = New System.Drawing.Point(160, 24)
        Me.txtLoanNumber.MaxLength = 25
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.Size = New System.Drawing.Size(180, 20)
        Me.txtLoanNumber.TabIndex = 0
        '
        'lblLoanAmount
        '
        Me.lblLoanAmount.AutoSize = True
        Me.lblLoanAmount.Location = New System.Drawing.Point(10, 55)
        Me.lblLoanAmount.Name = "lblLoanAmount"
        Me.lblLoanAmount.Text = "Loan Amount (000's)"
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLoanAmount.Location = New System.Drawing.Point(160, 52)
        Me.txtLoanAmount.MaxLength = 5
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.Size = New System.Drawing.Size(50, 20)
        Me.txtLoanAmount.TabIndex = 1
        '
        'lblActionType
        '
        Me.lblActionType.AutoSize = True
        Me.lblActionType.Location = New System.Drawing.Point(10, 83)
        Me.lblActionType.Name = "lblActionType"
        Me.lblActionType.Text = "Action Taken Type"
        '
        'txtActionType
        '
        Me.txtActionType.Location = New System.Drawing.Point(160, 80)
        Me.txtActionType.MaxLength = 1
        Me.txtActionType.Name = "txtActionType"
        Me.txtActionType.Size = New System.Drawing.Size(20, 20)
        Me.txtActionType.TabIndex = 2
        '
        'lblActionEx
        '
        Me.lblActionEx.AutoSize = True
        Me.lblActionEx.Location = New System.Drawing.Point(190, 83)
        Me.lblActionEx.Name = "lblActionEx"
        Me.lblActionEx.Text = "(1 = Originated, 6 = Purchased)"
        '
        'lblActionDate
        '
        Me.lblActionDate.AutoSize = True
        Me.lblActionDate.Location = New System.Drawing.Point(10, 111)
        Me.lblActionDate.Name = "lblActionDate"
        Me.lblActionDate.Text = "Action Taken Date"
        '
        'txtActionDate
        '
        Me.txtActionDate.Location = New System.Drawing.Point(160, 108)
        Me.txtActionDate.MaxLength = 8
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.Size = New System.Drawing.Size(70, 20)
        Me.txtActionDate.TabIndex = 3
        '
        'lblDateEx
        '
        Me.lblDateEx.AutoSize = True
        Me.lblDateEx.Location = New System.Drawing.Point(240, 111)
        Me.lblDateEx.Name = "lblDateEx"
        Me.lblDateEx.Text = "(YYYYMMDD)"
        '
        'lblMSA
        '
        Me.lblMSA.AutoSize = True
        Me.lblMSA.Location = New System.Drawing.Point(10, 139)
        Me.lblMSA.Name = "lblMSA"
        Me.lblMSA.Text = "MSA/MD"
        '
        'txtMSA
        '
        Me.txtMSA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMSA.Location = New System.Drawing.Point(160, 136)
        Me.txtMSA.MaxLength = 5
        Me.txtMSA.Name = "txtMSA"
        Me.txtMSA.Size = New System.Drawing.Size(50, 20)
        Me.txtMSA.TabIndex = 4
        '
        'btnMSA
        '
        Me.btnMSA.Location = New System.Drawing.Point(230, 135)
        Me.btnMSA.Name = "btnMSA"
        Me.btnMSA.Size = New System.Drawing.Size(25, 22)
        Me.btnMSA.TabStop = False
        Me.btnMSA.Text = "..."
        Me.btnMSA.UseVisualStyleBackColor = True
        '
        'lblMSAName
        '
        Me.lblMSAName.AutoSize = True
        Me.lblMSAName.Location = New System.Drawing.Point(265, 139)
        Me.lblMSAName.Name = "lblMSAName"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(10, 167)
        Me.lblState.Name = "lblState"
        Me.lblState.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(160, 164)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(30, 20)
        Me.txtState.TabIndex = 5
        '
        'btnState
        '
        Me.btnState.Location = New System.Drawing.Point(230, 163)
        Me.btnState.Name = "btnState"
        Me.btnState.Size = New System.Drawing.Size(25, 22)
        Me.btnState.TabStop = False
        Me.btnState.Text = "..."
        Me.btnState.UseVisualStyleBackColor = True
        '
        'lblStateName
        '
        Me.lblStateName.AutoSize = True
        Me.lblStateName.Location = New System.Drawing.Point(265, 167)
        Me.lblStateName.Name = "lblStateName"
        '
        'lblCounty
        '
        Me.lblCounty.AutoSize = True
        Me.lblCounty.Location = New System.Drawing.Point(10, 195)
        Me.lblCounty.Name = "lblCounty"
        Me.lblCounty.Text = "County"
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(160, 192)
        Me.txtCounty.MaxLength = 3
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(35, 20)
        Me.txtCounty.TabIndex = 6
        '
        'btnCounty
        '
        Me.btnCounty.Location = New System.Drawing.Point(230, 191)
        Me.btnCounty.Name = "btnCounty"
        Me.btnCounty.Size = New System.Drawing.Size(25, 22)
        Me.btnCounty.TabStop = False
        Me.btnCounty.Text = "..."
        Me.btnCounty.UseVisualStyleBackColor = True
        '
        'lblCountyName
        '
        Me.lblCountyName.AutoSize = True
        Me.lblCountyName.Location = New System.Drawing.Point(265, 195)
        Me.lblCountyName.Name = "lblCountyName"
        '
        'lblTract
        '
        Me.lblTract.AutoSize = True
        Me.lblTract.Location = New System.Drawing.Point(10, 223)
        Me.lblTract.Name = "lblTract"
        Me.lblTract.Text = "Census Tract"
        '
        'txtTract
        '
        Me.txtTract.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTract.Location = New System.Drawing.Point(160, 220)
        Me.txtTract.MaxLength = 7
        Me.txtTract.Name = "txtTract"
        Me.txtTract.Size = New System.Drawing.Size(60, 20)
        Me.txtTract.TabIndex = 7
        '
        'lblTractName
        '
        Me.lblTractName.AutoSize = True
        Me.lblTractName.Location = New System.Drawing.Point(265, 223)
        Me.lblTractName.Name = "lblTractName"
        '
        'lblRevCode
        '
        Me.lblRevCode.AutoSize = True
        Me.lblRevCode.Location = New System.Drawing.Point(10, 251)
        Me.lblRevCode.Name = "lblRevCode"
        Me.lblRevCode.Text = "Revenue Code"
        '
        'txtRevCode
        '
        Me.txtRevCode.Location = New System.Drawing.Point(160, 248)
        Me.txtRevCode.MaxLength = 1
        Me.txtRevCode.Name = "txtRevCode"
        Me.txtRevCode.Size = New System.Drawing.Size(40, 20)
        Me.txtRevCode.TabIndex = 8
        '
        'lblAffCode
        '
        Me.lblAffCode.AutoSize = True
        Me.lblAffCode.Location = New System.Drawing.Point(10, 279)
        Me.lblAffCode.Name = "lblAffCode"
        Me.lblAffCode.Text = "Affiliate Code"
        '
        'txtAffCode
        '
        Me.txtAffCode.Location = New System.Drawing.Point(160, 276)
        Me.txtAffCode.MaxLength = 1
        Me.txtAffCode.Name = "txtAffCode"
        Me.txtAffCode.Size = New System.Drawing.Size(20, 20)
        Me.txtAffCode.TabIndex = 9
        '
        'frmLoan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 582)
        Me.Controls.Add(Me.grpLoan)
        Me.Name = "frmLoan"
        Me.Text = "frmLoan"
        Me.Controls.SetChildIndex(Me.grpLoan, 0)
        Me.grpLoan.ResumeLayout(False)
        Me.grpLoan.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpLoan As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoanNumber As System.Windows.Forms.Label
    Friend WithEvents txtLoanNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanAmount As System.Windows.Forms.Label
    Friend WithEvents txtLoanAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblActionType As System.Windows.Forms.Label
    Friend WithEvents txtActionType As System.Windows.Forms.TextBox
    Friend WithEvents lblActionEx As System.Windows.Forms.Label
    Friend WithEvents lblActionDate As System.Windows.Forms.Label
    Friend WithEvents txtActionDate As System.Windows.Forms.TextBox
    Friend WithEvents lblDateEx As System.Windows.Forms.Label
    Friend WithEvents lblMSA As System.Windows.Forms.Label
    Friend WithEvents txtMSA As System.Windows.Forms.TextBox
    Friend WithEvents btnMSA As System.Windows.Forms.Button
    Friend WithEvents lblMSAName As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents btnState As System.Windows.Forms.Button
    Friend WithEvents lblStateName As System.Windows.Forms.Label
    Friend WithEvents lblCounty As System.Windows.Forms.Label
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents btnCounty As System.Windows.Forms.Button
    Friend WithEvents lblCountyName As System.Windows.Forms.Label
    Friend WithEvents lblTract As System.Windows.Forms.Label
    Friend WithEvents txtTract As System.Windows.Forms.TextBox
    Friend WithEvents lblTractName As System.Windows.Forms.Label
    Friend WithEvents lblRevCode As System.Windows.Forms.Label
    Friend WithEvents txtRevCode As System.Windows.Forms.TextBox
    Friend WithEvents lblAffCode As System.Windows.Forms.Label
    Friend WithEvents txtAffCode As System.Windows.Forms.TextBox
End Class
