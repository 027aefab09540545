<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportStatus
    Inherits COMMON.frmExportStatus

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
        Me.picProcessing = New System.Windows.Forms.PictureBox
        CType(Me.picProcessing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picProcessing
        '
        Me.picProcessing.Image = My.Resources.Resources.processing
        Me.picProcessing.Location = New System.Drawing.Point(551, 120)
        Me.picProcessing.Name = "picProcessing"
        Me.picProcessing.Size = New System.Drawing.Size(32, 32)
        Me.picProcessing.TabIndex = 10
        Me.picProcessing.TabStop = False
        '
        'frmExportStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(606, 175)
        Me.Controls.Add(Me.picProcessing)
        Me.Name = "frmExportStatus"
        Me.Controls.SetChildIndex(Me.picProcessing, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.prgExport, 0)
        Me.Controls.SetChildIndex(Me.lblPctC, 0)
        Me.Controls.SetChildIndex(Me.lblTxtPctC, 0)
        CType(Me.picProcessing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picProcessing As System.Windows.Forms.PictureBox
End Class
