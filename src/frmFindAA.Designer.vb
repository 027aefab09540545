<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindAA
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
        Me.grpFindLoan = New System.Windows.Forms.GroupBox
        Me.btnPrevAA = New System.Windows.Forms.Button
        Me.btnNextAA = New System.Windows.Forms.Button
        Me.btnLastAA = New System.Windows.Forms.Button
        Me.btnFirstAA = New System.Windows.Forms.Button
        Me.grpFind = New System.Windows.Forms.GroupBox
        Me.txtAANumber = New System.Windows.Forms.TextBox
        Me.lblLoanNumber = New System.Windows.Forms.Label
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnFrontPage = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.btnOK = New System.Windows.Forms.Button
        Me.grpFindLoan.SuspendLayout()
        Me.grpFind.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpFindLoan
        '
        Me.grpFindLoan.Controls.Add(Me.btnPrevAA)
        Me.grpFindLoan.Controls.Add(Me.btnNextAA)
        Me.grpFindLoan.Controls.Add(Me.btnLastAA)
        Me.grpFindLoan.Controls.Add(Me.btnFirstAA)
        Me.grpFindLoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFindLoan.Location = New System.Drawing.Point(1, 71)
        Me.grpFindLoan.Name = "grpFindLoan"
        Me.grpFindLoan.Size = New System.Drawing.Size(404, 100)
        Me.grpFindLoan.TabIndex = 12
        Me.grpFindLoan.TabStop = False
        Me.grpFindLoan.Text = "Find..."
        '
        'btnPrevAA
        '
        Me.btnPrevAA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrevAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevAA.Location = New System.Drawing.Point(198, 58)
        Me.btnPrevAA.Name = "btnPrevAA"
        Me.btnPrevAA.Size = New System.Drawing.Size(204, 36)
        Me.btnPrevAA.TabIndex = 12
        Me.btnPrevAA.Text = "&Previous Incomplete Assessment Area"
        '
        'btnNextAA
        '
        Me.btnNextAA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNextAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextAA.Location = New System.Drawing.Point(198, 16)
        Me.btnNextAA.Name = "btnNextAA"
        Me.btnNextAA.Size = New System.Drawing.Size(204, 36)
        Me.btnNextAA.TabIndex = 11
        Me.btnNextAA.Text = "&Next Incomplete Assessment Area"
        '
        'btnLastAA
        '
        Me.btnLastAA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLastAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLastAA.Location = New System.Drawing.Point(2, 58)
        Me.btnLastAA.Name = "btnLastAA"
        Me.btnLastAA.Size = New System.Drawing.Size(195, 36)
        Me.btnLastAA.TabIndex = 10
        Me.btnLastAA.Text = "&Last Assessment Area"
        '
        'btnFirstAA
        '
        Me.btnFirstAA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFirstAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirstAA.Location = New System.Drawing.Point(2, 16)
        Me.btnFirstAA.Name = "btnFirstAA"
        Me.btnFirstAA.Size = New System.Drawing.Size(195, 36)
        Me.btnFirstAA.TabIndex = 9
        Me.btnFirstAA.Text = "F&irst Assessment Area"
        '
        'grpFind
        '
        Me.grpFind.Controls.Add(Me.txtAANumber)
        Me.grpFind.Controls.Add(Me.lblLoanNumber)
        Me.grpFind.Controls.Add(Me.btnFind)
        Me.grpFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFind.Location = New System.Drawing.Point(1, 9)
        Me.grpFind.Name = "grpFind"
        Me.grpFind.Size = New System.Drawing.Size(393, 56)
        Me.grpFind.TabIndex = 11
        Me.grpFind.TabStop = False
        Me.grpFind.Text = "Find Assessment Area by Number..."
        '
        'txtAANumber
        '
        Me.txtAANumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAANumber.Location = New System.Drawing.Point(156, 25)
        Me.txtAANumber.MaxLength = 25
        Me.txtAANumber.Name = "txtAANumber"
        Me.txtAANumber.Size = New System.Drawing.Size(145, 20)
        Me.txtAANumber.TabIndex = 1
        '
        'lblLoanNumber
        '
        Me.lblLoanNumber.AutoSize = True
        Me.lblLoanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanNumber.Location = New System.Drawing.Point(20, 28)
        Me.lblLoanNumber.Name = "lblLoanNumber"
        Me.lblLoanNumber.Size = New System.Drawing.Size(128, 13)
        Me.lblLoanNumber.TabIndex = 0
        Me.lblLoanNumber.Text = "Assessment Area Number"
        '
        'btnFind
        '
        Me.btnFind.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFind.Location = New System.Drawing.Point(307, 19)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(80, 30)
        Me.btnFind.TabIndex = 4
        Me.btnFind.Text = "FIN&D"
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnHelp.Location = New System.Drawing.Point(411, 106)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(84, 39)
        Me.btnHelp.TabIndex = 10
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnFrontPage
        '
        Me.btnFrontPage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFrontPage.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFrontPage.Location = New System.Drawing.Point(411, 61)
        Me.btnFrontPage.Name = "btnFrontPage"
        Me.btnFrontPage.Size = New System.Drawing.Size(84, 39)
        Me.btnFrontPage.TabIndex = 9
        Me.btnFrontPage.Text = "&Front Page"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(411, 18)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 39)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "&OK"
        '
        'frmFindAA
        '
        Me.AcceptButton = Me.btnFind
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(497, 181)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpFindLoan)
        Me.Controls.Add(Me.grpFind)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnFrontPage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindAA"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find Assessment Area"
        Me.grpFindLoan.ResumeLayout(False)
        Me.grpFind.ResumeLayout(False)
        Me.grpFind.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFindLoan As System.Windows.Forms.GroupBox
    Friend WithEvents btnLastAA As System.Windows.Forms.Button
    Friend WithEvents btnFirstAA As System.Windows.Forms.Button
    Protected Friend WithEvents grpFind As System.Windows.Forms.GroupBox
    Protected Friend WithEvents txtAANumber As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanNumber As System.Windows.Forms.Label
    Friend WithEvents btnPrevAA As System.Windows.Forms.Button
    Friend WithEvents btnNextAA As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnFrontPage As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
