<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportWebService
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
        Me.grpCurSub = New System.Windows.Forms.GroupBox()
        Me.lblRespIDCap = New System.Windows.Forms.Label()
        Me.lblAgencyCap = New System.Windows.Forms.Label()
        Me.lblYearCap = New System.Windows.Forms.Label()
        Me.lblNameCap = New System.Windows.Forms.Label()
        Me.lblRespID = New System.Windows.Forms.Label()
        Me.lblAgency = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.prgCreate = New System.Windows.Forms.ProgressBar()
        Me.prgTransmit = New System.Windows.Forms.ProgressBar()
        Me.lblCreateData = New System.Windows.Forms.Label()
        Me.lblConnecting = New System.Windows.Forms.Label()
        Me.lblTransmit = New System.Windows.Forms.Label()
        Me.lblClosing = New System.Windows.Forms.Label()
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.lblStatus3 = New System.Windows.Forms.Label()
        Me.lblStatus4 = New System.Windows.Forms.Label()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.grpCurSub.SuspendLayout()
        Me.grpMain.SuspendLayout()
        Me.SuspendLayout()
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
        Me.grpCurSub.Location = New System.Drawing.Point(12, 12)
        Me.grpCurSub.Name = "grpCurSub"
        Me.grpCurSub.Size = New System.Drawing.Size(460, 122)
        Me.grpCurSub.TabIndex = 0
        Me.grpCurSub.TabStop = False
        Me.grpCurSub.Text = "Current Submission"
        '
        'lblRespIDCap
        '
        Me.lblRespIDCap.AutoSize = True
        Me.lblRespIDCap.Location = New System.Drawing.Point(15, 22)
        Me.lblRespIDCap.Name = "lblRespIDCap"
        Me.lblRespIDCap.Text = "Respondent ID:"
        '
        'lblAgencyCap
        '
        Me.lblAgencyCap.AutoSize = True
        Me.lblAgencyCap.Location = New System.Drawing.Point(15, 46)
        Me.lblAgencyCap.Name = "lblAgencyCap"
        Me.lblAgencyCap.Text = "Agency:"
        '
        'lblYearCap
        '
        Me.lblYearCap.AutoSize = True
        Me.lblYearCap.Location = New System.Drawing.Point(15, 70)
        Me.lblYearCap.Name = "lblYearCap"
        Me.lblYearCap.Text = "Year:"
        '
        'lblNameCap
        '
        Me.lblNameCap.AutoSize = True
        Me.lblNameCap.Location = New System.Drawing.Point(15, 94)
        Me.lblNameCap.Name = "lblNameCap"
        Me.lblNameCap.Text = "Name:"
        '
        'lblRespID
        '
        Me.lblRespID.AutoSize = True
        Me.lblRespID.Location = New System.Drawing.Point(110, 22)
        Me.lblRespID.Name = "lblRespID"
        '
        'lblAgency
        '
        Me.lblAgency.AutoSize = True
        Me.lblAgency.Location = New System.Drawing.Point(110, 46)
        Me.lblAgency.Name = "lblAgency"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(110, 70)
        Me.lblYear.Name = "lblYear"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(110, 94)
        Me.lblName.Name = "lblName"
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.prgCreate)
        Me.grpMain.Controls.Add(Me.prgTransmit)
        Me.grpMain.Controls.Add(Me.lblCreateData)
        Me.grpMain.Controls.Add(Me.lblConnecting)
        Me.grpMain.Controls.Add(Me.lblTransmit)
        Me.grpMain.Controls.Add(Me.lblClosing)
        Me.grpMain.Controls.Add(Me.lblStatus1)
        Me.grpMain.Controls.Add(Me.lblStatus2)
        Me.grpMain.Controls.Add(Me.lblStatus3)
        Me.grpMain.Controls.Add(Me.lblStatus4)
        Me.grpMain.Location = New System.Drawing.Point(12, 140)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(460, 255)
        Me.grpMain.TabIndex = 1
        Me.grpMain.TabStop = False
        Me.grpMain.Text = "Submission via Web"
        '
        'lblCreateData
        '
        Me.lblCreateData.AutoSize = True
        Me.lblCreateData.Location = New System.Drawing.Point(15, 22)
        Me.lblCreateData.Name = "lblCreateData"
        Me.lblCreateData.Text = "Creating submission file"
        '
        'prgCreate
        '
        Me.prgCreate.Location = New System.Drawing.Point(15, 40)
        Me.prgCreate.Name = "prgCreate"
        Me.prgCreate.Size = New System.Drawing.Size(270, 20)
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoSize = True
        Me.lblStatus1.Location = New System.Drawing.Point(340, 44)
        Me.lblStatus1.Name = "lblStatus1"
        '
        'lblConnecting
        '
        Me.lblConnecting.AutoSize = True
        Me.lblConnecting.Location = New System.Drawing.Point(15, 88)
        Me.lblConnecting.Name = "lblConnecting"
        Me.lblConnecting.Text = "Connecting to the Federal Reserve Board"
        '
        'lblStatus2
        '
        Me.lblStatus2.AutoSize = True
        Me.lblStatus2.Location = New System.Drawing.Point(340, 88)
        Me.lblStatus2.Name = "lblStatus2"
        '
        'lblTransmit
        '
        Me.lblTransmit.AutoSize = True
        Me.lblTransmit.Location = New System.Drawing.Point(15, 136)
        Me.lblTransmit.Name = "lblTransmit"
        Me.lblTransmit.Text = "Transmitting submission"
        '
        'prgTransmit
        '
        Me.prgTransmit.Location = New System.Drawing.Point(15, 154)
        Me.prgTransmit.Name = "prgTransmit"
        Me.prgTransmit.Size = New System.Drawing.Size(270, 20)
        '
        'lblStatus3
        '
        Me.lblStatus3.AutoSize = True
        Me.lblStatus3.Location = New System.Drawing.Point(340, 158)
        Me.lblStatus3.Name = "lblStatus3"
        '
        'lblClosing
        '
        Me.lblClosing.AutoSize = True
        Me.lblClosing.Location = New System.Drawing.Point(15, 206)
        Me.lblClosing.Name = "lblClosing"
        Me.lblClosing.Text = "Closing the connection"
        '
        'lblStatus4
        '
        Me.lblStatus4.AutoSize = True
        Me.lblStatus4.Location = New System.Drawing.Point(340, 206)
        Me.lblStatus4.Name = "lblStatus4"
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(490, 20)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(100, 41)
        Me.btnBegin.TabIndex = 2
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(490, 71)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 41)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(490, 122)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(100, 41)
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmExportWebService
        '
        Me.ClientSize = New System.Drawing.Size(606, 411)
        Me.Controls.Add(Me.grpCurSub)
        Me.Controls.Add(Me.grpMain)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportWebService"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Submission via Web"
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents grpCurSub As System.Windows.Forms.GroupBox
    Friend WithEvents lblRespIDCap As System.Windows.Forms.Label
    Friend WithEvents lblAgencyCap As System.Windows.Forms.Label
    Friend WithEvents lblYearCap As System.Windows.Forms.Label
    Friend WithEvents lblNameCap As System.Windows.Forms.Label
    Protected WithEvents lblRespID As System.Windows.Forms.Label
    Protected WithEvents lblAgency As System.Windows.Forms.Label
    Protected WithEvents lblYear As System.Windows.Forms.Label
    Protected WithEvents lblName As System.Windows.Forms.Label
    Protected WithEvents grpMain As System.Windows.Forms.GroupBox
    Protected WithEvents prgCreate As System.Windows.Forms.ProgressBar
    Protected WithEvents prgTransmit As System.Windows.Forms.ProgressBar
    Protected WithEvents lblCreateData As System.Windows.Forms.Label
    Protected WithEvents lblConnecting As System.Windows.Forms.Label
    Protected WithEvents lblTransmit As System.Windows.Forms.Label
    Protected WithEvents lblClosing As System.Windows.Forms.Label
    Protected WithEvents lblStatus1 As System.Windows.Forms.Label
    Protected WithEvents lblStatus2 As System.Windows.Forms.Label
    Protected WithEvents lblStatus3 As System.Windows.Forms.Label
    Protected WithEvents lblStatus4 As System.Windows.Forms.Label
    Protected WithEvents btnBegin As System.Windows.Forms.Button
    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Protected WithEvents btnHelp As System.Windows.Forms.Button
End Class
