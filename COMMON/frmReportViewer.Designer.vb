<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportViewer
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
        Me.tsViewer = New System.Windows.Forms.ToolStrip
        Me.tbPrint = New System.Windows.Forms.ToolStripButton
        Me.tbClose = New System.Windows.Forms.ToolStripButton
        Me.rptViewer = New GrapeCity.ActiveReports.Viewer.Win.Viewer
        Me.tsViewer.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsViewer
        '
        Me.tsViewer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbPrint, Me.tbClose})
        Me.tsViewer.Name = "tsViewer"
        Me.tsViewer.TabIndex = 1
        '
        'tbPrint
        '
        Me.tbPrint.Name = "tbPrint"
        Me.tbPrint.Text = "&Print..."
        '
        'tbClose
        '
        Me.tbClose.Name = "tbClose"
        Me.tbClose.Text = "&Close"
        '
        'rptViewer
        '
        Me.rptViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptViewer.Name = "rptViewer"
        Me.rptViewer.TabIndex = 0
        '
        'frmReportViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 700)
        Me.Controls.Add(Me.rptViewer)
        Me.Controls.Add(Me.tsViewer)
        Me.Name = "frmReportViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me.tsViewer.ResumeLayout(False)
        Me.tsViewer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsViewer As System.Windows.Forms.ToolStrip
    Friend WithEvents tbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents rptViewer As GrapeCity.ActiveReports.Viewer.Win.Viewer
End Class
