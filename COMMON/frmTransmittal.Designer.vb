<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransmittal
    Inherits frmLTBase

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
        Me.grpRespInfo = New System.Windows.Forms.GroupBox
        Me.lblRID = New System.Windows.Forms.Label
        Me.txtRID = New System.Windows.Forms.TextBox
        Me.lblAgencyCode = New System.Windows.Forms.Label
        Me.ddlAgencyCode = New System.Windows.Forms.ComboBox
        Me.lblYear = New System.Windows.Forms.Label
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.lblTaxID = New System.Windows.Forms.Label
        Me.txtTaxID = New System.Windows.Forms.TextBox
        Me.lblInstName = New System.Windows.Forms.Label
        Me.txtInstName = New System.Windows.Forms.TextBox
        Me.grpRespAddress = New System.Windows.Forms.GroupBox
        Me.lblInstAddress = New System.Windows.Forms.Label
        Me.txtInstAddress = New System.Windows.Forms.TextBox
        Me.lblInstCity = New System.Windows.Forms.Label
        Me.txtInstCity = New System.Windows.Forms.TextBox
        Me.lblInstState = New System.Windows.Forms.Label
        Me.txtInstState = New System.Windows.Forms.TextBox
        Me.lblInstZipCode = New System.Windows.Forms.Label
        Me.txtInstZipCode = New System.Windows.Forms.TextBox
        Me.grpContactInfo = New System.Windows.Forms.GroupBox
        Me.lblContactName = New System.Windows.Forms.Label
        Me.txtContactName = New System.Windows.Forms.TextBox
        Me.lblContactPhone = New System.Windows.Forms.Label
        Me.txtContactPhone = New System.Windows.Forms.TextBox
        Me.lblContactFax = New System.Windows.Forms.Label
        Me.txtContactFax = New System.Windows.Forms.TextBox
        Me.lblContactEmail = New System.Windows.Forms.Label
        Me.txtContactEmail = New System.Windows.Forms.TextBox
        Me.grpRespInfo.SuspendLayout()
        Me.grpRespAddress.SuspendLayout()
        Me.grpContactInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRespInfo
        '
        Me.grpRespInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRID, Me.txtRID, Me.lblAgencyCode, Me.ddlAgencyCode, Me.lblYear, Me.txtYear, Me.lblTaxID, Me.txtTaxID, Me.lblInstName, Me.txtInstName})
        Me.grpRespInfo.Location = New System.Drawing.Point(12, 56)
        Me.grpRespInfo.Name = "grpRespInfo"
        Me.grpRespInfo.Size = New System.Drawing.Size(600, 110)
        Me.grpRespInfo.TabIndex = 0
        Me.grpRespInfo.TabStop = False
        Me.grpRespInfo.Text = "Respondent Information"
        '
        'lblRID
        '
        Me.lblRID.AutoSize = True
        Me.lblRID.Location = New System.Drawing.Point(10, 25)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Text = "Respondent ID"
        '
        'txtRID
        '
        Me.txtRID.Location = New System.Drawing.Point(130, 22)
        Me.txtRID.MaxLength = 10
        Me.txtRID.Name = "txtRID"
        Me.txtRID.Size = New System.Drawing.Size(100, 20)
        Me.txtRID.TabIndex = 1
        '
        'lblAgencyCode
        '
        Me.lblAgencyCode.AutoSize = True
        Me.lblAgencyCode.Location = New System.Drawing.Point(250, 25)
        Me.lblAgencyCode.Name = "lblAgencyCode"
        Me.lblAgencyCode.Text = "Agency Code"
        '
        'ddlAgencyCode
        '
        Me.ddlAgencyCode.DisplayMember = "Display"
        Me.ddlAgencyCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlAgencyCode.Location = New System.Drawing.Point(330, 22)
        Me.ddlAgencyCode.Name = "ddlAgencyCode"
        Me.ddlAgencyCode.Size = New System.Drawing.Size(110, 20)
        Me.ddlAgencyCode.TabIndex = 2
        Me.ddlAgencyCode.ValueMember = "Id"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(460, 25)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Text = "Activity Year"
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(540, 22)
        Me.txtYear.MaxLength = 4
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(50, 20)
        Me.txtYear.TabIndex = 3
        '
        'lblTaxID
        '
        Me.lblTaxID.AutoSize = True
        Me.lblTaxID.Location = New System.Drawing.Point(10, 53)
        Me.lblTaxID.Name = "lblTaxID"
        Me.lblTaxID.Text = "Tax ID"
        '
        'txtTaxID
        '
        Me.txtTaxID.Location = New System.Drawing.Point(130, 50)
        Me.txtTaxID.MaxLength = 10
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.Size = New System.Drawing.Size(100, 20)
        Me.txtTaxID.TabIndex = 4
        '
        'lblInstName
        '
        Me.lblInstName.AutoSize = True
        Me.lblInstName.Location = New System.Drawing.Point(10, 81)
        Me.lblInstName.Name = "lblInstName"
        Me.lblInstName.Text = "Respondent Name"
        '
        'txtInstName
        '
        Me.txtInstName.Location = New System.Drawing.Point(130, 78)
        Me.txtInstName.MaxLength = 30
        Me.txtInstName.Name = "txtInstName"
        Me.txtInstName.Size = New System.Drawing.Size(250, 20)
        Me.txtInstName.TabIndex = 5
        '
        'grpRespAddress
        '
        Me.grpRespAddress.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInstAddress, Me.txtInstAddress, Me.lblInstCity, Me.txtInstCity, Me.lblInstState, Me.txtInstState, Me.lblInstZipCode, Me.txtInstZipCode})
        Me.grpRespAddress.Location = New System.Drawing.Point(12, 172)
        Me.grpRespAddress.Name = "grpRespAddress"
        Me.grpRespAddress.Size = New System.Drawing.Size(600, 85)
        Me.grpRespAddress.TabIndex = 6
        Me.grpRespAddress.TabStop = False
        Me.grpRespAddress.Text = "Respondent Address"
        '
        'lblInstAddress
        '
        Me.lblInstAddress.AutoSize = True
        Me.lblInstAddress.Location = New System.Drawing.Point(10, 25)
        Me.lblInstAddress.Name = "lblInstAddress"
        Me.lblInstAddress.Text = "Street Address"
        '
        'txtInstAddress
        '
        Me.txtInstAddress.Location = New System.Drawing.Point(130, 22)
        Me.txtInstAddress.MaxLength = 40
        Me.txtInstAddress.Name = "txtInstAddress"
        Me.txtInstAddress.Size = New System.Drawing.Size(300, 20)
        Me.txtInstAddress.TabIndex = 7
        '
        'lblInstCity
        '
        Me.lblInstCity.AutoSize = True
        Me.lblInstCity.Location = New System.Drawing.Point(10, 53)
        Me.lblInstCity.Name = "lblInstCity"
        Me.lblInstCity.Text = "City"
        '
        'txtInstCity
        '
        Me.txtInstCity.Location = New System.Drawing.Point(130, 50)
        Me.txtInstCity.MaxLength = 25
        Me.txtInstCity.Name = "txtInstCity"
        Me.txtInstCity.Size = New System.Drawing.Size(200, 20)
        Me.txtInstCity.TabIndex = 8
        '
        'lblInstState
        '
        Me.lblInstState.AutoSize = True
        Me.lblInstState.Location = New System.Drawing.Point(350, 53)
        Me.lblInstState.Name = "lblInstState"
        Me.lblInstState.Text = "State"
        '
        'txtInstState
        '
        Me.txtInstState.Location = New System.Drawing.Point(400, 50)
        Me.txtInstState.MaxLength = 2
        Me.txtInstState.Name = "txtInstState"
        Me.txtInstState.Size = New System.Drawing.Size(30, 20)
        Me.txtInstState.TabIndex = 9
        '
        'lblInstZipCode
        '
        Me.lblInstZipCode.AutoSize = True
        Me.lblInstZipCode.Location = New System.Drawing.Point(450, 53)
        Me.lblInstZipCode.Name = "lblInstZipCode"
        Me.lblInstZipCode.Text = "ZIP Code"
        '
        'txtInstZipCode
        '
        Me.txtInstZipCode.Location = New System.Drawing.Point(505, 50)
        Me.txtInstZipCode.MaxLength = 10
        Me.txtInstZipCode.Name = "txtInstZipCode"
        Me.txtInstZipCode.Size = New System.Drawing.Size(85, 20)
        Me.txtInstZipCode.TabIndex = 10
        '
        'grpContactInfo
        '
        Me.grpContactInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblContactName, Me.txtContactName, Me.lblContactPhone, Me.txtContactPhone, Me.lblContactFax, Me.txtContactFax, Me.lblContactEmail, Me.txtContactEmail})
        Me.grpContactInfo.Location = New System.Drawing.Point(12, 263)
        Me.grpContactInfo.Name = "grpContactInfo"
        Me.grpContactInfo.Size = New System.Drawing.Size(600, 110)
        Me.grpContactInfo.TabIndex = 11
        Me.grpContactInfo.TabStop = False
        Me.grpContactInfo.Text = "Contact Information"
        '
        'lblContactName
        '
        Me.lblContactName.AutoSize = True
        Me.lblContactName.Location = New System.Drawing.Point(10, 25)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Text = "Contact Name"
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(130, 22)
        Me.txtContactName.MaxLength = 30
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(250, 20)
        Me.txtContactName.TabIndex = 12
        '
        'lblContactPhone
        '
        Me.lblContactPhone.AutoSize = True
        Me.lblContactPhone.Location = New System.Drawing.Point(10, 53)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Text = "Phone"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(130, 50)
        Me.txtContactPhone.MaxLength = 12
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(100, 20)
        Me.txtContactPhone.TabIndex = 13
        '
        'lblContactFax
        '
        Me.lblContactFax.AutoSize = True
        Me.lblContactFax.Location = New System.Drawing.Point(260, 53)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Text = "Fax"
        '
        'txtContactFax
        '
        Me.txtContactFax.Location = New System.Drawing.Point(300, 50)
        Me.txtContactFax.MaxLength = 12
        Me.txtContactFax.Name = "txtContactFax"
        Me.txtContactFax.Size = New System.Drawing.Size(100, 20)
        Me.txtContactFax.TabIndex = 14
        '
        'lblContactEmail
        '
        Me.lblContactEmail.AutoSize = True
        Me.lblContactEmail.Location = New System.Drawing.Point(10, 81)
        Me.lblContactEmail.Name = "lblContactEmail"
        Me.lblContactEmail.Text = "E-mail"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(130, 78)
        Me.txtContactEmail.MaxLength = 66
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(400, 20)
        Me.txtContactEmail.TabIndex = 15
        '
        'frmTransmittal
        '
        ' AutoScaleDimensions are set by the program's designer for this form: setting them here too
        ' would scale the controls twice where the font differs from the designer's.
        Me.ClientSize = New System.Drawing.Size(700, 445)
        Me.Controls.Add(Me.grpRespInfo)
        Me.Controls.Add(Me.grpRespAddress)
        Me.Controls.Add(Me.grpContactInfo)
        Me.Name = "frmTransmittal"
        Me.Text = "Transmittal Sheet"
        Me.Controls.SetChildIndex(Me.grpContactInfo, 0)
        Me.Controls.SetChildIndex(Me.grpRespAddress, 0)
        Me.Controls.SetChildIndex(Me.grpRespInfo, 0)
        Me.grpRespInfo.ResumeLayout(False)
        Me.grpRespInfo.PerformLayout()
        Me.grpRespAddress.ResumeLayout(False)
        Me.grpRespAddress.PerformLayout()
        Me.grpContactInfo.ResumeLayout(False)
        Me.grpContactInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents grpRespInfo As System.Windows.Forms.GroupBox
    Protected Friend WithEvents lblRID As System.Windows.Forms.Label
    Protected Friend WithEvents txtRID As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblAgencyCode As System.Windows.Forms.Label
    Protected Friend WithEvents ddlAgencyCode As System.Windows.Forms.ComboBox
    Protected Friend WithEvents lblYear As System.Windows.Forms.Label
    Protected Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblTaxID As System.Windows.Forms.Label
    Protected Friend WithEvents txtTaxID As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblInstName As System.Windows.Forms.Label
    Protected Friend WithEvents txtInstName As System.Windows.Forms.TextBox
    Protected Friend WithEvents grpRespAddress As System.Windows.Forms.GroupBox
    Protected Friend WithEvents lblInstAddress As System.Windows.Forms.Label
    Protected Friend WithEvents txtInstAddress As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblInstCity As System.Windows.Forms.Label
    Protected Friend WithEvents txtInstCity As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblInstState As System.Windows.Forms.Label
    Protected Friend WithEvents txtInstState As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblInstZipCode As System.Windows.Forms.Label
    Protected Friend WithEvents txtInstZipCode As System.Windows.Forms.TextBox
    Protected Friend WithEvents grpContactInfo As System.Windows.Forms.GroupBox
    Protected Friend WithEvents lblContactName As System.Windows.Forms.Label
    Protected Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblContactPhone As System.Windows.Forms.Label
    Protected Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblContactFax As System.Windows.Forms.Label
    Protected Friend WithEvents txtContactFax As System.Windows.Forms.TextBox
    Protected Friend WithEvents lblContactEmail As System.Windows.Forms.Label
    Protected Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
End Class
