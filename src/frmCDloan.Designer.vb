<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCDloan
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
        Me.grpInstitution = New System.Windows.Forms.GroupBox
        Me.lblEnter = New System.Windows.Forms.Label
        Me.lblInstEx = New System.Windows.Forms.Label
        Me.lblInstAmtTotal = New System.Windows.Forms.Label
        Me.txtInstAmtPurch = New System.Windows.Forms.TextBox
        Me.txtInstAmtOrig = New System.Windows.Forms.TextBox
        Me.lblInstCDamt = New System.Windows.Forms.Label
        Me.lblInstTotal = New System.Windows.Forms.Label
        Me.txtInstPurch = New System.Windows.Forms.TextBox
        Me.txtInstOrig = New System.Windows.Forms.TextBox
        Me.lblInstTotalTxt = New System.Windows.Forms.Label
        Me.lblInstPurch = New System.Windows.Forms.Label
        Me.lblInstOrig = New System.Windows.Forms.Label
        Me.lblInstCDLoan = New System.Windows.Forms.Label
        Me.lblAffEx = New System.Windows.Forms.Label
        Me.lblAffAmtTotal = New System.Windows.Forms.Label
        Me.lblAffCDAmt = New System.Windows.Forms.Label
        Me.lblAffTotal = New System.Windows.Forms.Label
        Me.lblAffTotalTxt = New System.Windows.Forms.Label
        Me.lblAffCDLoan = New System.Windows.Forms.Label
        Me.txtAffAmtPurch = New System.Windows.Forms.TextBox
        Me.txtAffAmtOrig = New System.Windows.Forms.TextBox
        Me.grpAffiliate = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAffPurch = New System.Windows.Forms.TextBox
        Me.txtAffOrig = New System.Windows.Forms.TextBox
        Me.lblAffPurch = New System.Windows.Forms.Label
        Me.lblAffOrig = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.grpInstitution.SuspendLayout()
        Me.grpAffiliate.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInstitution
        '
        Me.grpInstitution.Controls.Add(Me.lblEnter)
        Me.grpInstitution.Controls.Add(Me.lblInstEx)
        Me.grpInstitution.Controls.Add(Me.lblInstAmtTotal)
        Me.grpInstitution.Controls.Add(Me.txtInstAmtPurch)
        Me.grpInstitution.Controls.Add(Me.txtInstAmtOrig)
        Me.grpInstitution.Controls.Add(Me.lblInstCDamt)
        Me.grpInstitution.Controls.Add(Me.lblInstTotal)
        Me.grpInstitution.Controls.Add(Me.txtInstPurch)
        Me.grpInstitution.Controls.Add(Me.txtInstOrig)
        Me.grpInstitution.Controls.Add(Me.lblInstTotalTxt)
        Me.grpInstitution.Controls.Add(Me.lblInstPurch)
        Me.grpInstitution.Controls.Add(Me.lblInstOrig)
        Me.grpInstitution.Controls.Add(Me.lblInstCDLoan)
        Me.grpInstitution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInstitution.Location = New System.Drawing.Point(7, 64)
        Me.grpInstitution.Name = "grpInstitution"
        Me.grpInstitution.Size = New System.Drawing.Size(622, 144)
        Me.grpInstitution.TabIndex = 15
        Me.grpInstitution.TabStop = False
        Me.grpInstitution.Text = "Institution"
        '
        'lblEnter
        '
        Me.lblEnter.AutoSize = True
        Me.lblEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnter.Location = New System.Drawing.Point(9, 128)
        Me.lblEnter.Name = "lblEnter"
        Me.lblEnter.Size = New System.Drawing.Size(326, 13)
        Me.lblEnter.TabIndex = 12
        Me.lblEnter.Text = "(ENTER LOAN AMOUNT ROUNDED TO NEAREST THOUSAND)"
        '
        'lblInstEx
        '
        Me.lblInstEx.AutoSize = True
        Me.lblInstEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstEx.Location = New System.Drawing.Point(565, 91)
        Me.lblInstEx.Name = "lblInstEx"
        Me.lblInstEx.Size = New System.Drawing.Size(38, 13)
        Me.lblInstEx.TabIndex = 13
        Me.lblInstEx.Text = "(000's)"
        '
        'lblInstAmtTotal
        '
        Me.lblInstAmtTotal.AutoSize = True
        Me.lblInstAmtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstAmtTotal.Location = New System.Drawing.Point(500, 91)
        Me.lblInstAmtTotal.Name = "lblInstAmtTotal"
        Me.lblInstAmtTotal.Size = New System.Drawing.Size(55, 13)
        Me.lblInstAmtTotal.TabIndex = 12
        Me.lblInstAmtTotal.Text = "00000000"
        '
        'txtInstAmtPurch
        '
        Me.txtInstAmtPurch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstAmtPurch.Location = New System.Drawing.Point(394, 88)
        Me.txtInstAmtPurch.MaxLength = 8
        Me.txtInstAmtPurch.Name = "txtInstAmtPurch"
        Me.txtInstAmtPurch.Size = New System.Drawing.Size(74, 20)
        Me.txtInstAmtPurch.TabIndex = 3
        '
        'txtInstAmtOrig
        '
        Me.txtInstAmtOrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstAmtOrig.Location = New System.Drawing.Point(291, 88)
        Me.txtInstAmtOrig.MaxLength = 8
        Me.txtInstAmtOrig.Name = "txtInstAmtOrig"
        Me.txtInstAmtOrig.Size = New System.Drawing.Size(72, 20)
        Me.txtInstAmtOrig.TabIndex = 2
        '
        'lblInstCDamt
        '
        Me.lblInstCDamt.AutoSize = True
        Me.lblInstCDamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstCDamt.Location = New System.Drawing.Point(5, 91)
        Me.lblInstCDamt.Name = "lblInstCDamt"
        Me.lblInstCDamt.Size = New System.Drawing.Size(257, 13)
        Me.lblInstCDamt.TabIndex = 10
        Me.lblInstCDamt.Text = "Total dollar amount of Community Development loans"
        '
        'lblInstTotal
        '
        Me.lblInstTotal.AutoSize = True
        Me.lblInstTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstTotal.Location = New System.Drawing.Point(500, 45)
        Me.lblInstTotal.Name = "lblInstTotal"
        Me.lblInstTotal.Size = New System.Drawing.Size(43, 13)
        Me.lblInstTotal.TabIndex = 11
        Me.lblInstTotal.Text = "000000"
        '
        'txtInstPurch
        '
        Me.txtInstPurch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstPurch.Location = New System.Drawing.Point(394, 42)
        Me.txtInstPurch.MaxLength = 6
        Me.txtInstPurch.Name = "txtInstPurch"
        Me.txtInstPurch.Size = New System.Drawing.Size(55, 20)
        Me.txtInstPurch.TabIndex = 1
        '
        'txtInstOrig
        '
        Me.txtInstOrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInstOrig.Location = New System.Drawing.Point(291, 42)
        Me.txtInstOrig.MaxLength = 6
        Me.txtInstOrig.Name = "txtInstOrig"
        Me.txtInstOrig.Size = New System.Drawing.Size(52, 20)
        Me.txtInstOrig.TabIndex = 0
        '
        'lblInstTotalTxt
        '
        Me.lblInstTotalTxt.AutoSize = True
        Me.lblInstTotalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstTotalTxt.Location = New System.Drawing.Point(500, 20)
        Me.lblInstTotalTxt.Name = "lblInstTotalTxt"
        Me.lblInstTotalTxt.Size = New System.Drawing.Size(31, 13)
        Me.lblInstTotalTxt.TabIndex = 16
        Me.lblInstTotalTxt.Text = "Total"
        '
        'lblInstPurch
        '
        Me.lblInstPurch.AutoSize = True
        Me.lblInstPurch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstPurch.Location = New System.Drawing.Point(391, 20)
        Me.lblInstPurch.Name = "lblInstPurch"
        Me.lblInstPurch.Size = New System.Drawing.Size(58, 13)
        Me.lblInstPurch.TabIndex = 15
        Me.lblInstPurch.Text = "Purchased"
        '
        'lblInstOrig
        '
        Me.lblInstOrig.AutoSize = True
        Me.lblInstOrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstOrig.Location = New System.Drawing.Point(288, 20)
        Me.lblInstOrig.Name = "lblInstOrig"
        Me.lblInstOrig.Size = New System.Drawing.Size(55, 13)
        Me.lblInstOrig.TabIndex = 14
        Me.lblInstOrig.Text = "Originated"
        '
        'lblInstCDLoan
        '
        Me.lblInstCDLoan.AutoSize = True
        Me.lblInstCDLoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstCDLoan.Location = New System.Drawing.Point(6, 45)
        Me.lblInstCDLoan.Name = "lblInstCDLoan"
        Me.lblInstCDLoan.Size = New System.Drawing.Size(229, 13)
        Me.lblInstCDLoan.TabIndex = 9
        Me.lblInstCDLoan.Text = "Total number of Community Development loans"
        '
        'lblAffEx
        '
        Me.lblAffEx.AutoSize = True
        Me.lblAffEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffEx.Location = New System.Drawing.Point(565, 92)
        Me.lblAffEx.Name = "lblAffEx"
        Me.lblAffEx.Size = New System.Drawing.Size(38, 13)
        Me.lblAffEx.TabIndex = 23
        Me.lblAffEx.Text = "(000's)"
        '
        'lblAffAmtTotal
        '
        Me.lblAffAmtTotal.AutoSize = True
        Me.lblAffAmtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffAmtTotal.Location = New System.Drawing.Point(500, 92)
        Me.lblAffAmtTotal.Name = "lblAffAmtTotal"
        Me.lblAffAmtTotal.Size = New System.Drawing.Size(55, 13)
        Me.lblAffAmtTotal.TabIndex = 22
        Me.lblAffAmtTotal.Text = "00000000"
        '
        'lblAffCDAmt
        '
        Me.lblAffCDAmt.AutoSize = True
        Me.lblAffCDAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffCDAmt.Location = New System.Drawing.Point(6, 92)
        Me.lblAffCDAmt.Name = "lblAffCDAmt"
        Me.lblAffCDAmt.Size = New System.Drawing.Size(257, 13)
        Me.lblAffCDAmt.TabIndex = 24
        Me.lblAffCDAmt.Text = "Total dollar amount of Community Development loans"
        '
        'lblAffTotal
        '
        Me.lblAffTotal.AutoSize = True
        Me.lblAffTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffTotal.Location = New System.Drawing.Point(500, 45)
        Me.lblAffTotal.Name = "lblAffTotal"
        Me.lblAffTotal.Size = New System.Drawing.Size(43, 13)
        Me.lblAffTotal.TabIndex = 21
        Me.lblAffTotal.Text = "000000"
        '
        'lblAffTotalTxt
        '
        Me.lblAffTotalTxt.AutoSize = True
        Me.lblAffTotalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffTotalTxt.Location = New System.Drawing.Point(500, 20)
        Me.lblAffTotalTxt.Name = "lblAffTotalTxt"
        Me.lblAffTotalTxt.Size = New System.Drawing.Size(31, 13)
        Me.lblAffTotalTxt.TabIndex = 20
        Me.lblAffTotalTxt.Text = "Total"
        '
        'lblAffCDLoan
        '
        Me.lblAffCDLoan.AutoSize = True
        Me.lblAffCDLoan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffCDLoan.Location = New System.Drawing.Point(6, 45)
        Me.lblAffCDLoan.Name = "lblAffCDLoan"
        Me.lblAffCDLoan.Size = New System.Drawing.Size(229, 13)
        Me.lblAffCDLoan.TabIndex = 17
        Me.lblAffCDLoan.Text = "Total number of Community Development loans"
        '
        'txtAffAmtPurch
        '
        Me.txtAffAmtPurch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffAmtPurch.Location = New System.Drawing.Point(394, 89)
        Me.txtAffAmtPurch.MaxLength = 8
        Me.txtAffAmtPurch.Name = "txtAffAmtPurch"
        Me.txtAffAmtPurch.Size = New System.Drawing.Size(74, 20)
        Me.txtAffAmtPurch.TabIndex = 7
        Me.txtAffAmtPurch.Text = "00000000"
        '
        'txtAffAmtOrig
        '
        Me.txtAffAmtOrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffAmtOrig.Location = New System.Drawing.Point(291, 89)
        Me.txtAffAmtOrig.MaxLength = 8
        Me.txtAffAmtOrig.Name = "txtAffAmtOrig"
        Me.txtAffAmtOrig.Size = New System.Drawing.Size(72, 20)
        Me.txtAffAmtOrig.TabIndex = 6
        Me.txtAffAmtOrig.Text = "00000000"
        '
        'grpAffiliate
        '
        Me.grpAffiliate.Controls.Add(Me.Label1)
        Me.grpAffiliate.Controls.Add(Me.lblAffEx)
        Me.grpAffiliate.Controls.Add(Me.lblAffAmtTotal)
        Me.grpAffiliate.Controls.Add(Me.txtAffAmtPurch)
        Me.grpAffiliate.Controls.Add(Me.txtAffAmtOrig)
        Me.grpAffiliate.Controls.Add(Me.lblAffCDAmt)
        Me.grpAffiliate.Controls.Add(Me.lblAffTotal)
        Me.grpAffiliate.Controls.Add(Me.txtAffPurch)
        Me.grpAffiliate.Controls.Add(Me.txtAffOrig)
        Me.grpAffiliate.Controls.Add(Me.lblAffTotalTxt)
        Me.grpAffiliate.Controls.Add(Me.lblAffPurch)
        Me.grpAffiliate.Controls.Add(Me.lblAffOrig)
        Me.grpAffiliate.Controls.Add(Me.lblAffCDLoan)
        Me.grpAffiliate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAffiliate.Location = New System.Drawing.Point(7, 214)
        Me.grpAffiliate.Name = "grpAffiliate"
        Me.grpAffiliate.Size = New System.Drawing.Size(622, 144)
        Me.grpAffiliate.TabIndex = 16
        Me.grpAffiliate.TabStop = False
        Me.grpAffiliate.Text = "Affiliate (optional)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(326, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "(ENTER LOAN AMOUNT ROUNDED TO NEAREST THOUSAND)"
        '
        'txtAffPurch
        '
        Me.txtAffPurch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffPurch.Location = New System.Drawing.Point(394, 42)
        Me.txtAffPurch.MaxLength = 6
        Me.txtAffPurch.Name = "txtAffPurch"
        Me.txtAffPurch.Size = New System.Drawing.Size(55, 20)
        Me.txtAffPurch.TabIndex = 5
        Me.txtAffPurch.Text = "000000"
        '
        'txtAffOrig
        '
        Me.txtAffOrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffOrig.Location = New System.Drawing.Point(291, 42)
        Me.txtAffOrig.MaxLength = 6
        Me.txtAffOrig.Name = "txtAffOrig"
        Me.txtAffOrig.Size = New System.Drawing.Size(52, 20)
        Me.txtAffOrig.TabIndex = 4
        Me.txtAffOrig.Text = "000000"
        '
        'lblAffPurch
        '
        Me.lblAffPurch.AutoSize = True
        Me.lblAffPurch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffPurch.Location = New System.Drawing.Point(391, 20)
        Me.lblAffPurch.Name = "lblAffPurch"
        Me.lblAffPurch.Size = New System.Drawing.Size(58, 13)
        Me.lblAffPurch.TabIndex = 19
        Me.lblAffPurch.Text = "Purchased"
        '
        'lblAffOrig
        '
        Me.lblAffOrig.AutoSize = True
        Me.lblAffOrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAffOrig.Location = New System.Drawing.Point(288, 20)
        Me.lblAffOrig.Name = "lblAffOrig"
        Me.lblAffOrig.Size = New System.Drawing.Size(55, 13)
        Me.lblAffOrig.TabIndex = 18
        Me.lblAffOrig.Text = "Originated"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmCDloan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 582)
        Me.Controls.Add(Me.grpInstitution)
        Me.Controls.Add(Me.grpAffiliate)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmCDloan"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "frmCDloan"
        Me.Controls.SetChildIndex(Me.grpAffiliate, 0)
        Me.Controls.SetChildIndex(Me.grpInstitution, 0)
        Me.grpInstitution.ResumeLayout(False)
        Me.grpInstitution.PerformLayout()
        Me.grpAffiliate.ResumeLayout(False)
        Me.grpAffiliate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpInstitution As System.Windows.Forms.GroupBox
    Friend WithEvents lblInstCDLoan As System.Windows.Forms.Label
    Friend WithEvents lblInstPurch As System.Windows.Forms.Label
    Friend WithEvents lblInstOrig As System.Windows.Forms.Label
    Friend WithEvents lblInstAmtTotal As System.Windows.Forms.Label
    Friend WithEvents txtInstAmtPurch As System.Windows.Forms.TextBox
    Friend WithEvents txtInstAmtOrig As System.Windows.Forms.TextBox
    Friend WithEvents lblInstCDamt As System.Windows.Forms.Label
    Friend WithEvents lblInstTotal As System.Windows.Forms.Label
    Friend WithEvents txtInstPurch As System.Windows.Forms.TextBox
    Friend WithEvents txtInstOrig As System.Windows.Forms.TextBox
    Friend WithEvents lblInstTotalTxt As System.Windows.Forms.Label
    Friend WithEvents lblInstEx As System.Windows.Forms.Label
    Friend WithEvents lblAffEx As System.Windows.Forms.Label
    Friend WithEvents lblAffAmtTotal As System.Windows.Forms.Label
    Friend WithEvents lblAffCDAmt As System.Windows.Forms.Label
    Friend WithEvents lblAffTotal As System.Windows.Forms.Label
    Friend WithEvents lblAffTotalTxt As System.Windows.Forms.Label
    Friend WithEvents lblAffCDLoan As System.Windows.Forms.Label
    Friend WithEvents txtAffAmtPurch As System.Windows.Forms.TextBox
    Friend WithEvents txtAffAmtOrig As System.Windows.Forms.TextBox
    Friend WithEvents grpAffiliate As System.Windows.Forms.GroupBox
    Friend WithEvents txtAffPurch As System.Windows.Forms.TextBox
    Friend WithEvents txtAffOrig As System.Windows.Forms.TextBox
    Friend WithEvents lblAffPurch As System.Windows.Forms.Label
    Friend WithEvents lblAffOrig As System.Windows.Forms.Label
    Friend WithEvents lblEnter As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
