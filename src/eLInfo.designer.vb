<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eLInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series24 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eLInfo))
        Me.txtLicenseCode = New System.Windows.Forms.TextBox()
        Me.lblInfoLicenseCode = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.txtEnabled = New System.Windows.Forms.TextBox()
        Me.lblEnabled = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.txtType = New System.Windows.Forms.TextBox()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.txtActiveCount = New System.Windows.Forms.TextBox()
        Me.lblActiveCount = New System.Windows.Forms.Label()
        Me.tabControlMain = New System.Windows.Forms.TabControl()
        Me.tbCurrent = New System.Windows.Forms.TabPage()
        Me.grdCurrent = New System.Windows.Forms.DataGridView()
        Me.pnlCurrent = New System.Windows.Forms.Panel()
        Me.chkAllFeatures = New System.Windows.Forms.CheckBox()
        Me.pnlComputerName = New System.Windows.Forms.Panel()
        Me.chkAllNames = New System.Windows.Forms.CheckBox()
        Me.grdNames = New System.Windows.Forms.DataGridView()
        Me.clCheckName = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.clName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblComputerName = New System.Windows.Forms.Label()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.dtEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.lblDateRange = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.grdFeatures = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbHistory = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tbTable = New System.Windows.Forms.TabPage()
        Me.grdHist = New System.Windows.Forms.DataGridView()
        Me.tbGraph = New System.Windows.Forms.TabPage()
        Me.grHistory = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tbConcurrent = New System.Windows.Forms.TabPage()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grdConcurrent = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grConcurrent = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tbDuration = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grdDuration = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grDuration = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.tbErrors = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.grdErrors = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grErrors = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.btnGet = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.tabControlMain.SuspendLayout()
        Me.tbCurrent.SuspendLayout()
        CType(Me.grdCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCurrent.SuspendLayout()
        Me.pnlComputerName.SuspendLayout()
        CType(Me.grdNames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDate.SuspendLayout()
        CType(Me.grdFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbHistory.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tbTable.SuspendLayout()
        CType(Me.grdHist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbGraph.SuspendLayout()
        CType(Me.grHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbConcurrent.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.grdConcurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.grConcurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDuration.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.grDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbErrors.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.grdErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.grErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtLicenseCode
        '
        Me.txtLicenseCode.AutoCompleteCustomSource.AddRange(New String() {" LICENSE_CODE_PLACEHOLDER_1", " LICENSE_CODE_PLACEHOLDER_2", " LICENSE_CODE_PLACEHOLDER_3", " LICENSE_CODE_PLACEHOLDER_4"})
        Me.txtLicenseCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtLicenseCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtLicenseCode.Location = New System.Drawing.Point(106, 10)
        Me.txtLicenseCode.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLicenseCode.Name = "txtLicenseCode"
        Me.txtLicenseCode.Size = New System.Drawing.Size(221, 20)
        Me.txtLicenseCode.TabIndex = 85
        '
        'lblInfoLicenseCode
        '
        Me.lblInfoLicenseCode.AutoSize = True
        Me.lblInfoLicenseCode.Location = New System.Drawing.Point(26, 12)
        Me.lblInfoLicenseCode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfoLicenseCode.Name = "lblInfoLicenseCode"
        Me.lblInfoLicenseCode.Size = New System.Drawing.Size(75, 13)
        Me.lblInfoLicenseCode.TabIndex = 86
        Me.lblInfoLicenseCode.Text = "License Code:"
        Me.lblInfoLicenseCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(47, 37)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(54, 13)
        Me.lblCompany.TabIndex = 82
        Me.lblCompany.Text = "Company:"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(106, 35)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(221, 20)
        Me.txtCompany.TabIndex = 81
        Me.txtCompany.TabStop = False
        '
        'txtEnabled
        '
        Me.txtEnabled.Location = New System.Drawing.Point(439, 10)
        Me.txtEnabled.Name = "txtEnabled"
        Me.txtEnabled.ReadOnly = True
        Me.txtEnabled.Size = New System.Drawing.Size(59, 20)
        Me.txtEnabled.TabIndex = 83
        Me.txtEnabled.TabStop = False
        '
        'lblEnabled
        '
        Me.lblEnabled.AutoSize = True
        Me.lblEnabled.Location = New System.Drawing.Point(383, 12)
        Me.lblEnabled.Name = "lblEnabled"
        Me.lblEnabled.Size = New System.Drawing.Size(49, 13)
        Me.lblEnabled.TabIndex = 84
        Me.lblEnabled.Text = "Enabled:"
        Me.lblEnabled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(398, 37)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(34, 13)
        Me.lblType.TabIndex = 88
        Me.lblType.Text = "Type:"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(439, 35)
        Me.txtType.Name = "txtType"
        Me.txtType.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(59, 20)
        Me.txtType.TabIndex = 87
        Me.txtType.TabStop = False
        '
        'txtEndDate
        '
        Me.txtEndDate.Location = New System.Drawing.Point(106, 61)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.ReadOnly = True
        Me.txtEndDate.Size = New System.Drawing.Size(221, 20)
        Me.txtEndDate.TabIndex = 89
        Me.txtEndDate.TabStop = False
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(17, 63)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(84, 13)
        Me.lblEndDate.TabIndex = 90
        Me.lblEndDate.Text = "End Date/Days:"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtActiveCount
        '
        Me.txtActiveCount.Location = New System.Drawing.Point(439, 61)
        Me.txtActiveCount.Name = "txtActiveCount"
        Me.txtActiveCount.ReadOnly = True
        Me.txtActiveCount.Size = New System.Drawing.Size(59, 20)
        Me.txtActiveCount.TabIndex = 91
        Me.txtActiveCount.TabStop = False
        '
        'lblActiveCount
        '
        Me.lblActiveCount.AutoSize = True
        Me.lblActiveCount.Location = New System.Drawing.Point(348, 63)
        Me.lblActiveCount.Name = "lblActiveCount"
        Me.lblActiveCount.Size = New System.Drawing.Size(85, 13)
        Me.lblActiveCount.TabIndex = 92
        Me.lblActiveCount.Text = "Licenses Active:"
        Me.lblActiveCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabControlMain
        '
        Me.tabControlMain.Controls.Add(Me.tbCurrent)
        Me.tabControlMain.Controls.Add(Me.tbHistory)
        Me.tabControlMain.Controls.Add(Me.tbConcurrent)
        Me.tabControlMain.Controls.Add(Me.tbDuration)
        Me.tabControlMain.Controls.Add(Me.tbErrors)
        Me.tabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlMain.Location = New System.Drawing.Point(10, 10)
        Me.tabControlMain.Name = "tabControlMain"
        Me.tabControlMain.SelectedIndex = 0
        Me.tabControlMain.Size = New System.Drawing.Size(954, 613)
        Me.tabControlMain.TabIndex = 94
        '
        'tbCurrent
        '
        Me.tbCurrent.Controls.Add(Me.grdCurrent)
        Me.tbCurrent.Controls.Add(Me.pnlCurrent)
        Me.tbCurrent.Location = New System.Drawing.Point(4, 22)
        Me.tbCurrent.Name = "tbCurrent"
        Me.tbCurrent.Padding = New System.Windows.Forms.Padding(8)
        Me.tbCurrent.Size = New System.Drawing.Size(946, 587)
        Me.tbCurrent.TabIndex = 0
        Me.tbCurrent.Text = "Current Usage"
        '
        'grdCurrent
        '
        Me.grdCurrent.AllowUserToAddRows = False
        Me.grdCurrent.AllowUserToDeleteRows = False
        Me.grdCurrent.AllowUserToResizeColumns = False
        Me.grdCurrent.AllowUserToResizeRows = False
        Me.grdCurrent.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdCurrent.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdCurrent.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdCurrent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCurrent.EnableHeadersVisualStyles = False
        Me.grdCurrent.Location = New System.Drawing.Point(262, 8)
        Me.grdCurrent.Name = "grdCurrent"
        Me.grdCurrent.ReadOnly = True
        Me.grdCurrent.RowHeadersVisible = False
        Me.grdCurrent.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdCurrent.RowTemplate.Height = 18
        Me.grdCurrent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCurrent.Size = New System.Drawing.Size(676, 571)
        Me.grdCurrent.TabIndex = 94
        '
        'pnlCurrent
        '
        Me.pnlCurrent.Controls.Add(Me.chkAllFeatures)
        Me.pnlCurrent.Controls.Add(Me.pnlComputerName)
        Me.pnlCurrent.Controls.Add(Me.pnlDate)
        Me.pnlCurrent.Controls.Add(Me.Splitter1)
        Me.pnlCurrent.Controls.Add(Me.grdFeatures)
        Me.pnlCurrent.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCurrent.Location = New System.Drawing.Point(8, 8)
        Me.pnlCurrent.Name = "pnlCurrent"
        Me.pnlCurrent.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.pnlCurrent.Size = New System.Drawing.Size(254, 571)
        Me.pnlCurrent.TabIndex = 95
        '
        'chkAllFeatures
        '
        Me.chkAllFeatures.AutoSize = True
        Me.chkAllFeatures.BackColor = System.Drawing.SystemColors.Control
        Me.chkAllFeatures.Location = New System.Drawing.Point(6, 3)
        Me.chkAllFeatures.Name = "chkAllFeatures"
        Me.chkAllFeatures.Size = New System.Drawing.Size(15, 14)
        Me.chkAllFeatures.TabIndex = 100
        Me.chkAllFeatures.UseVisualStyleBackColor = True
        '
        'pnlComputerName
        '
        Me.pnlComputerName.Controls.Add(Me.chkAllNames)
        Me.pnlComputerName.Controls.Add(Me.grdNames)
        Me.pnlComputerName.Controls.Add(Me.lblComputerName)
        Me.pnlComputerName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlComputerName.Location = New System.Drawing.Point(0, 377)
        Me.pnlComputerName.Name = "pnlComputerName"
        Me.pnlComputerName.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.pnlComputerName.Size = New System.Drawing.Size(246, 194)
        Me.pnlComputerName.TabIndex = 95
        '
        'chkAllNames
        '
        Me.chkAllNames.AutoSize = True
        Me.chkAllNames.BackColor = System.Drawing.SystemColors.Control
        Me.chkAllNames.Location = New System.Drawing.Point(6, 28)
        Me.chkAllNames.Name = "chkAllNames"
        Me.chkAllNames.Size = New System.Drawing.Size(15, 14)
        Me.chkAllNames.TabIndex = 97
        Me.chkAllNames.UseVisualStyleBackColor = True
        '
        'grdNames
        '
        Me.grdNames.AllowUserToAddRows = False
        Me.grdNames.AllowUserToDeleteRows = False
        Me.grdNames.AllowUserToResizeColumns = False
        Me.grdNames.AllowUserToResizeRows = False
        Me.grdNames.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdNames.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdNames.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdNames.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdNames.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clCheckName, Me.clName, Me.clID})
        Me.grdNames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNames.EnableHeadersVisualStyles = False
        Me.grdNames.Location = New System.Drawing.Point(0, 25)
        Me.grdNames.MultiSelect = False
        Me.grdNames.Name = "grdNames"
        Me.grdNames.RowHeadersVisible = False
        Me.grdNames.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdNames.RowTemplate.Height = 18
        Me.grdNames.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdNames.Size = New System.Drawing.Size(246, 169)
        Me.grdNames.TabIndex = 96
        '
        'clCheckName
        '
        Me.clCheckName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.clCheckName.DataPropertyName = "Check"
        Me.clCheckName.HeaderText = ""
        Me.clCheckName.Name = "clCheckName"
        Me.clCheckName.Width = 25
        '
        'clName
        '
        Me.clName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.clName.DataPropertyName = "Name"
        Me.clName.HeaderText = "Name"
        Me.clName.Name = "clName"
        Me.clName.ReadOnly = True
        '
        'clID
        '
        Me.clID.DataPropertyName = "ID"
        Me.clID.HeaderText = "eLicenseID"
        Me.clID.Name = "clID"
        Me.clID.ReadOnly = True
        Me.clID.Visible = False
        Me.clID.Width = 86
        '
        'lblComputerName
        '
        Me.lblComputerName.AutoSize = True
        Me.lblComputerName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblComputerName.Location = New System.Drawing.Point(0, 8)
        Me.lblComputerName.Name = "lblComputerName"
        Me.lblComputerName.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.lblComputerName.Size = New System.Drawing.Size(102, 17)
        Me.lblComputerName.TabIndex = 95
        Me.lblComputerName.Text = "Computer Name/ID:"
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.lblTo)
        Me.pnlDate.Controls.Add(Me.dtEnd)
        Me.pnlDate.Controls.Add(Me.dtStart)
        Me.pnlDate.Controls.Add(Me.lblDateRange)
        Me.pnlDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDate.Location = New System.Drawing.Point(0, 327)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(246, 50)
        Me.pnlDate.TabIndex = 99
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Location = New System.Drawing.Point(100, 25)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.lblTo.Size = New System.Drawing.Size(19, 17)
        Me.lblTo.TabIndex = 100
        Me.lblTo.Text = "to:"
        '
        'dtEnd
        '
        Me.dtEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEnd.Location = New System.Drawing.Point(124, 22)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(92, 20)
        Me.dtEnd.TabIndex = 99
        '
        'dtStart
        '
        Me.dtStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStart.Location = New System.Drawing.Point(2, 22)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(92, 20)
        Me.dtStart.TabIndex = 97
        '
        'lblDateRange
        '
        Me.lblDateRange.AutoSize = True
        Me.lblDateRange.Location = New System.Drawing.Point(0, 6)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.lblDateRange.Size = New System.Drawing.Size(68, 17)
        Me.lblDateRange.TabIndex = 98
        Me.lblDateRange.Text = "Date Range:"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 324)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(246, 3)
        Me.Splitter1.TabIndex = 96
        Me.Splitter1.TabStop = False
        '
        'grdFeatures
        '
        Me.grdFeatures.AllowUserToAddRows = False
        Me.grdFeatures.AllowUserToDeleteRows = False
        Me.grdFeatures.AllowUserToResizeColumns = False
        Me.grdFeatures.AllowUserToResizeRows = False
        Me.grdFeatures.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdFeatures.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdFeatures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFeatures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.grdFeatures.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdFeatures.EnableHeadersVisualStyles = False
        Me.grdFeatures.Location = New System.Drawing.Point(0, 0)
        Me.grdFeatures.MultiSelect = False
        Me.grdFeatures.Name = "grdFeatures"
        Me.grdFeatures.RowHeadersVisible = False
        Me.grdFeatures.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdFeatures.RowTemplate.Height = 18
        Me.grdFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFeatures.Size = New System.Drawing.Size(246, 324)
        Me.grdFeatures.TabIndex = 93
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 25
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 73
        '
        'tbHistory
        '
        Me.tbHistory.Controls.Add(Me.TabControl2)
        Me.tbHistory.Location = New System.Drawing.Point(4, 22)
        Me.tbHistory.Name = "tbHistory"
        Me.tbHistory.Padding = New System.Windows.Forms.Padding(8)
        Me.tbHistory.Size = New System.Drawing.Size(946, 587)
        Me.tbHistory.TabIndex = 1
        Me.tbHistory.Text = "All History"
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.Add(Me.tbTable)
        Me.TabControl2.Controls.Add(Me.tbGraph)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(8, 8)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(930, 571)
        Me.TabControl2.TabIndex = 96
        '
        'tbTable
        '
        Me.tbTable.Controls.Add(Me.grdHist)
        Me.tbTable.Location = New System.Drawing.Point(4, 4)
        Me.tbTable.Name = "tbTable"
        Me.tbTable.Size = New System.Drawing.Size(922, 545)
        Me.tbTable.TabIndex = 0
        Me.tbTable.Text = "Table"
        Me.tbTable.UseVisualStyleBackColor = True
        '
        'grdHist
        '
        Me.grdHist.AllowUserToAddRows = False
        Me.grdHist.AllowUserToDeleteRows = False
        Me.grdHist.AllowUserToResizeColumns = False
        Me.grdHist.AllowUserToResizeRows = False
        Me.grdHist.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdHist.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdHist.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdHist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdHist.EnableHeadersVisualStyles = False
        Me.grdHist.Location = New System.Drawing.Point(0, 0)
        Me.grdHist.Name = "grdHist"
        Me.grdHist.ReadOnly = True
        Me.grdHist.RowHeadersVisible = False
        Me.grdHist.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdHist.RowTemplate.Height = 18
        Me.grdHist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdHist.Size = New System.Drawing.Size(922, 545)
        Me.grdHist.TabIndex = 95
        '
        'tbGraph
        '
        Me.tbGraph.Controls.Add(Me.grHistory)
        Me.tbGraph.Location = New System.Drawing.Point(4, 4)
        Me.tbGraph.Name = "tbGraph"
        Me.tbGraph.Padding = New System.Windows.Forms.Padding(3)
        Me.tbGraph.Size = New System.Drawing.Size(922, 545)
        Me.tbGraph.TabIndex = 1
        Me.tbGraph.Text = "Graph"
        Me.tbGraph.UseVisualStyleBackColor = True
        '
        'grHistory
        '
        ChartArea2.Name = "ChartArea1"
        Me.grHistory.ChartAreas.Add(ChartArea2)
        Me.grHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.grHistory.Legends.Add(Legend2)
        Me.grHistory.Location = New System.Drawing.Point(3, 3)
        Me.grHistory.Name = "grHistory"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series7.Legend = "Legend1"
        Series7.Name = "Series2"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series8.Legend = "Legend1"
        Series8.Name = "Series3"
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series9.Legend = "Legend1"
        Series9.Name = "Series4"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series10.Legend = "Legend1"
        Series10.Name = "Series5"
        Me.grHistory.Series.Add(Series6)
        Me.grHistory.Series.Add(Series7)
        Me.grHistory.Series.Add(Series8)
        Me.grHistory.Series.Add(Series9)
        Me.grHistory.Series.Add(Series10)
        Me.grHistory.Size = New System.Drawing.Size(916, 539)
        Me.grHistory.TabIndex = 0
        Me.grHistory.Text = "Chart1"
        '
        'tbConcurrent
        '
        Me.tbConcurrent.Controls.Add(Me.TabControl4)
        Me.tbConcurrent.Location = New System.Drawing.Point(4, 22)
        Me.tbConcurrent.Name = "tbConcurrent"
        Me.tbConcurrent.Padding = New System.Windows.Forms.Padding(8)
        Me.tbConcurrent.Size = New System.Drawing.Size(946, 587)
        Me.tbConcurrent.TabIndex = 3
        Me.tbConcurrent.Text = "Concurrent Usage"
        '
        'TabControl4
        '
        Me.TabControl4.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl4.Controls.Add(Me.TabPage5)
        Me.TabControl4.Controls.Add(Me.TabPage6)
        Me.TabControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl4.Location = New System.Drawing.Point(8, 8)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(930, 571)
        Me.TabControl4.TabIndex = 97
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grdConcurrent)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(922, 545)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Table"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grdConcurrent
        '
        Me.grdConcurrent.AllowUserToAddRows = False
        Me.grdConcurrent.AllowUserToDeleteRows = False
        Me.grdConcurrent.AllowUserToResizeColumns = False
        Me.grdConcurrent.AllowUserToResizeRows = False
        Me.grdConcurrent.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdConcurrent.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdConcurrent.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grdConcurrent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdConcurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdConcurrent.EnableHeadersVisualStyles = False
        Me.grdConcurrent.Location = New System.Drawing.Point(0, 0)
        Me.grdConcurrent.Name = "grdConcurrent"
        Me.grdConcurrent.ReadOnly = True
        Me.grdConcurrent.RowHeadersVisible = False
        Me.grdConcurrent.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdConcurrent.RowTemplate.Height = 18
        Me.grdConcurrent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdConcurrent.Size = New System.Drawing.Size(922, 545)
        Me.grdConcurrent.TabIndex = 95
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.grConcurrent)
        Me.TabPage6.Location = New System.Drawing.Point(4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(922, 545)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Graph"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'grConcurrent
        '
        ChartArea3.Name = "ChartArea1"
        Me.grConcurrent.ChartAreas.Add(ChartArea3)
        Me.grConcurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.grConcurrent.Legends.Add(Legend3)
        Me.grConcurrent.Location = New System.Drawing.Point(3, 3)
        Me.grConcurrent.Name = "grConcurrent"
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Legend = "Legend1"
        Series14.Name = "Series1"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15.Legend = "Legend1"
        Series15.Name = "Series2"
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16.Legend = "Legend1"
        Series16.Name = "Series3"
        Series17.ChartArea = "ChartArea1"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series17.Legend = "Legend1"
        Series17.Name = "Series4"
        Series18.ChartArea = "ChartArea1"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series18.Legend = "Legend1"
        Series18.Name = "Series5"
        Me.grConcurrent.Series.Add(Series14)
        Me.grConcurrent.Series.Add(Series15)
        Me.grConcurrent.Series.Add(Series16)
        Me.grConcurrent.Series.Add(Series17)
        Me.grConcurrent.Series.Add(Series18)
        Me.grConcurrent.Size = New System.Drawing.Size(916, 539)
        Me.grConcurrent.TabIndex = 0
        Me.grConcurrent.Text = "Chart3"
        '
        'tbDuration
        '
        Me.tbDuration.Controls.Add(Me.TabControl3)
        Me.tbDuration.Location = New System.Drawing.Point(4, 22)
        Me.tbDuration.Name = "tbDuration"
        Me.tbDuration.Padding = New System.Windows.Forms.Padding(8)
        Me.tbDuration.Size = New System.Drawing.Size(946, 587)
        Me.tbDuration.TabIndex = 2
        Me.tbDuration.Text = "Duration"
        '
        'TabControl3
        '
        Me.TabControl3.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl3.Controls.Add(Me.TabPage3)
        Me.TabControl3.Controls.Add(Me.TabPage4)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(8, 8)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(930, 571)
        Me.TabControl3.TabIndex = 97
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grdDuration)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(922, 545)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Table"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'grdDuration
        '
        Me.grdDuration.AllowUserToAddRows = False
        Me.grdDuration.AllowUserToDeleteRows = False
        Me.grdDuration.AllowUserToResizeColumns = False
        Me.grdDuration.AllowUserToResizeRows = False
        Me.grdDuration.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdDuration.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdDuration.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdDuration.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDuration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDuration.EnableHeadersVisualStyles = False
        Me.grdDuration.Location = New System.Drawing.Point(0, 0)
        Me.grdDuration.Name = "grdDuration"
        Me.grdDuration.ReadOnly = True
        Me.grdDuration.RowHeadersVisible = False
        Me.grdDuration.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdDuration.RowTemplate.Height = 18
        Me.grdDuration.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDuration.Size = New System.Drawing.Size(922, 545)
        Me.grdDuration.TabIndex = 95
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grDuration)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(922, 545)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Graph"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'grDuration
        '
        ChartArea4.Name = "ChartArea1"
        Me.grDuration.ChartAreas.Add(ChartArea4)
        Me.grDuration.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Name = "Legend1"
        Me.grDuration.Legends.Add(Legend4)
        Me.grDuration.Location = New System.Drawing.Point(3, 3)
        Me.grDuration.Name = "grDuration"
        Series19.ChartArea = "ChartArea1"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series19.Legend = "Legend1"
        Series19.Name = "Series1"
        Series20.ChartArea = "ChartArea1"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series20.Legend = "Legend1"
        Series20.Name = "Series2"
        Series21.ChartArea = "ChartArea1"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series21.Legend = "Legend1"
        Series21.Name = "Series3"
        Series22.ChartArea = "ChartArea1"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series22.Legend = "Legend1"
        Series22.Name = "Series4"
        Series23.ChartArea = "ChartArea1"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series23.Legend = "Legend1"
        Series23.Name = "Series5"
        Me.grDuration.Series.Add(Series19)
        Me.grDuration.Series.Add(Series20)
        Me.grDuration.Series.Add(Series21)
        Me.grDuration.Series.Add(Series22)
        Me.grDuration.Series.Add(Series23)
        Me.grDuration.Size = New System.Drawing.Size(916, 539)
        Me.grDuration.TabIndex = 0
        Me.grDuration.Text = "Chart2"
        '
        'tbErrors
        '
        Me.tbErrors.Controls.Add(Me.TabControl1)
        Me.tbErrors.Location = New System.Drawing.Point(4, 22)
        Me.tbErrors.Name = "tbErrors"
        Me.tbErrors.Padding = New System.Windows.Forms.Padding(8)
        Me.tbErrors.Size = New System.Drawing.Size(946, 587)
        Me.tbErrors.TabIndex = 4
        Me.tbErrors.Text = "Errors"
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(930, 571)
        Me.TabControl1.TabIndex = 98
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grdErrors)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(922, 545)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Table"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'grdErrors
        '
        Me.grdErrors.AllowUserToAddRows = False
        Me.grdErrors.AllowUserToDeleteRows = False
        Me.grdErrors.AllowUserToResizeColumns = False
        Me.grdErrors.AllowUserToResizeRows = False
        Me.grdErrors.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdErrors.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdErrors.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdErrors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdErrors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdErrors.EnableHeadersVisualStyles = False
        Me.grdErrors.Location = New System.Drawing.Point(0, 0)
        Me.grdErrors.Name = "grdErrors"
        Me.grdErrors.ReadOnly = True
        Me.grdErrors.RowHeadersVisible = False
        Me.grdErrors.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.grdErrors.RowTemplate.Height = 18
        Me.grdErrors.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdErrors.Size = New System.Drawing.Size(922, 545)
        Me.grdErrors.TabIndex = 95
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grErrors)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(922, 545)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Graph"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grErrors
        '
        ChartArea5.Name = "ChartArea1"
        Me.grErrors.ChartAreas.Add(ChartArea5)
        Me.grErrors.Dock = System.Windows.Forms.DockStyle.Fill
        Legend6.Name = "Legend1"
        Me.grErrors.Legends.Add(Legend6)
        Me.grErrors.Location = New System.Drawing.Point(3, 3)
        Me.grErrors.Name = "grErrors"
        Series24.ChartArea = "ChartArea1"
        Series24.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series24.Legend = "Legend1"
        Series24.Name = "Series1"
        Series25.ChartArea = "ChartArea1"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series25.Legend = "Legend1"
        Series25.Name = "Series2"
        Series26.ChartArea = "ChartArea1"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series26.Legend = "Legend1"
        Series26.Name = "Series3"
        Series27.ChartArea = "ChartArea1"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series27.Legend = "Legend1"
        Series27.Name = "Series4"
        Series28.ChartArea = "ChartArea1"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn100
        Series28.Legend = "Legend1"
        Series28.Name = "Series5"
        Me.grErrors.Series.Add(Series24)
        Me.grErrors.Series.Add(Series25)
        Me.grErrors.Series.Add(Series26)
        Me.grErrors.Series.Add(Series27)
        Me.grErrors.Series.Add(Series28)
        Me.grErrors.Size = New System.Drawing.Size(916, 539)
        Me.grErrors.TabIndex = 0
        Me.grErrors.Text = "Chart2"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.txtMessage)
        Me.Panel1.Controls.Add(Me.btnGet)
        Me.Panel1.Controls.Add(Me.lblInfoLicenseCode)
        Me.Panel1.Controls.Add(Me.lblEnabled)
        Me.Panel1.Controls.Add(Me.txtActiveCount)
        Me.Panel1.Controls.Add(Me.txtEnabled)
        Me.Panel1.Controls.Add(Me.lblActiveCount)
        Me.Panel1.Controls.Add(Me.txtCompany)
        Me.Panel1.Controls.Add(Me.lblType)
        Me.Panel1.Controls.Add(Me.lblCompany)
        Me.Panel1.Controls.Add(Me.txtType)
        Me.Panel1.Controls.Add(Me.txtLicenseCode)
        Me.Panel1.Controls.Add(Me.txtEndDate)
        Me.Panel1.Controls.Add(Me.lblEndDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 100)
        Me.Panel1.TabIndex = 95
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(513, 12)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(53, 13)
        Me.lblStatus.TabIndex = 95
        Me.lblStatus.Text = "Message:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMessage
        '
        Me.txtMessage.ForeColor = System.Drawing.Color.Red
        Me.txtMessage.Location = New System.Drawing.Point(572, 10)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessage.Size = New System.Drawing.Size(388, 84)
        Me.txtMessage.TabIndex = 94
        '
        'btnGet
        '
        Me.btnGet.Location = New System.Drawing.Point(332, 10)
        Me.btnGet.Name = "btnGet"
        Me.btnGet.Size = New System.Drawing.Size(36, 20)
        Me.btnGet.TabIndex = 93
        Me.btnGet.Text = "Get"
        Me.btnGet.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.tabControlMain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(10, 110)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(974, 633)
        Me.Panel2.TabIndex = 96
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.Location = New System.Drawing.Point(906, 11)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(54, 20)
        Me.btnExport.TabIndex = 95
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'eLInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 753)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "eLInfo"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "eLicense Information"
        Me.tabControlMain.ResumeLayout(False)
        Me.tbCurrent.ResumeLayout(False)
        CType(Me.grdCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCurrent.ResumeLayout(False)
        Me.pnlCurrent.PerformLayout()
        Me.pnlComputerName.ResumeLayout(False)
        Me.pnlComputerName.PerformLayout()
        CType(Me.grdNames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        CType(Me.grdFeatures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbHistory.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tbTable.ResumeLayout(False)
        CType(Me.grdHist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbGraph.ResumeLayout(False)
        CType(Me.grHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbConcurrent.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.grdConcurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.grConcurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDuration.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.grdDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.grDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbErrors.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.grdErrors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.grErrors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents txtLicenseCode As System.Windows.Forms.TextBox
    Private WithEvents lblInfoLicenseCode As System.Windows.Forms.Label
    Private WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents txtEnabled As System.Windows.Forms.TextBox
    Private WithEvents lblEnabled As System.Windows.Forms.Label
    Private WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents txtEndDate As System.Windows.Forms.TextBox
    Private WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents txtActiveCount As System.Windows.Forms.TextBox
    Private WithEvents lblActiveCount As System.Windows.Forms.Label
    Friend WithEvents tabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents tbCurrent As System.Windows.Forms.TabPage
    Friend WithEvents grdCurrent As System.Windows.Forms.DataGridView
    Friend WithEvents tbHistory As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnGet As System.Windows.Forms.Button
    Friend WithEvents grdHist As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tbTable As System.Windows.Forms.TabPage
    Friend WithEvents tbGraph As System.Windows.Forms.TabPage
    Friend WithEvents grHistory As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents tbConcurrent As System.Windows.Forms.TabPage
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents grdConcurrent As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents grConcurrent As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents tbDuration As System.Windows.Forms.TabPage
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents grdDuration As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents grDuration As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Private WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents tbErrors As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grdErrors As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grErrors As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pnlCurrent As System.Windows.Forms.Panel
    Friend WithEvents chkAllFeatures As System.Windows.Forms.CheckBox
    Friend WithEvents pnlComputerName As System.Windows.Forms.Panel
    Friend WithEvents chkAllNames As System.Windows.Forms.CheckBox
    Friend WithEvents grdNames As System.Windows.Forms.DataGridView
    Friend WithEvents clCheckName As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents clName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblComputerName As System.Windows.Forms.Label
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDateRange As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents grdFeatures As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
