<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSort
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
        Me.grpSort = New System.Windows.Forms.GroupBox
        Me.rbtnlLoanNumber = New System.Windows.Forms.RadioButton
        Me.rbtnlDate = New System.Windows.Forms.RadioButton
        Me.rbtnlEntryOrder = New System.Windows.Forms.RadioButton
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.grpSort.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSort
        '
        Me.grpSort.Controls.Add(Me.rbtnlLoanNumber)
        Me.grpSort.Controls.Add(Me.rbtnlDate)
        Me.grpSort.Controls.Add(Me.rbtnlEntryOrder)
        Me.grpSort.Location = New System.Drawing.Point(12, 12)
        Me.grpSort.Name = "grpSort"
        Me.grpSort.Size = New System.Drawing.Size(230, 113)
        Me.grpSort.TabIndex = 0
        Me.grpSort.TabStop = False
        Me.grpSort.Text = "Sort Loans By"
        '
        'rbtnlLoanNumber
        '
        Me.rbtnlLoanNumber.AutoSize = True
        Me.rbtnlLoanNumber.Location = New System.Drawing.Point(15, 22)
        Me.rbtnlLoanNumber.Name = "rbtnlLoanNumber"
        Me.rbtnlLoanNumber.TabIndex = 0
        Me.rbtnlLoanNumber.Text = "&Loan Number"
        '
        'rbtnlDate
        '
        Me.rbtnlDate.AutoSize = True
        Me.rbtnlDate.Location = New System.Drawing.Point(15, 50)
        Me.rbtnlDate.Name = "rbtnlDate"
        Me.rbtnlDate.TabIndex = 1
        Me.rbtnlDate.Text = "&Action Taken Date"
        '
        'rbtnlEntryOrder
        '
        Me.rbtnlEntryOrder.AutoSize = True
        Me.rbtnlEntryOrder.Location = New System.Drawing.Point(15, 78)
        Me.rbtnlEntryOrder.Name = "rbtnlEntryOrder"
        Me.rbtnlEntryOrder.TabIndex = 2
        Me.rbtnlEntryOrder.Text = "&Entry Order"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(260, 12)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 30)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(260, 50)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 30)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "&Cancel"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(260, 88)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 30)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "&Help"
        '
        'frmSort
        '
        Me.AcceptButton = Me.OK_Button
        ' AutoScaleDimensions are set by the program's designer for this form: setting them here too
        ' would scale the controls twice where the font differs from the designer's.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(353, 137)
        Me.Controls.Add(Me.grpSort)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSort"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sort"
        Me.grpSort.ResumeLayout(False)
        Me.grpSort.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents grpSort As System.Windows.Forms.GroupBox
    Protected Friend WithEvents rbtnlLoanNumber As System.Windows.Forms.RadioButton
    Protected Friend WithEvents rbtnlDate As System.Windows.Forms.RadioButton
    Protected Friend WithEvents rbtnlEntryOrder As System.Windows.Forms.RadioButton
    Protected Friend WithEvents OK_Button As System.Windows.Forms.Button
    Protected Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Protected Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
