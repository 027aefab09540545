<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportStatus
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
        Me.bw1 = New System.ComponentModel.BackgroundWorker()
        Me.lblTxtPctC = New System.Windows.Forms.Label()
        Me.lblPctC = New System.Windows.Forms.Label()
        Me.prgExport = New System.Windows.Forms.ProgressBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'bw1
        '
        Me.bw1.WorkerReportsProgress = True
        Me.bw1.WorkerSupportsCancellation = True
        '
        'lblTxtPctC
        '
        Me.lblTxtPctC.AutoSize = True
        Me.lblTxtPctC.Location = New System.Drawing.Point(20, 22)
        Me.lblTxtPctC.Name = "lblTxtPctC"
        Me.lblTxtPctC.Text = "Percent Complete"
        '
        'lblPctC
        '
        Me.lblPctC.AutoSize = True
        Me.lblPctC.Location = New System.Drawing.Point(200, 22)
        Me.lblPctC.Name = "lblPctC"
        Me.lblPctC.Text = "0"
        '
        'prgExport
        '
        Me.prgExport.Location = New System.Drawing.Point(20, 50)
        Me.prgExport.Name = "prgExport"
        Me.prgExport.Size = New System.Drawing.Size(566, 30)
        Me.prgExport.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(253, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 32)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmExportStatus
        '
        Me.ClientSize = New System.Drawing.Size(606, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTxtPctC)
        Me.Controls.Add(Me.lblPctC)
        Me.Controls.Add(Me.prgExport)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmExportStatus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Progress"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents bw1 As System.ComponentModel.BackgroundWorker
    Protected WithEvents lblTxtPctC As System.Windows.Forms.Label
    Protected WithEvents lblPctC As System.Windows.Forms.Label
    Protected WithEvents prgExport As System.Windows.Forms.ProgressBar
    Protected WithEvents btnCancel As System.Windows.Forms.Button
End Class
