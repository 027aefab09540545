<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAA
    Inherits COMMON.frmLTBase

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpAA = New System.Windows.Forms.GroupBox()
        Me.chkDispGeoNames = New System.Windows.Forms.CheckBox()
        Me.chkMilitary = New System.Windows.Forms.CheckBox()
        Me.txtAADesc = New System.Windows.Forms.TextBox()
        Me.lblAANumber = New System.Windows.Forms.Label()
        Me.lblAANum = New System.Windows.Forms.Label()
        Me.lblAADesc = New System.Windows.Forms.Label()
        Me.grpGeoNames = New System.Windows.Forms.GroupBox()
        Me.lblTract = New System.Windows.Forms.Label()
        Me.lblCounty = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.txtTract = New System.Windows.Forms.TextBox()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtMSA = New System.Windows.Forms.TextBox()
        Me.lblMSA = New System.Windows.Forms.Label()
        Me.grpGeoList = New System.Windows.Forms.GroupBox()
        Me.panelAAControls = New System.Windows.Forms.Panel()
        Me.lblFormatTxt = New System.Windows.Forms.Label()
        Me.lblFormat = New System.Windows.Forms.Label()
        Me.btnDupField = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnList = New System.Windows.Forms.Button()
        Me.dgGeoList = New System.Windows.Forms.DataGridView()
        Me.lblGTMSA = New System.Windows.Forms.Label()
        Me.lblGLTract = New System.Windows.Forms.Label()
        Me.lblGLCounty = New System.Windows.Forms.Label()
        Me.lblGLState = New System.Windows.Forms.Label()
        Me.lblPlusMinus = New System.Windows.Forms.Label()
        Me.lblRowNumber = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.AsmtNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IECode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StateCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountyCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CensusCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MSACode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValidityEditCodes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpAA.SuspendLayout()
        Me.grpGeoNames.SuspendLayout()
        Me.grpGeoList.SuspendLayout()
        Me.panelAAControls.SuspendLayout()
        CType(Me.dgGeoList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpAA
        '
        Me.grpAA.Controls.Add(Me.chkDispGeoNames)
        Me.grpAA.Controls.Add(Me.chkMilitary)
        Me.grpAA.Controls.Add(Me.txtAADesc)
        Me.grpAA.Controls.Add(Me.lblAANumber)
        Me.grpAA.Controls.Add(Me.lblAANum)
        Me.grpAA.Controls.Add(Me.lblAADesc)
        Me.grpAA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAA.Location = New System.Drawing.Point(5, 65)
        Me.grpAA.Name = "grpAA"
        Me.grpAA.Size = New System.Drawing.Size(282, 184)
        Me.grpAA.TabIndex = 2
        Me.grpAA.TabStop = False
        Me.grpAA.Text = "Assessment Area"
        '
        'chkDispGeoNames
        '
        Me.chkDispGeoNames.AutoSize = True
        Me.chkDispGeoNames.Checked = True
        Me.chkDispGeoNames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDispGeoNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDispGeoNames.Location = New System.Drawing.Point(77, 152)
        Me.chkDispGeoNames.Name = "chkDispGeoNames"
        Me.chkDispGeoNames.Size = New System.Drawing.Size(157, 17)
        Me.chkDispGeoNames.TabIndex = 5
        Me.chkDispGeoNames.Text = "Display Geography Names?"
        Me.chkDispGeoNames.UseVisualStyleBackColor = True
        '
        'chkMilitary
        '
        Me.chkMilitary.AutoCheck = False
        Me.chkMilitary.AutoSize = True
        Me.chkMilitary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMilitary.Location = New System.Drawing.Point(77, 128)
        Me.chkMilitary.Name = "chkMilitary"
        Me.chkMilitary.Size = New System.Drawing.Size(198, 17)
        Me.chkMilitary.TabIndex = 4
        Me.chkMilitary.Text = "Military Personnel Assessment Area?"
        Me.chkMilitary.UseMnemonic = False
        Me.chkMilitary.UseVisualStyleBackColor = True
        '
        'txtAADesc
        '
        Me.txtAADesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtAADesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAADesc.Location = New System.Drawing.Point(77, 44)
        Me.txtAADesc.MaxLength = 128
        Me.txtAADesc.Multiline = True
        Me.txtAADesc.Name = "txtAADesc"
        Me.txtAADesc.Size = New System.Drawing.Size(196, 69)
        Me.txtAADesc.TabIndex = 3
        '
        'lblAANumber
        '
        Me.lblAANumber.AutoSize = True
        Me.lblAANumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAANumber.Location = New System.Drawing.Point(76, 20)
        Me.lblAANumber.Name = "lblAANumber"
        Me.lblAANumber.Size = New System.Drawing.Size(0, 13)
        Me.lblAANumber.TabIndex = 1
        '
        'lblAANum
        '
        Me.lblAANum.AutoSize = True
        Me.lblAANum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAANum.Location = New System.Drawing.Point(23, 20)
        Me.lblAANum.Name = "lblAANum"
        Me.lblAANum.Size = New System.Drawing.Size(47, 13)
        Me.lblAANum.TabIndex = 0
        Me.lblAANum.Text = "Number:"
        '
        'lblAADesc
        '
        Me.lblAADesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAADesc.Location = New System.Drawing.Point(6, 44)
        Me.lblAADesc.Name = "lblAADesc"
        Me.lblAADesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAADesc.Size = New System.Drawing.Size(64, 44)
        Me.lblAADesc.TabIndex = 2
        Me.lblAADesc.Text = "Description: (128 chars maximum)"
        '
        'grpGeoNames
        '
        Me.grpGeoNames.Controls.Add(Me.lblTract)
        Me.grpGeoNames.Controls.Add(Me.lblCounty)
        Me.grpGeoNames.Controls.Add(Me.lblState)
        Me.grpGeoNames.Controls.Add(Me.txtTract)
        Me.grpGeoNames.Controls.Add(Me.txtCounty)
        Me.grpGeoNames.Controls.Add(Me.txtState)
        Me.grpGeoNames.Controls.Add(Me.txtMSA)
        Me.grpGeoNames.Controls.Add(Me.lblMSA)
        Me.grpGeoNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGeoNames.Location = New System.Drawing.Point(5, 255)
        Me.grpGeoNames.Name = "grpGeoNames"
        Me.grpGeoNames.Size = New System.Drawing.Size(283, 139)
        Me.grpGeoNames.TabIndex = 3
        Me.grpGeoNames.TabStop = False
        Me.grpGeoNames.Text = "Geography Names"
        '
        'lblTract
        '
        Me.lblTract.AutoSize = True
        Me.lblTract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTract.Location = New System.Drawing.Point(27, 109)
        Me.lblTract.Name = "lblTract"
        Me.lblTract.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTract.Size = New System.Drawing.Size(32, 13)
        Me.lblTract.TabIndex = 7
        Me.lblTract.Text = "Tract"
        '
        'lblCounty
        '
        Me.lblCounty.AutoSize = True
        Me.lblCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounty.Location = New System.Drawing.Point(19, 83)
        Me.lblCounty.Name = "lblCounty"
        Me.lblCounty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCounty.Size = New System.Drawing.Size(40, 13)
        Me.lblCounty.TabIndex = 6
        Me.lblCounty.Text = "County"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(27, 57)
        Me.lblState.Name = "lblState"
        Me.lblState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblState.Size = New System.Drawing.Size(32, 13)
        Me.lblState.TabIndex = 5
        Me.lblState.Text = "State"
        '
        'txtTract
        '
        Me.txtTract.BackColor = System.Drawing.SystemColors.Control
        Me.txtTract.Enabled = False
        Me.txtTract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTract.Location = New System.Drawing.Point(65, 106)
        Me.txtTract.Name = "txtTract"
        Me.txtTract.Size = New System.Drawing.Size(209, 20)
        Me.txtTract.TabIndex = 4
        '
        'txtCounty
        '
        Me.txtCounty.BackColor = System.Drawing.SystemColors.Control
        Me.txtCounty.Enabled = False
        Me.txtCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCounty.Location = New System.Drawing.Point(65, 80)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(209, 20)
        Me.txtCounty.TabIndex = 3
        '
        'txtState
        '
        Me.txtState.BackColor = System.Drawing.SystemColors.Control
        Me.txtState.Enabled = False
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(65, 54)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(209, 20)
        Me.txtState.TabIndex = 2
        '
        'txtMSA
        '
        Me.txtMSA.BackColor = System.Drawing.SystemColors.Control
        Me.txtMSA.Enabled = False
        Me.txtMSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSA.Location = New System.Drawing.Point(65, 27)
        Me.txtMSA.Name = "txtMSA"
        Me.txtMSA.Size = New System.Drawing.Size(209, 20)
        Me.txtMSA.TabIndex = 1
        '
        'lblMSA
        '
        Me.lblMSA.AutoSize = True
        Me.lblMSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSA.Location = New System.Drawing.Point(7, 30)
        Me.lblMSA.Name = "lblMSA"
        Me.lblMSA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMSA.Size = New System.Drawing.Size(52, 13)
        Me.lblMSA.TabIndex = 0
        Me.lblMSA.Text = "MSA/MD"
        '
        'grpGeoList
        '
        Me.grpGeoList.Controls.Add(Me.panelAAControls)
        Me.grpGeoList.Controls.Add(Me.dgGeoList)
        Me.grpGeoList.Controls.Add(Me.lblGTMSA)
        Me.grpGeoList.Controls.Add(Me.lblGLTract)
        Me.grpGeoList.Controls.Add(Me.lblGLCounty)
        Me.grpGeoList.Controls.Add(Me.lblGLState)
        Me.grpGeoList.Controls.Add(Me.lblPlusMinus)
        Me.grpGeoList.Controls.Add(Me.lblRowNumber)
        Me.grpGeoList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGeoList.Location = New System.Drawing.Point(295, 65)
        Me.grpGeoList.Name = "grpGeoList"
        Me.grpGeoList.Size = New System.Drawing.Size(331, 329)
        Me.grpGeoList.TabIndex = 4
        Me.grpGeoList.TabStop = False
        Me.grpGeoList.Text = "Geography List"
        '
        'panelAAControls
        '
        Me.panelAAControls.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelAAControls.Controls.Add(Me.lblFormatTxt)
        Me.panelAAControls.Controls.Add(Me.lblFormat)
        Me.panelAAControls.Controls.Add(Me.btnDupField)
        Me.panelAAControls.Controls.Add(Me.btnRemove)
        Me.panelAAControls.Controls.Add(Me.btnInsert)
        Me.panelAAControls.Controls.Add(Me.btnList)
        Me.panelAAControls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelAAControls.Location = New System.Drawing.Point(7, 260)
        Me.panelAAControls.Name = "panelAAControls"
        Me.panelAAControls.Size = New System.Drawing.Size(307, 63)
        Me.panelAAControls.TabIndex = 1
        Me.panelAAControls.Visible = False
        '
        'lblFormatTxt
        '
        Me.lblFormatTxt.AutoSize = True
        Me.lblFormatTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormatTxt.Location = New System.Drawing.Point(158, 9)
        Me.lblFormatTxt.Name = "lblFormatTxt"
        Me.lblFormatTxt.Size = New System.Drawing.Size(17, 13)
        Me.lblFormatTxt.TabIndex = 5
        Me.lblFormatTxt.Text = """"""
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.Location = New System.Drawing.Point(110, 8)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(42, 13)
        Me.lblFormat.TabIndex = 4
        Me.lblFormat.Text = "Format:"
        '
        'btnDupField
        '
        Me.btnDupField.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDupField.Location = New System.Drawing.Point(215, 30)
        Me.btnDupField.Name = "btnDupField"
        Me.btnDupField.Size = New System.Drawing.Size(85, 23)
        Me.btnDupField.TabIndex = 3
        Me.btnDupField.Text = "&Dup Field"
        Me.btnDupField.UseVisualStyleBackColor = True
        Me.btnDupField.Visible = False
        '
        'btnRemove
        '
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Location = New System.Drawing.Point(109, 30)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(85, 23)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "&Remove Row"
        Me.btnRemove.UseVisualStyleBackColor = True
        Me.btnRemove.Visible = False
        '
        'btnInsert
        '
        Me.btnInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(4, 30)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(85, 23)
        Me.btnInsert.TabIndex = 1
        Me.btnInsert.Text = "&Insert Row"
        Me.btnInsert.UseVisualStyleBackColor = True
        Me.btnInsert.Visible = False
        '
        'btnList
        '
        Me.btnList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnList.Location = New System.Drawing.Point(4, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(85, 23)
        Me.btnList.TabIndex = 0
        Me.btnList.Text = "&List"
        Me.btnList.UseVisualStyleBackColor = True
        Me.btnList.Visible = False
        '
        'dgGeoList
        '
        Me.dgGeoList.AllowUserToResizeColumns = False
        Me.dgGeoList.AllowUserToResizeRows = False
        Me.dgGeoList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgGeoList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGeoList.ColumnHeadersVisible = False
        Me.dgGeoList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AsmtNumber, Me.Number, Me.IECode, Me.StateCode, Me.CountyCode, Me.CensusCode, Me.MSACode, Me.ValidityEditCodes})
        Me.dgGeoList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.dgGeoList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgGeoList.Location = New System.Drawing.Point(6, 44)
        Me.dgGeoList.MultiSelect = False
        Me.dgGeoList.Name = "dgGeoList"
        Me.dgGeoList.RowHeadersVisible = False
        Me.dgGeoList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgGeoList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgGeoList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgGeoList.Size = New System.Drawing.Size(319, 210)
        Me.dgGeoList.TabIndex = 0
        '
        'lblGTMSA
        '
        Me.lblGTMSA.Location = New System.Drawing.Point(261, 25)
        Me.lblGTMSA.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGTMSA.MinimumSize = New System.Drawing.Size(60, 22)
        Me.lblGTMSA.Name = "lblGTMSA"
        Me.lblGTMSA.Size = New System.Drawing.Size(60, 22)
        Me.lblGTMSA.TabIndex = 11
        Me.lblGTMSA.Text = "MSA/MD"
        Me.lblGTMSA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGLTract
        '
        Me.lblGLTract.Location = New System.Drawing.Point(203, 25)
        Me.lblGLTract.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGLTract.MinimumSize = New System.Drawing.Size(55, 22)
        Me.lblGLTract.Name = "lblGLTract"
        Me.lblGLTract.Size = New System.Drawing.Size(55, 22)
        Me.lblGLTract.TabIndex = 10
        Me.lblGLTract.Text = "Tract"
        Me.lblGLTract.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGLCounty
        '
        Me.lblGLCounty.Location = New System.Drawing.Point(149, 25)
        Me.lblGLCounty.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGLCounty.MinimumSize = New System.Drawing.Size(55, 22)
        Me.lblGLCounty.Name = "lblGLCounty"
        Me.lblGLCounty.Size = New System.Drawing.Size(55, 22)
        Me.lblGLCounty.TabIndex = 9
        Me.lblGLCounty.Text = "County"
        Me.lblGLCounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGLState
        '
        Me.lblGLState.Location = New System.Drawing.Point(96, 25)
        Me.lblGLState.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGLState.MinimumSize = New System.Drawing.Size(49, 22)
        Me.lblGLState.Name = "lblGLState"
        Me.lblGLState.Size = New System.Drawing.Size(57, 22)
        Me.lblGLState.TabIndex = 8
        Me.lblGLState.Text = "State"
        Me.lblGLState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlusMinus
        '
        Me.lblPlusMinus.Location = New System.Drawing.Point(53, 25)
        Me.lblPlusMinus.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPlusMinus.MinimumSize = New System.Drawing.Size(0, 22)
        Me.lblPlusMinus.Name = "lblPlusMinus"
        Me.lblPlusMinus.Size = New System.Drawing.Size(24, 22)
        Me.lblPlusMinus.TabIndex = 5
        Me.lblPlusMinus.Text = "+/-"
        Me.lblPlusMinus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRowNumber
        '
        Me.lblRowNumber.CausesValidation = False
        Me.lblRowNumber.Location = New System.Drawing.Point(4, 25)
        Me.lblRowNumber.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRowNumber.MinimumSize = New System.Drawing.Size(0, 22)
        Me.lblRowNumber.Name = "lblRowNumber"
        Me.lblRowNumber.Size = New System.Drawing.Size(50, 22)
        Me.lblRowNumber.TabIndex = 5
        Me.lblRowNumber.Text = "Row #"
        Me.lblRowNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRowNumber.UseMnemonic = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'AsmtNumber
        '
        Me.AsmtNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.AsmtNumber.DataPropertyName = "AsmtNumber"
        Me.AsmtNumber.HeaderText = "AsmtNumber"
        Me.AsmtNumber.Name = "AsmtNumber"
        Me.AsmtNumber.ReadOnly = True
        Me.AsmtNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AsmtNumber.Visible = False
        '
        'Number
        '
        Me.Number.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Number.DataPropertyName = "Number"
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Number.DefaultCellStyle = DataGridViewCellStyle1
        Me.Number.FillWeight = 93.61279!
        Me.Number.HeaderText = "Row #"
        Me.Number.Name = "Number"
        Me.Number.ReadOnly = True
        Me.Number.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Number.Width = 50
        '
        'IECode
        '
        Me.IECode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.IECode.DataPropertyName = "IECode"
        Me.IECode.FillWeight = 91.37056!
        Me.IECode.HeaderText = "+/-"
        Me.IECode.MaxInputLength = 1
        Me.IECode.Name = "IECode"
        Me.IECode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IECode.Width = 40
        '
        'StateCode
        '
        Me.StateCode.DataPropertyName = "StateCode"
        Me.StateCode.FillWeight = 96.36893!
        Me.StateCode.HeaderText = "State"
        Me.StateCode.MaxInputLength = 2
        Me.StateCode.Name = "StateCode"
        Me.StateCode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'CountyCode
        '
        Me.CountyCode.DataPropertyName = "CountyCode"
        Me.CountyCode.FillWeight = 100.5391!
        Me.CountyCode.HeaderText = "County"
        Me.CountyCode.MaxInputLength = 3
        Me.CountyCode.Name = "CountyCode"
        Me.CountyCode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'CensusCode
        '
        Me.CensusCode.DataPropertyName = "CensusCode"
        Me.CensusCode.FillWeight = 105.7715!
        Me.CensusCode.HeaderText = "Tract"
        Me.CensusCode.MaxInputLength = 7
        Me.CensusCode.Name = "CensusCode"
        Me.CensusCode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'MSACode
        '
        Me.MSACode.DataPropertyName = "MSACode"
        Me.MSACode.FillWeight = 112.3372!
        Me.MSACode.HeaderText = "MSA/MD"
        Me.MSACode.MaxInputLength = 5
        Me.MSACode.Name = "MSACode"
        Me.MSACode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ValidityEditCodes
        '
        Me.ValidityEditCodes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ValidityEditCodes.DataPropertyName = "ValidityEditCodes"
        Me.ValidityEditCodes.HeaderText = "ValidityEditCodes"
        Me.ValidityEditCodes.Name = "ValidityEditCodes"
        Me.ValidityEditCodes.ReadOnly = True
        Me.ValidityEditCodes.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ValidityEditCodes.Visible = False
        Me.ValidityEditCodes.Width = 120
        '
        'frmAA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(703, 446)
        Me.Controls.Add(Me.grpGeoNames)
        Me.Controls.Add(Me.grpAA)
        Me.Controls.Add(Me.grpGeoList)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmAA"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.grpGeoList, 0)
        Me.Controls.SetChildIndex(Me.grpAA, 0)
        Me.Controls.SetChildIndex(Me.grpGeoNames, 0)
        Me.grpAA.ResumeLayout(False)
        Me.grpAA.PerformLayout()
        Me.grpGeoNames.ResumeLayout(False)
        Me.grpGeoNames.PerformLayout()
        Me.grpGeoList.ResumeLayout(False)
        Me.panelAAControls.ResumeLayout(False)
        Me.panelAAControls.PerformLayout()
        CType(Me.dgGeoList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpAA As System.Windows.Forms.GroupBox
    Friend WithEvents grpGeoNames As System.Windows.Forms.GroupBox
    Friend WithEvents grpGeoList As System.Windows.Forms.GroupBox
    Friend WithEvents txtAADesc As System.Windows.Forms.TextBox
    Friend WithEvents lblAADesc As System.Windows.Forms.Label
    Friend WithEvents lblAANumber As System.Windows.Forms.Label
    Friend WithEvents lblAANum As System.Windows.Forms.Label
    Friend WithEvents chkDispGeoNames As System.Windows.Forms.CheckBox
    Friend WithEvents chkMilitary As System.Windows.Forms.CheckBox
    Friend WithEvents lblMSA As System.Windows.Forms.Label
    Friend WithEvents txtTract As System.Windows.Forms.TextBox
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtMSA As System.Windows.Forms.TextBox
    Friend WithEvents lblTract As System.Windows.Forms.Label
    Friend WithEvents lblCounty As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents dgGeoList As System.Windows.Forms.DataGridView
    Friend WithEvents panelAAControls As System.Windows.Forms.Panel
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnList As System.Windows.Forms.Button
    Friend WithEvents btnDupField As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents lblRowNumber As System.Windows.Forms.Label
    Friend WithEvents lblGLTract As System.Windows.Forms.Label
    Friend WithEvents lblGLCounty As System.Windows.Forms.Label
    Friend WithEvents lblGLState As System.Windows.Forms.Label
    Friend WithEvents lblPlusMinus As System.Windows.Forms.Label
    Friend WithEvents lblGTMSA As System.Windows.Forms.Label
    Friend WithEvents lblFormatTxt As System.Windows.Forms.Label
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents AsmtNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IECode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StateCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountyCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CensusCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MSACode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValidityEditCodes As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
