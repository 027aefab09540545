<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport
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
        Me.grpExOpts = New System.Windows.Forms.GroupBox()
        Me.grpCurSub = New System.Windows.Forms.GroupBox()
        Me.lblRespIDCap = New System.Windows.Forms.Label()
        Me.lblAgencyCap = New System.Windows.Forms.Label()
        Me.lblYearCap = New System.Windows.Forms.Label()
        Me.lblNameCap = New System.Windows.Forms.Label()
        Me.lblRespID = New System.Windows.Forms.Label()
        Me.lblAgency = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.grpExOpts.SuspendLayout()
        Me.grpCurSub.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpExOpts
        '
        Me.grpExOpts.Controls.Add(Me.grpCurSub)
        Me.grpExOpts.Location = New System.Drawing.Point(12, 12)
        Me.grpExOpts.Name = "grpExOpts"
        Me.grpExOpts.Size = New System.Drawing.Size(420, 300)
        Me.grpExOpts.TabIndex = 0
        Me.grpExOpts.TabStop = False
        Me.grpExOpts.Text = "Export Options"
        '
        'grpCurSub
        '
        Me.grpCurSub.Controls.Add(Me.lblRespIDCap)
        Me.grpCurSub.Controls.Add(Me.lblAgencyCap)
        Me.grpCurSub.Controls.Add(Me.lblYearCap)
        Me.grpCurSub.Controls.Add(Me.lblNameCap)
        Me.grpCurSub.Controls.Add(Me.lblRespID)
        Me.grpCurSub.Controls.Add(Me.lblAgency)
        Me.grpCurSub.Controls.Add(Me.lblYear)
        Me.grpCurSub.Controls.Add(Me.lblName)
        Me.grpCurSub.Location = New System.Drawing.Point(25, 19)
        Me.grpCurSub.Name = "grpCurSub"
        Me.grpCurSub.Size = New System.Drawing.Size(368, 130)
        Me.grpCurSub.TabIndex = 0
        Me.grpCurSub.TabStop = False
        Me.grpCurSub.Text = "Current Submission"
        '
        'lblRespIDCap
        '
        Me.lblRespIDCap.AutoSize = True
        Me.lblRespIDCap.Location = New System.Drawing.Point(15, 25)
        Me.lblRespIDCap.Name = "lblRespIDCap"
        Me.lblRespIDCap.Text = "Respondent ID:"
        '
        'lblAgencyCap
        '
        Me.lblAgencyCap.AutoSize = True
        Me.lblAgencyCap.Location = New System.Drawing.Point(15, 50)
        Me.lblAgencyCap.Name = "lblAgencyCap"
        Me.lblAgencyCap.Text = "Agency:"
        '
        'lblYearCap
        '
        Me.lblYearCap.AutoSize = True
        Me.lblYearCap.Location = New System.Drawing.Point(15, 75)
        Me.lblYearCap.Name = "lblYearCap"
        Me.lblYearCap.Text = "Year:"
        '
        'lblNameCap
        '
        Me.lblNameCap.AutoSize = True
        Me.lblNameCap.Location = New System.Drawing.Point(15, 100)
        Me.lblNameCap.Name = "lblNameCap"
        Me.lblNameCap.Text = "Name:"
        '
        'lblRespID
        '
        Me.lblRespID.AutoSize = True
        Me.lblRespID.Location = New System.Drawing.Point(110, 25)
        Me.lblRespID.Name = "lblRespID"
        '
        'lblAgency
        '
        Me.lblAgency.AutoSize = True
        Me.lblAgency.Location = New System.Drawing.Point(110, 50)
        Me.lblAgency.Name = "lblAgency"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(110, 75)
        Me.lblYear.Name = "lblYear"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(110, 100)
        Me.lblName.Name = "lblName"
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(461, 20)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(91, 41)
        Me.btnBegin.TabIndex = 1
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(461, 71)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 41)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(461, 174)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(91, 41)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmExport
        '
        Me.ClientSize = New System.Drawing.Size(564, 402)
        Me.Controls.Add(Me.grpExOpts)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export"
        Me.grpExOpts.ResumeLayout(False)
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents grpExOpts As System.Windows.Forms.GroupBox
    Protected WithEvents grpCurSub As System.Windows.Forms.GroupBox
    Friend WithEvents lblRespIDCap As System.Windows.Forms.Label
    Friend WithEvents lblAgencyCap As System.Windows.Forms.Label
    Friend WithEvents lblYearCap As System.Windows.Forms.Label
    Friend WithEvents lblNameCap As System.Windows.Forms.Label
    Protected WithEvents lblRespID As System.Windows.Forms.Label
    Protected WithEvents lblAgency As System.Windows.Forms.Label
    Protected WithEvents lblYear As System.Windows.Forms.Label
    Protected WithEvents lblName As System.Windows.Forms.Label
    Protected WithEvents btnBegin As System.Windows.Forms.Button
    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Protected WithEvents btnHelp As System.Windows.Forms.Button
End Class
