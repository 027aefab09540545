<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
        Me.grpFind = New System.Windows.Forms.GroupBox
        Me.lblLoanNumber = New System.Windows.Forms.Label
        Me.txtLoanNumber = New System.Windows.Forms.TextBox
        Me.btnFirstLoan = New System.Windows.Forms.Button
        Me.btnLastLoan = New System.Windows.Forms.Button
        Me.btnPrevIncomplete = New System.Windows.Forms.Button
        Me.btnNextIncomplete = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnFrontPage = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.grpFind.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFind
        '
        Me.grpFind.Controls.Add(Me.lblLoanNumber)
        Me.grpFind.Controls.Add(Me.txtLoanNumber)
        Me.grpFind.Controls.Add(Me.btnFirstLoan)
        Me.grpFind.Controls.Add(Me.btnLastLoan)
        Me.grpFind.Controls.Add(Me.btnPrevIncomplete)
        Me.grpFind.Controls.Add(Me.btnNextIncomplete)
        Me.grpFind.Location = New System.Drawing.Point(12, 6)
        Me.grpFind.Name = "grpFind"
        Me.grpFind.Size = New System.Drawing.Size(370, 165)
        Me.grpFind.TabIndex = 0
        Me.grpFind.TabStop = False
        Me.grpFind.Text = "Find"
        '
        'lblLoanNumber
        '
        Me.lblLoanNumber.AutoSize = True
        Me.lblLoanNumber.Location = New System.Drawing.Point(10, 28)
        Me.lblLoanNumber.Name = "lblLoanNumber"
        Me.lblLoanNumber.Text = "Loan Number"
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.Location = New System.Drawing.Point(107, 25)
        Me.txtLoanNumber.MaxLength = 25
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.Size = New System.Drawing.Size(175, 20)
        Me.txtLoanNumber.TabIndex = 0
        '
        'btnFirstLoan
        '
        Me.btnFirstLoan.Location = New System.Drawing.Point(10, 70)
        Me.btnFirstLoan.Name = "btnFirstLoan"
        Me.btnFirstLoan.Size = New System.Drawing.Size(170, 30)
        Me.btnFirstLoan.TabIndex = 1
        Me.btnFirstLoan.Text = "F&irst Loan"
        '
        'btnLastLoan
        '
        Me.btnLastLoan.Location = New System.Drawing.Point(190, 70)
        Me.btnLastLoan.Name = "btnLastLoan"
        Me.btnLastLoan.Size = New System.Drawing.Size(170, 30)
        Me.btnLastLoan.TabIndex = 2
        Me.btnLastLoan.Text = "&Last Loan"
        '
        'btnPrevIncomplete
        '
        Me.btnPrevIncomplete.Location = New System.Drawing.Point(10, 115)
        Me.btnPrevIncomplete.Name = "btnPrevIncomplete"
        Me.btnPrevIncomplete.Size = New System.Drawing.Size(170, 30)
        Me.btnPrevIncomplete.TabIndex = 3
        Me.btnPrevIncomplete.Text = "&Previous Incomplete Loan"
        '
        'btnNextIncomplete
        '
        Me.btnNextIncomplete.Location = New System.Drawing.Point(190, 115)
        Me.btnNextIncomplete.Name = "btnNextIncomplete"
        Me.btnNextIncomplete.Size = New System.Drawing.Size(170, 30)
        Me.btnNextIncomplete.TabIndex = 4
        Me.btnNextIncomplete.Text = "Ne&xt Incomplete Loan"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(401, 15)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(87, 35)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&Find"
        '
        'btnFrontPage
        '
        Me.btnFrontPage.Location = New System.Drawing.Point(401, 61)
        Me.btnFrontPage.Name = "btnFrontPage"
        Me.btnFrontPage.Size = New System.Drawing.Size(87, 35)
        Me.btnFrontPage.TabIndex = 2
        Me.btnFrontPage.Text = "Front &Page"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(401, 106)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(87, 35)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "&Help"
        '
        'frmFind
        '
        Me.AcceptButton = Me.btnOk
        ' AutoScaleDimensions are set by the program's designer for this form: setting them here too
        ' would scale the controls twice where the font differs from the designer's.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 183)
        Me.Controls.Add(Me.grpFind)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnFrontPage)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find"
        Me.grpFind.ResumeLayout(False)
        Me.grpFind.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents grpFind As System.Windows.Forms.GroupBox
    Protected Friend WithEvents lblLoanNumber As System.Windows.Forms.Label
    Protected Friend WithEvents txtLoanNumber As System.Windows.Forms.TextBox
    Protected Friend WithEvents btnFirstLoan As System.Windows.Forms.Button
    Protected Friend WithEvents btnLastLoan As System.Windows.Forms.Button
    Protected Friend WithEvents btnPrevIncomplete As System.Windows.Forms.Button
    Protected Friend WithEvents btnNextIncomplete As System.Windows.Forms.Button
    Protected Friend WithEvents btnOk As System.Windows.Forms.Button
    Protected Friend WithEvents btnFrontPage As System.Windows.Forms.Button
    Protected Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
