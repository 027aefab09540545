<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExternal
    Inherits COMMON.frmImport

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
        Me.grpSelRecTyp = New System.Windows.Forms.GroupBox()
        Me.txtSelected = New System.Windows.Forms.TextBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.grpImportStyle = New System.Windows.Forms.GroupBox()
        Me.optOverwrite = New System.Windows.Forms.RadioButton()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.grpDupeHandling = New System.Windows.Forms.GroupBox()
        Me.lblAsmtAreaWrn = New System.Windows.Forms.Label()
        Me.optIgnoreAll = New System.Windows.Forms.RadioButton()
        Me.optReplaceAll = New System.Windows.Forms.RadioButton()
        Me.optDecideOnLine = New System.Windows.Forms.RadioButton()
        Me.grpTgtFile.SuspendLayout()
        Me.grpAuditTrail.SuspendLayout()
        Me.grpImportOptions.SuspendLayout()
        Me.grpCurSub.SuspendLayout()
        Me.grpSelRecTyp.SuspendLayout()
        Me.grpImportStyle.SuspendLayout()
        Me.grpDupeHandling.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTgtFile
        '
        Me.grpTgtFile.AutoSize = True
        Me.grpTgtFile.Size = New System.Drawing.Size(304, 58)
        '
        'grpAuditTrail
        '
        Me.grpAuditTrail.AutoSize = True
        Me.grpAuditTrail.Size = New System.Drawing.Size(157, 58)
        '
        'grpImportOptions
        '
        Me.grpImportOptions.AutoSize = True
        Me.grpImportOptions.Controls.Add(Me.grpDupeHandling)
        Me.grpImportOptions.Controls.Add(Me.grpImportStyle)
        Me.grpImportOptions.Controls.Add(Me.grpSelRecTyp)
        Me.grpImportOptions.Size = New System.Drawing.Size(331, 449)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpSelRecTyp, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpCurSub, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpTgtFile, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpAuditTrail, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpImportStyle, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpDupeHandling, 0)
        '
        'grpCurSub
        '
        Me.grpCurSub.AutoSize = True
        Me.grpCurSub.Size = New System.Drawing.Size(304, 122)
        '
        'grpSelRecTyp
        '
        Me.grpSelRecTyp.Controls.Add(Me.txtSelected)
        Me.grpSelRecTyp.Controls.Add(Me.btnSelect)
        Me.grpSelRecTyp.Location = New System.Drawing.Point(12, 208)
        Me.grpSelRecTyp.Name = "grpSelRecTyp"
        Me.grpSelRecTyp.Size = New System.Drawing.Size(303, 63)
        Me.grpSelRecTyp.TabIndex = 6
        Me.grpSelRecTyp.TabStop = False
        Me.grpSelRecTyp.Text = "Select Record Type(s)"
        '
        'txtSelected
        '
        Me.txtSelected.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtSelected.Location = New System.Drawing.Point(94, 26)
        Me.txtSelected.Name = "txtSelected"
        Me.txtSelected.Size = New System.Drawing.Size(203, 20)
        Me.txtSelected.TabIndex = 1
        Me.txtSelected.Text = "ALL RECORD TYPES SELECTED"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(12, 22)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(76, 26)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "&Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'grpImportStyle
        '
        Me.grpImportStyle.AutoSize = True
        Me.grpImportStyle.Controls.Add(Me.optOverwrite)
        Me.grpImportStyle.Controls.Add(Me.optNormal)
        Me.grpImportStyle.Location = New System.Drawing.Point(12, 277)
        Me.grpImportStyle.Name = "grpImportStyle"
        Me.grpImportStyle.Size = New System.Drawing.Size(151, 91)
        Me.grpImportStyle.TabIndex = 7
        Me.grpImportStyle.TabStop = False
        Me.grpImportStyle.Text = "Import Style"
        '
        'optOverwrite
        '
        Me.optOverwrite.AutoSize = True
        Me.optOverwrite.Location = New System.Drawing.Point(6, 55)
        Me.optOverwrite.Name = "optOverwrite"
        Me.optOverwrite.Size = New System.Drawing.Size(70, 17)
        Me.optOverwrite.TabIndex = 1
        Me.optOverwrite.Text = "Overwrite"
        Me.optOverwrite.UseVisualStyleBackColor = True
        '
        'optNormal
        '
        Me.optNormal.AutoSize = True
        Me.optNormal.Checked = True
        Me.optNormal.Location = New System.Drawing.Point(5, 32)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(58, 17)
        Me.optNormal.TabIndex = 0
        Me.optNormal.TabStop = True
        Me.optNormal.Text = "Normal"
        Me.optNormal.UseVisualStyleBackColor = True
        '
        'grpDupeHandling
        '
        Me.grpDupeHandling.AutoSize = True
        Me.grpDupeHandling.Controls.Add(Me.lblAsmtAreaWrn)
        Me.grpDupeHandling.Controls.Add(Me.optIgnoreAll)
        Me.grpDupeHandling.Controls.Add(Me.optReplaceAll)
        Me.grpDupeHandling.Controls.Add(Me.optDecideOnLine)
        Me.grpDupeHandling.Location = New System.Drawing.Point(169, 277)
        Me.grpDupeHandling.Name = "grpDupeHandling"
        Me.grpDupeHandling.Size = New System.Drawing.Size(146, 153)
        Me.grpDupeHandling.TabIndex = 8
        Me.grpDupeHandling.TabStop = False
        Me.grpDupeHandling.Text = "Duplicate Handling"
        '
        'lblAsmtAreaWrn
        '
        Me.lblAsmtAreaWrn.AutoSize = True
        Me.lblAsmtAreaWrn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAsmtAreaWrn.ForeColor = System.Drawing.Color.Red
        Me.lblAsmtAreaWrn.Location = New System.Drawing.Point(6, 89)
        Me.lblAsmtAreaWrn.Name = "lblAsmtAreaWrn"
        Me.lblAsmtAreaWrn.Size = New System.Drawing.Size(132, 48)
        Me.lblAsmtAreaWrn.TabIndex = 3
        Me.lblAsmtAreaWrn.Text = "Does not apply to Assesment " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Areas, Community " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Developme" & _
            "nt Record,or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consortium/Third Party Record"
        Me.lblAsmtAreaWrn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'optIgnoreAll
        '
        Me.optIgnoreAll.AutoSize = True
        Me.optIgnoreAll.Location = New System.Drawing.Point(7, 69)
        Me.optIgnoreAll.Name = "optIgnoreAll"
        Me.optIgnoreAll.Size = New System.Drawing.Size(69, 17)
        Me.optIgnoreAll.TabIndex = 2
        Me.optIgnoreAll.Text = "Ignore All"
        Me.optIgnoreAll.UseVisualStyleBackColor = True
        '
        'optReplaceAll
        '
        Me.optReplaceAll.AutoSize = True
        Me.optReplaceAll.Location = New System.Drawing.Point(7, 46)
        Me.optReplaceAll.Name = "optReplaceAll"
        Me.optReplaceAll.Size = New System.Drawing.Size(79, 17)
        Me.optReplaceAll.TabIndex = 1
        Me.optReplaceAll.Text = "Replace All"
        Me.optReplaceAll.UseVisualStyleBackColor = True
        '
        'optDecideOnLine
        '
        Me.optDecideOnLine.AutoSize = True
        Me.optDecideOnLine.Checked = True
        Me.optDecideOnLine.Location = New System.Drawing.Point(7, 23)
        Me.optDecideOnLine.Name = "optDecideOnLine"
        Me.optDecideOnLine.Size = New System.Drawing.Size(99, 17)
        Me.optDecideOnLine.TabIndex = 0
        Me.optDecideOnLine.TabStop = True
        Me.optDecideOnLine.Text = "Decide On Line"
        Me.optDecideOnLine.UseVisualStyleBackColor = True
        '
        'frmImportExternal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(468, 464)
        Me.Name = "frmImportExternal"
        Me.Text = "Import from External File"
        Me.grpTgtFile.ResumeLayout(False)
        Me.grpTgtFile.PerformLayout()
        Me.grpAuditTrail.ResumeLayout(False)
        Me.grpAuditTrail.PerformLayout()
        Me.grpImportOptions.ResumeLayout(False)
        Me.grpImportOptions.PerformLayout()
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpSelRecTyp.ResumeLayout(False)
        Me.grpSelRecTyp.PerformLayout()
        Me.grpImportStyle.ResumeLayout(False)
        Me.grpImportStyle.PerformLayout()
        Me.grpDupeHandling.ResumeLayout(False)
        Me.grpDupeHandling.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpSelRecTyp As System.Windows.Forms.GroupBox
    Friend WithEvents txtSelected As System.Windows.Forms.TextBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents grpImportStyle As System.Windows.Forms.GroupBox
    Friend WithEvents optOverwrite As System.Windows.Forms.RadioButton
    Friend WithEvents optNormal As System.Windows.Forms.RadioButton
    Friend WithEvents grpDupeHandling As System.Windows.Forms.GroupBox
    Friend WithEvents optIgnoreAll As System.Windows.Forms.RadioButton
    Friend WithEvents optReplaceAll As System.Windows.Forms.RadioButton
    Friend WithEvents optDecideOnLine As System.Windows.Forms.RadioButton
    Friend WithEvents lblAsmtAreaWrn As System.Windows.Forms.Label
End Class
