<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportWebService
    Inherits COMMON.frmExportWebService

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
        Me.bwData = New System.ComponentModel.BackgroundWorker()
        Me.bwTransmit = New System.ComponentModel.BackgroundWorker()
        Me.picProcessing = New System.Windows.Forms.PictureBox()
        Me.picConnecting = New System.Windows.Forms.PictureBox()
        Me.picTransmitting = New System.Windows.Forms.PictureBox()
        Me.grpCurSub.SuspendLayout()
        Me.grpMain.SuspendLayout()
        CType(Me.picProcessing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picConnecting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTransmitting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'prgTransmit
        '
        Me.prgTransmit.ForeColor = System.Drawing.Color.Black
        Me.prgTransmit.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'prgCreate
        '
        Me.prgCreate.ForeColor = System.Drawing.Color.Black
        Me.prgCreate.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.picProcessing)
        Me.grpMain.Controls.Add(Me.picConnecting)
        Me.grpMain.Controls.Add(Me.picTransmitting)
        Me.grpMain.Controls.SetChildIndex(Me.picTransmitting, 0)
        Me.grpMain.Controls.SetChildIndex(Me.picConnecting, 0)
        Me.grpMain.Controls.SetChildIndex(Me.picProcessing, 0)
        Me.grpMain.Controls.SetChildIndex(Me.prgCreate, 0)
        Me.grpMain.Controls.SetChildIndex(Me.prgTransmit, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblCreateData, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblConnecting, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblTransmit, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblClosing, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblStatus1, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblStatus2, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblStatus3, 0)
        Me.grpMain.Controls.SetChildIndex(Me.lblStatus4, 0)
        '
        'bwData
        '
        Me.bwData.WorkerReportsProgress = True
        Me.bwData.WorkerSupportsCancellation = True
        '
        'bwTransmit
        '
        Me.bwTransmit.WorkerReportsProgress = True
        Me.bwTransmit.WorkerSupportsCancellation = True
        '
        'picProcessing
        '
        Me.picProcessing.Image = My.Resources.Resources.processing
        Me.picProcessing.Location = New System.Drawing.Point(292, 33)
        Me.picProcessing.Name = "picProcessing"
        Me.picProcessing.Size = New System.Drawing.Size(35, 33)
        Me.picProcessing.TabIndex = 10
        Me.picProcessing.TabStop = False
        '
        'picConnecting
        '
        Me.picConnecting.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picConnecting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picConnecting.Image = My.Resources.Resources.connecting
        Me.picConnecting.Location = New System.Drawing.Point(244, 81)
        Me.picConnecting.Name = "picConnecting"
        Me.picConnecting.Size = New System.Drawing.Size(66, 28)
        Me.picConnecting.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picConnecting.TabIndex = 11
        Me.picConnecting.TabStop = False
        Me.picConnecting.Visible = False
        '
        'picTransmitting
        '
        Me.picTransmitting.Image = My.Resources.Resources.processing
        Me.picTransmitting.Location = New System.Drawing.Point(292, 147)
        Me.picTransmitting.Name = "picTransmitting"
        Me.picTransmitting.Size = New System.Drawing.Size(35, 33)
        Me.picTransmitting.TabIndex = 12
        Me.picTransmitting.TabStop = False
        '
        'frmExportWebService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(606, 411)
        Me.Name = "frmExportWebService"
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        CType(Me.picProcessing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picConnecting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTransmitting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bwData As System.ComponentModel.BackgroundWorker
    Friend WithEvents bwTransmit As System.ComponentModel.BackgroundWorker
    Friend WithEvents picProcessing As System.Windows.Forms.PictureBox
    Friend WithEvents picConnecting As System.Windows.Forms.PictureBox
    Friend WithEvents picTransmitting As System.Windows.Forms.PictureBox
End Class
