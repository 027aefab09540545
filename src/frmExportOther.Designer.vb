<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportOther
    Inherits COMMON.frmExport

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
        Me.grpTarFile = New System.Windows.Forms.GroupBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.grpSelRecTyp = New System.Windows.Forms.GroupBox
        Me.btnSelect = New System.Windows.Forms.Button
        Me.txtSelected = New System.Windows.Forms.TextBox
        Me.grpFormat = New System.Windows.Forms.GroupBox
        Me.optFixed = New System.Windows.Forms.RadioButton
        Me.optDelimited = New System.Windows.Forms.RadioButton
        Me.lblFldSep = New System.Windows.Forms.Label
        Me.txtFldSep = New System.Windows.Forms.TextBox
        Me.lblTxtDelim = New System.Windows.Forms.Label
        Me.txtTxtDelim = New System.Windows.Forms.TextBox
        Me.grpCurSub.SuspendLayout()
        Me.grpExOpts.SuspendLayout()
        Me.grpTarFile.SuspendLayout()
        Me.grpSelRecTyp.SuspendLayout()
        Me.grpFormat.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpExOpts
        '
        Me.grpExOpts.Controls.Add(Me.grpTarFile)
        Me.grpExOpts.Controls.Add(Me.grpSelRecTyp)
        Me.grpExOpts.Controls.Add(Me.grpFormat)
        Me.grpExOpts.Size = New System.Drawing.Size(420, 392)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpCurSub, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpTarFile, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpSelRecTyp, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpFormat, 0)
        '
        'grpTarFile
        '
        Me.grpTarFile.Controls.Add(Me.btnBrowse)
        Me.grpTarFile.Controls.Add(Me.txtFile)
        Me.grpTarFile.Location = New System.Drawing.Point(25, 157)
        Me.grpTarFile.Name = "grpTarFile"
        Me.grpTarFile.Size = New System.Drawing.Size(368, 69)
        Me.grpTarFile.TabIndex = 1
        Me.grpTarFile.TabStop = False
        Me.grpTarFile.Text = "Target File"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(276, 29)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(78, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "B&rowse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(6, 31)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(252, 20)
        Me.txtFile.TabIndex = 0
        '
        'grpSelRecTyp
        '
        Me.grpSelRecTyp.Controls.Add(Me.btnSelect)
        Me.grpSelRecTyp.Controls.Add(Me.txtSelected)
        Me.grpSelRecTyp.Location = New System.Drawing.Point(25, 232)
        Me.grpSelRecTyp.Name = "grpSelRecTyp"
        Me.grpSelRecTyp.Size = New System.Drawing.Size(368, 63)
        Me.grpSelRecTyp.TabIndex = 2
        Me.grpSelRecTyp.TabStop = False
        Me.grpSelRecTyp.Text = "Select Record Type(s)"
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
        'txtSelected
        '
        Me.txtSelected.Location = New System.Drawing.Point(94, 26)
        Me.txtSelected.Name = "txtSelected"
        Me.txtSelected.ReadOnly = True
        Me.txtSelected.Size = New System.Drawing.Size(260, 20)
        Me.txtSelected.TabIndex = 1
        Me.txtSelected.TabStop = False
        '
        'grpFormat
        '
        Me.grpFormat.Controls.Add(Me.optFixed)
        Me.grpFormat.Controls.Add(Me.optDelimited)
        Me.grpFormat.Controls.Add(Me.lblFldSep)
        Me.grpFormat.Controls.Add(Me.txtFldSep)
        Me.grpFormat.Controls.Add(Me.lblTxtDelim)
        Me.grpFormat.Controls.Add(Me.txtTxtDelim)
        Me.grpFormat.Location = New System.Drawing.Point(25, 301)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Size = New System.Drawing.Size(368, 80)
        Me.grpFormat.TabIndex = 3
        Me.grpFormat.TabStop = False
        Me.grpFormat.Text = "File Format"
        '
        'optFixed
        '
        Me.optFixed.AutoSize = True
        Me.optFixed.Checked = True
        Me.optFixed.Location = New System.Drawing.Point(12, 24)
        Me.optFixed.Name = "optFixed"
        Me.optFixed.TabIndex = 0
        Me.optFixed.TabStop = True
        Me.optFixed.Text = "&Fixed length"
        Me.optFixed.UseVisualStyleBackColor = True
        '
        'optDelimited
        '
        Me.optDelimited.AutoSize = True
        Me.optDelimited.Location = New System.Drawing.Point(12, 50)
        Me.optDelimited.Name = "optDelimited"
        Me.optDelimited.TabIndex = 1
        Me.optDelimited.Text = "&Delimited"
        Me.optDelimited.UseVisualStyleBackColor = True
        '
        'lblFldSep
        '
        Me.lblFldSep.AutoSize = True
        Me.lblFldSep.Location = New System.Drawing.Point(150, 26)
        Me.lblFldSep.Name = "lblFldSep"
        Me.lblFldSep.Text = "Field separator:"
        '
        'txtFldSep
        '
        Me.txtFldSep.Enabled = False
        Me.txtFldSep.Location = New System.Drawing.Point(260, 23)
        Me.txtFldSep.Name = "txtFldSep"
        Me.txtFldSep.Size = New System.Drawing.Size(30, 20)
        Me.txtFldSep.TabIndex = 2
        Me.txtFldSep.Text = ","
        '
        'lblTxtDelim
        '
        Me.lblTxtDelim.AutoSize = True
        Me.lblTxtDelim.Location = New System.Drawing.Point(150, 52)
        Me.lblTxtDelim.Name = "lblTxtDelim"
        Me.lblTxtDelim.Text = "Text delimiter:"
        '
        'txtTxtDelim
        '
        Me.txtTxtDelim.Enabled = False
        Me.txtTxtDelim.Location = New System.Drawing.Point(260, 49)
        Me.txtTxtDelim.Name = "txtTxtDelim"
        Me.txtTxtDelim.Size = New System.Drawing.Size(30, 20)
        Me.txtTxtDelim.TabIndex = 3
        Me.txtTxtDelim.Text = """"
        '
        'frmExportOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(564, 420)
        Me.Name = "frmExportOther"
        Me.Text = "Export for Other Purposes"
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpExOpts.ResumeLayout(False)
        Me.grpTarFile.ResumeLayout(False)
        Me.grpTarFile.PerformLayout()
        Me.grpSelRecTyp.ResumeLayout(False)
        Me.grpSelRecTyp.PerformLayout()
        Me.grpFormat.ResumeLayout(False)
        Me.grpFormat.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTarFile As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents grpSelRecTyp As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents txtSelected As System.Windows.Forms.TextBox
    Friend WithEvents grpFormat As System.Windows.Forms.GroupBox
    Friend WithEvents optFixed As System.Windows.Forms.RadioButton
    Friend WithEvents optDelimited As System.Windows.Forms.RadioButton
    Friend WithEvents lblFldSep As System.Windows.Forms.Label
    Friend WithEvents txtFldSep As System.Windows.Forms.TextBox
    Friend WithEvents lblTxtDelim As System.Windows.Forms.Label
    Friend WithEvents txtTxtDelim As System.Windows.Forms.TextBox

End Class
