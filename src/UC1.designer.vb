<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC1))
        Me.vsIndexTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.grpSafeguardSendRules = New System.Windows.Forms.GroupBox()
        Me.grdSafeguardSendRules = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.cmdEmailDelete = New C1.Win.C1Input.C1Button()
        Me.cmdEmailEdit = New C1.Win.C1Input.C1Button()
        Me.cmdEmailAdd = New C1.Win.C1Input.C1Button()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1SuperLabel4 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtLockedRules = New System.Windows.Forms.TextBox()
        Me.C1SuperLabel3 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.chkShowDomainsOnly = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkUserAcknowledgeWanted = New System.Windows.Forms.CheckBox()
        Me.C1SuperLabel2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtFormsList = New System.Windows.Forms.TextBox()
        Me.C1SuperLabel1 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.frmDateTimeFormat = New System.Windows.Forms.GroupBox()
        Me.cboTimeFormat = New System.Windows.Forms.ComboBox()
        Me.lblTimeFormat = New System.Windows.Forms.Label()
        Me.cboDateFormat = New System.Windows.Forms.ComboBox()
        Me.lblDateFormat = New System.Windows.Forms.Label()
        Me.chkShowMultiplePromptsWanted = New System.Windows.Forms.CheckBox()
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage()
        Me.BtnClearLog = New C1.Win.C1Input.C1Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.C1SuperLabel6 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblStat = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.C1SuperLabel5 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.C1SuperLabel8 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.DateTimePickerStart = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerEnd = New System.Windows.Forms.DateTimePicker()
        Me.BtnExportData = New C1.Win.C1Input.C1Button()
        Me.BtnCSVFilePath = New C1.Win.C1Input.C1Button()
        Me.TxtReportingCSVFilePath = New System.Windows.Forms.TextBox()
        Me.TxtReportingLogDirectory = New System.Windows.Forms.TextBox()
        Me.ChkEnableReportingLogWanted = New System.Windows.Forms.CheckBox()
        Me.BtnBrowse = New C1.Win.C1Input.C1Button()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.frameOtherSettings = New System.Windows.Forms.GroupBox()
        Me.frameNetworkLocation = New System.Windows.Forms.GroupBox()
        Me.cmdEraseNetworkLocation = New C1.Win.C1Input.C1Button()
        Me.cmdChooseFile = New C1.Win.C1Input.C1Button()
        Me.txtFetchSettingsNetworkLocation = New C1.Win.C1Input.C1TextBox()
        Me.frameExchangePublicFolder = New System.Windows.Forms.GroupBox()
        Me.cmdEraseExchangePublicFolder = New C1.Win.C1Input.C1Button()
        Me.cmdChooseFolder = New C1.Win.C1Input.C1Button()
        Me.txtFetchSettingsExchangePublicFolder = New C1.Win.C1Input.C1TextBox()
        Me.lblFetchSettings2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblFetchSettings1 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.C1SuperLabel7 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        CType(Me.vsIndexTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vsIndexTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.grpSafeguardSendRules.SuspendLayout()
        CType(Me.grdSafeguardSendRules, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdEmailDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdEmailEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdEmailAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.frmDateTimeFormat.SuspendLayout()
        Me.C1DockingTabPage4.SuspendLayout()
        CType(Me.BtnClearLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.BtnExportData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnCSVFilePath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.frameOtherSettings.SuspendLayout()
        Me.frameNetworkLocation.SuspendLayout()
        CType(Me.cmdEraseNetworkLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdChooseFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFetchSettingsNetworkLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameExchangePublicFolder.SuspendLayout()
        CType(Me.cmdEraseExchangePublicFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdChooseFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFetchSettingsExchangePublicFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vsIndexTab1
        '
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage4)
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage3)
        Me.vsIndexTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vsIndexTab1.Location = New System.Drawing.Point(0, 0)
        Me.vsIndexTab1.Name = "vsIndexTab1"
        Me.vsIndexTab1.SelectedIndex = 3
        Me.vsIndexTab1.Size = New System.Drawing.Size(479, 400)
        Me.vsIndexTab1.TabIndex = 0
        Me.vsIndexTab1.TabsSpacing = 5
        Me.vsIndexTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2010
        Me.vsIndexTab1.TabTextAlignment = System.Drawing.StringAlignment.Near
        Me.vsIndexTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Blue
        Me.vsIndexTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Blue
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.grpSafeguardSendRules)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(477, 375)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "&Safeguards"
        '
        'grpSafeguardSendRules
        '
        Me.grpSafeguardSendRules.Controls.Add(Me.grdSafeguardSendRules)
        Me.grpSafeguardSendRules.Controls.Add(Me.cmdEmailDelete)
        Me.grpSafeguardSendRules.Controls.Add(Me.cmdEmailEdit)
        Me.grpSafeguardSendRules.Controls.Add(Me.cmdEmailAdd)
        Me.grpSafeguardSendRules.Location = New System.Drawing.Point(7, 6)
        Me.grpSafeguardSendRules.Name = "grpSafeguardSendRules"
        Me.grpSafeguardSendRules.Size = New System.Drawing.Size(463, 361)
        Me.grpSafeguardSendRules.TabIndex = 0
        Me.grpSafeguardSendRules.TabStop = False
        Me.grpSafeguardSendRules.Text = "Safeguard Send Rules"
        '
        'grdSafeguardSendRules
        '
        Me.grdSafeguardSendRules.AllowEditing = False
        Me.grdSafeguardSendRules.ColumnInfo = "3,0,0,0,0,85,Columns:"
        Me.grdSafeguardSendRules.ColumnPickerInfo.SearchMode = C1.Win.C1FlexGrid.ColumnPickerSearchMode.Contains
        Me.grdSafeguardSendRules.ColumnPickerInfo.ShowColumnMenuItem = False
        Me.grdSafeguardSendRules.ColumnPickerInfo.ShowToolButton = False
        Me.grdSafeguardSendRules.ExtendLastCol = True
        Me.grdSafeguardSendRules.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.[None]
        Me.grdSafeguardSendRules.Location = New System.Drawing.Point(6, 17)
        Me.grdSafeguardSendRules.Name = "grdSafeguardSendRules"
        Me.grdSafeguardSendRules.Rows.DefaultSize = 17
        Me.grdSafeguardSendRules.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grdSafeguardSendRules.Size = New System.Drawing.Size(449, 273)
        Me.grdSafeguardSendRules.StyleInfo = resources.GetString("grdSafeguardSendRules.StyleInfo")
        Me.grdSafeguardSendRules.TabIndex = 9
        Me.grdSafeguardSendRules.UseCompatibleTextRendering = False
        Me.grdSafeguardSendRules.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'cmdEmailDelete
        '
        Me.cmdEmailDelete.Location = New System.Drawing.Point(353, 317)
        Me.cmdEmailDelete.Name = "cmdEmailDelete"
        Me.cmdEmailDelete.Size = New System.Drawing.Size(90, 22)
        Me.cmdEmailDelete.TabIndex = 8
        Me.cmdEmailDelete.Text = "&Delete"
        Me.cmdEmailDelete.UseVisualStyleBackColor = True
        '
        'cmdEmailEdit
        '
        Me.cmdEmailEdit.Location = New System.Drawing.Point(254, 317)
        Me.cmdEmailEdit.Name = "cmdEmailEdit"
        Me.cmdEmailEdit.Size = New System.Drawing.Size(90, 22)
        Me.cmdEmailEdit.TabIndex = 7
        Me.cmdEmailEdit.Text = "&Edit"
        Me.cmdEmailEdit.UseVisualStyleBackColor = True
        '
        'cmdEmailAdd
        '
        Me.cmdEmailAdd.Location = New System.Drawing.Point(156, 317)
        Me.cmdEmailAdd.Name = "cmdEmailAdd"
        Me.cmdEmailAdd.Size = New System.Drawing.Size(90, 22)
        Me.cmdEmailAdd.TabIndex = 6
        Me.cmdEmailAdd.Text = "&Add"
        Me.cmdEmailAdd.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.C1SuperLabel4)
        Me.C1DockingTabPage2.Controls.Add(Me.txtLockedRules)
        Me.C1DockingTabPage2.Controls.Add(Me.C1SuperLabel3)
        Me.C1DockingTabPage2.Controls.Add(Me.chkShowDomainsOnly)
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox2)
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage2.Controls.Add(Me.frmDateTimeFormat)
        Me.C1DockingTabPage2.Controls.Add(Me.chkShowMultiplePromptsWanted)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(477, 375)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "&Other Settings"
        '
        'C1SuperLabel4
        '
        Me.C1SuperLabel4.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel4.Location = New System.Drawing.Point(95, 48)
        Me.C1SuperLabel4.Name = "C1SuperLabel4"
        Me.C1SuperLabel4.Size = New System.Drawing.Size(368, 20)
        Me.C1SuperLabel4.TabIndex = 12
        Me.C1SuperLabel4.Text = "rule(s) from being able to be edited"
        Me.C1SuperLabel4.UseMnemonic = True
        '
        'txtLockedRules
        '
        Me.txtLockedRules.Location = New System.Drawing.Point(76, 48)
        Me.txtLockedRules.Name = "txtLockedRules"
        Me.txtLockedRules.Size = New System.Drawing.Size(15, 20)
        Me.txtLockedRules.TabIndex = 11
        Me.txtLockedRules.Text = "0"
        '
        'C1SuperLabel3
        '
        Me.C1SuperLabel3.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel3.Location = New System.Drawing.Point(9, 48)
        Me.C1SuperLabel3.Name = "C1SuperLabel3"
        Me.C1SuperLabel3.Size = New System.Drawing.Size(68, 20)
        Me.C1SuperLabel3.TabIndex = 10
        Me.C1SuperLabel3.Text = "Lock the first"
        Me.C1SuperLabel3.UseMnemonic = True
        '
        'chkShowDomainsOnly
        '
        Me.chkShowDomainsOnly.AutoSize = True
        Me.chkShowDomainsOnly.ForeColor = System.Drawing.Color.Black
        Me.chkShowDomainsOnly.Location = New System.Drawing.Point(12, 31)
        Me.chkShowDomainsOnly.Name = "chkShowDomainsOnly"
        Me.chkShowDomainsOnly.Size = New System.Drawing.Size(305, 17)
        Me.chkShowDomainsOnly.TabIndex = 9
        Me.chkShowDomainsOnly.Text = "Only show unique domains and not the entire email address"
        Me.chkShowDomainsOnly.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.chkUserAcknowledgeWanted)
        Me.GroupBox2.Controls.Add(Me.C1SuperLabel2)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 98)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Force User Acknowledgement"
        '
        'chkUserAcknowledgeWanted
        '
        Me.chkUserAcknowledgeWanted.AutoSize = True
        Me.chkUserAcknowledgeWanted.ForeColor = System.Drawing.Color.Black
        Me.chkUserAcknowledgeWanted.Location = New System.Drawing.Point(38, 76)
        Me.chkUserAcknowledgeWanted.Name = "chkUserAcknowledgeWanted"
        Me.chkUserAcknowledgeWanted.Size = New System.Drawing.Size(313, 17)
        Me.chkUserAcknowledgeWanted.TabIndex = 8
        Me.chkUserAcknowledgeWanted.Text = "User must acknowledge each recipient/attachment/keyword"
        Me.chkUserAcknowledgeWanted.UseVisualStyleBackColor = True
        '
        'C1SuperLabel2
        '
        Me.C1SuperLabel2.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel2.Location = New System.Drawing.Point(5, 14)
        Me.C1SuperLabel2.Name = "C1SuperLabel2"
        Me.C1SuperLabel2.Size = New System.Drawing.Size(445, 58)
        Me.C1SuperLabel2.TabIndex = 2
        Me.C1SuperLabel2.Text = resources.GetString("C1SuperLabel2.Text")
        Me.C1SuperLabel2.UseMnemonic = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.txtFormsList)
        Me.GroupBox1.Controls.Add(Me.C1SuperLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 249)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 115)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Custom Form Exceptions"
        '
        'txtFormsList
        '
        Me.txtFormsList.Location = New System.Drawing.Point(8, 80)
        Me.txtFormsList.Name = "txtFormsList"
        Me.txtFormsList.Size = New System.Drawing.Size(441, 20)
        Me.txtFormsList.TabIndex = 2
        '
        'C1SuperLabel1
        '
        Me.C1SuperLabel1.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel1.Location = New System.Drawing.Point(6, 14)
        Me.C1SuperLabel1.Name = "C1SuperLabel1"
        Me.C1SuperLabel1.Size = New System.Drawing.Size(445, 58)
        Me.C1SuperLabel1.TabIndex = 1
        Me.C1SuperLabel1.Text = resources.GetString("C1SuperLabel1.Text")
        Me.C1SuperLabel1.UseMnemonic = True
        '
        'frmDateTimeFormat
        '
        Me.frmDateTimeFormat.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.frmDateTimeFormat.Controls.Add(Me.cboTimeFormat)
        Me.frmDateTimeFormat.Controls.Add(Me.lblTimeFormat)
        Me.frmDateTimeFormat.Controls.Add(Me.cboDateFormat)
        Me.frmDateTimeFormat.Controls.Add(Me.lblDateFormat)
        Me.frmDateTimeFormat.Location = New System.Drawing.Point(9, 186)
        Me.frmDateTimeFormat.Name = "frmDateTimeFormat"
        Me.frmDateTimeFormat.Size = New System.Drawing.Size(458, 56)
        Me.frmDateTimeFormat.TabIndex = 5
        Me.frmDateTimeFormat.TabStop = False
        Me.frmDateTimeFormat.Text = "Date and Time Formats for Warning Prompts"
        '
        'cboTimeFormat
        '
        Me.cboTimeFormat.FormattingEnabled = True
        Me.cboTimeFormat.Location = New System.Drawing.Point(266, 20)
        Me.cboTimeFormat.Name = "cboTimeFormat"
        Me.cboTimeFormat.Size = New System.Drawing.Size(90, 21)
        Me.cboTimeFormat.TabIndex = 3
        '
        'lblTimeFormat
        '
        Me.lblTimeFormat.AutoSize = True
        Me.lblTimeFormat.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTimeFormat.Location = New System.Drawing.Point(192, 24)
        Me.lblTimeFormat.Name = "lblTimeFormat"
        Me.lblTimeFormat.Size = New System.Drawing.Size(68, 13)
        Me.lblTimeFormat.TabIndex = 2
        Me.lblTimeFormat.Text = "Time Format:"
        '
        'cboDateFormat
        '
        Me.cboDateFormat.BackColor = System.Drawing.SystemColors.Window
        Me.cboDateFormat.FormattingEnabled = True
        Me.cboDateFormat.Location = New System.Drawing.Point(81, 20)
        Me.cboDateFormat.Name = "cboDateFormat"
        Me.cboDateFormat.Size = New System.Drawing.Size(90, 21)
        Me.cboDateFormat.TabIndex = 1
        '
        'lblDateFormat
        '
        Me.lblDateFormat.AutoSize = True
        Me.lblDateFormat.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDateFormat.Location = New System.Drawing.Point(11, 24)
        Me.lblDateFormat.Name = "lblDateFormat"
        Me.lblDateFormat.Size = New System.Drawing.Size(68, 13)
        Me.lblDateFormat.TabIndex = 0
        Me.lblDateFormat.Text = "Date Format:"
        '
        'chkShowMultiplePromptsWanted
        '
        Me.chkShowMultiplePromptsWanted.AutoSize = True
        Me.chkShowMultiplePromptsWanted.ForeColor = System.Drawing.Color.Black
        Me.chkShowMultiplePromptsWanted.Location = New System.Drawing.Point(12, 11)
        Me.chkShowMultiplePromptsWanted.Name = "chkShowMultiplePromptsWanted"
        Me.chkShowMultiplePromptsWanted.Size = New System.Drawing.Size(234, 17)
        Me.chkShowMultiplePromptsWanted.TabIndex = 3
        Me.chkShowMultiplePromptsWanted.Text = "Keep evaluating rules even if one is violated"
        Me.chkShowMultiplePromptsWanted.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.Controls.Add(Me.C1SuperLabel7)
        Me.C1DockingTabPage4.Controls.Add(Me.BtnClearLog)
        Me.C1DockingTabPage4.Controls.Add(Me.GroupBox3)
        Me.C1DockingTabPage4.Controls.Add(Me.TxtReportingLogDirectory)
        Me.C1DockingTabPage4.Controls.Add(Me.ChkEnableReportingLogWanted)
        Me.C1DockingTabPage4.Controls.Add(Me.BtnBrowse)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(477, 375)
        Me.C1DockingTabPage4.TabIndex = 3
        Me.C1DockingTabPage4.Text = "Reporting"
        '
        'BtnClearLog
        '
        Me.BtnClearLog.Location = New System.Drawing.Point(402, 138)
        Me.BtnClearLog.Name = "BtnClearLog"
        Me.BtnClearLog.Size = New System.Drawing.Size(72, 22)
        Me.BtnClearLog.TabIndex = 27
        Me.BtnClearLog.Text = "Clear log"
        Me.BtnClearLog.UseVisualStyleBackColor = True
        Me.BtnClearLog.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.BtnClearLog.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.C1SuperLabel6)
        Me.GroupBox3.Controls.Add(Me.lblStat)
        Me.GroupBox3.Controls.Add(Me.C1SuperLabel5)
        Me.GroupBox3.Controls.Add(Me.C1SuperLabel8)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerStart)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerEnd)
        Me.GroupBox3.Controls.Add(Me.BtnExportData)
        Me.GroupBox3.Controls.Add(Me.BtnCSVFilePath)
        Me.GroupBox3.Controls.Add(Me.TxtReportingCSVFilePath)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 166)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(471, 171)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Create CSV File"
        '
        'C1SuperLabel6
        '
        Me.C1SuperLabel6.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel6.Location = New System.Drawing.Point(6, 78)
        Me.C1SuperLabel6.Name = "C1SuperLabel6"
        Me.C1SuperLabel6.Size = New System.Drawing.Size(106, 20)
        Me.C1SuperLabel6.TabIndex = 30
        Me.C1SuperLabel6.Text = "CSV File Path"
        Me.C1SuperLabel6.UseMnemonic = True
        '
        'lblStat
        '
        Me.lblStat.ForeColor = System.Drawing.Color.Black
        Me.lblStat.Location = New System.Drawing.Point(124, 143)
        Me.lblStat.Name = "lblStat"
        Me.lblStat.Size = New System.Drawing.Size(169, 21)
        Me.lblStat.TabIndex = 29
        Me.lblStat.UseMnemonic = True
        '
        'C1SuperLabel5
        '
        Me.C1SuperLabel5.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel5.Location = New System.Drawing.Point(225, 19)
        Me.C1SuperLabel5.Name = "C1SuperLabel5"
        Me.C1SuperLabel5.Size = New System.Drawing.Size(68, 20)
        Me.C1SuperLabel5.TabIndex = 28
        Me.C1SuperLabel5.Text = "Start End"
        Me.C1SuperLabel5.UseMnemonic = True
        '
        'C1SuperLabel8
        '
        Me.C1SuperLabel8.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel8.Location = New System.Drawing.Point(56, 19)
        Me.C1SuperLabel8.Name = "C1SuperLabel8"
        Me.C1SuperLabel8.Size = New System.Drawing.Size(68, 20)
        Me.C1SuperLabel8.TabIndex = 27
        Me.C1SuperLabel8.Text = "Start Date"
        Me.C1SuperLabel8.UseMnemonic = True
        '
        'DateTimePickerStart
        '
        Me.DateTimePickerStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerStart.Location = New System.Drawing.Point(56, 46)
        Me.DateTimePickerStart.Name = "DateTimePickerStart"
        Me.DateTimePickerStart.Size = New System.Drawing.Size(90, 20)
        Me.DateTimePickerStart.TabIndex = 22
        '
        'DateTimePickerEnd
        '
        Me.DateTimePickerEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerEnd.Location = New System.Drawing.Point(225, 46)
        Me.DateTimePickerEnd.Name = "DateTimePickerEnd"
        Me.DateTimePickerEnd.Size = New System.Drawing.Size(90, 20)
        Me.DateTimePickerEnd.TabIndex = 21
        '
        'BtnExportData
        '
        Me.BtnExportData.Enabled = False
        Me.BtnExportData.Location = New System.Drawing.Point(28, 143)
        Me.BtnExportData.Name = "BtnExportData"
        Me.BtnExportData.Size = New System.Drawing.Size(72, 22)
        Me.BtnExportData.TabIndex = 20
        Me.BtnExportData.Text = "Export Data"
        Me.BtnExportData.UseVisualStyleBackColor = True
        Me.BtnExportData.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.BtnExportData.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'BtnCSVFilePath
        '
        Me.BtnCSVFilePath.Location = New System.Drawing.Point(399, 102)
        Me.BtnCSVFilePath.Name = "BtnCSVFilePath"
        Me.BtnCSVFilePath.Size = New System.Drawing.Size(72, 22)
        Me.BtnCSVFilePath.TabIndex = 19
        Me.BtnCSVFilePath.Text = "Browse..."
        Me.BtnCSVFilePath.UseVisualStyleBackColor = True
        Me.BtnCSVFilePath.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.BtnCSVFilePath.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'TxtReportingCSVFilePath
        '
        Me.TxtReportingCSVFilePath.Location = New System.Drawing.Point(0, 104)
        Me.TxtReportingCSVFilePath.Name = "TxtReportingCSVFilePath"
        Me.TxtReportingCSVFilePath.Size = New System.Drawing.Size(393, 20)
        Me.TxtReportingCSVFilePath.TabIndex = 17
        '
        'TxtReportingLogDirectory
        '
        Me.TxtReportingLogDirectory.Location = New System.Drawing.Point(2, 102)
        Me.TxtReportingLogDirectory.Name = "TxtReportingLogDirectory"
        Me.TxtReportingLogDirectory.Size = New System.Drawing.Size(394, 20)
        Me.TxtReportingLogDirectory.TabIndex = 24
        '
        'ChkEnableReportingLogWanted
        '
        Me.ChkEnableReportingLogWanted.AutoSize = True
        Me.ChkEnableReportingLogWanted.ForeColor = System.Drawing.Color.Black
        Me.ChkEnableReportingLogWanted.Location = New System.Drawing.Point(14, 37)
        Me.ChkEnableReportingLogWanted.Name = "ChkEnableReportingLogWanted"
        Me.ChkEnableReportingLogWanted.Size = New System.Drawing.Size(129, 17)
        Me.ChkEnableReportingLogWanted.TabIndex = 23
        Me.ChkEnableReportingLogWanted.Text = "Enable Reporting Log"
        Me.ChkEnableReportingLogWanted.UseVisualStyleBackColor = True
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(402, 100)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(72, 22)
        Me.BtnBrowse.TabIndex = 22
        Me.BtnBrowse.Text = "Browse..."
        Me.BtnBrowse.UseVisualStyleBackColor = True
        Me.BtnBrowse.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.BtnBrowse.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.frameOtherSettings)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(477, 375)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "&Fetch Settings"
        '
        'frameOtherSettings
        '
        Me.frameOtherSettings.Controls.Add(Me.frameNetworkLocation)
        Me.frameOtherSettings.Controls.Add(Me.frameExchangePublicFolder)
        Me.frameOtherSettings.Controls.Add(Me.lblFetchSettings2)
        Me.frameOtherSettings.Controls.Add(Me.lblFetchSettings1)
        Me.frameOtherSettings.ForeColor = System.Drawing.Color.Black
        Me.frameOtherSettings.Location = New System.Drawing.Point(6, 10)
        Me.frameOtherSettings.Name = "frameOtherSettings"
        Me.frameOtherSettings.Size = New System.Drawing.Size(456, 322)
        Me.frameOtherSettings.TabIndex = 0
        Me.frameOtherSettings.TabStop = False
        Me.frameOtherSettings.Text = "Obtain Remote Settings"
        '
        'frameNetworkLocation
        '
        Me.frameNetworkLocation.Controls.Add(Me.cmdEraseNetworkLocation)
        Me.frameNetworkLocation.Controls.Add(Me.cmdChooseFile)
        Me.frameNetworkLocation.Controls.Add(Me.txtFetchSettingsNetworkLocation)
        Me.frameNetworkLocation.ForeColor = System.Drawing.Color.Black
        Me.frameNetworkLocation.Location = New System.Drawing.Point(8, 226)
        Me.frameNetworkLocation.Name = "frameNetworkLocation"
        Me.frameNetworkLocation.Size = New System.Drawing.Size(440, 90)
        Me.frameNetworkLocation.TabIndex = 3
        Me.frameNetworkLocation.TabStop = False
        Me.frameNetworkLocation.Text = "Network Location"
        '
        'cmdEraseNetworkLocation
        '
        Me.cmdEraseNetworkLocation.Location = New System.Drawing.Point(332, 50)
        Me.cmdEraseNetworkLocation.Name = "cmdEraseNetworkLocation"
        Me.cmdEraseNetworkLocation.Size = New System.Drawing.Size(98, 22)
        Me.cmdEraseNetworkLocation.TabIndex = 1
        Me.cmdEraseNetworkLocation.Text = "Erase &Location"
        Me.cmdEraseNetworkLocation.UseVisualStyleBackColor = True
        '
        'cmdChooseFile
        '
        Me.cmdChooseFile.Location = New System.Drawing.Point(332, 18)
        Me.cmdChooseFile.Name = "cmdChooseFile"
        Me.cmdChooseFile.Size = New System.Drawing.Size(98, 22)
        Me.cmdChooseFile.TabIndex = 0
        Me.cmdChooseFile.Text = "Choose F&ile"
        Me.cmdChooseFile.UseVisualStyleBackColor = True
        '
        'txtFetchSettingsNetworkLocation
        '
        Me.txtFetchSettingsNetworkLocation.Location = New System.Drawing.Point(8, 18)
        Me.txtFetchSettingsNetworkLocation.Multiline = True
        Me.txtFetchSettingsNetworkLocation.Name = "txtFetchSettingsNetworkLocation"
        Me.txtFetchSettingsNetworkLocation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFetchSettingsNetworkLocation.Size = New System.Drawing.Size(314, 66)
        Me.txtFetchSettingsNetworkLocation.TabIndex = 0
        Me.txtFetchSettingsNetworkLocation.Tag = Nothing
        Me.txtFetchSettingsNetworkLocation.TextDetached = True
        Me.txtFetchSettingsNetworkLocation.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'frameExchangePublicFolder
        '
        Me.frameExchangePublicFolder.Controls.Add(Me.cmdEraseExchangePublicFolder)
        Me.frameExchangePublicFolder.Controls.Add(Me.cmdChooseFolder)
        Me.frameExchangePublicFolder.Controls.Add(Me.txtFetchSettingsExchangePublicFolder)
        Me.frameExchangePublicFolder.ForeColor = System.Drawing.Color.Black
        Me.frameExchangePublicFolder.Location = New System.Drawing.Point(8, 134)
        Me.frameExchangePublicFolder.Name = "frameExchangePublicFolder"
        Me.frameExchangePublicFolder.Size = New System.Drawing.Size(440, 90)
        Me.frameExchangePublicFolder.TabIndex = 2
        Me.frameExchangePublicFolder.TabStop = False
        Me.frameExchangePublicFolder.Text = "Exchange Public Folder"
        '
        'cmdEraseExchangePublicFolder
        '
        Me.cmdEraseExchangePublicFolder.Location = New System.Drawing.Point(332, 50)
        Me.cmdEraseExchangePublicFolder.Name = "cmdEraseExchangePublicFolder"
        Me.cmdEraseExchangePublicFolder.Size = New System.Drawing.Size(98, 22)
        Me.cmdEraseExchangePublicFolder.TabIndex = 1
        Me.cmdEraseExchangePublicFolder.Text = "&Erase Folder"
        Me.cmdEraseExchangePublicFolder.UseVisualStyleBackColor = True
        '
        'cmdChooseFolder
        '
        Me.cmdChooseFolder.Location = New System.Drawing.Point(332, 18)
        Me.cmdChooseFolder.Name = "cmdChooseFolder"
        Me.cmdChooseFolder.Size = New System.Drawing.Size(98, 22)
        Me.cmdChooseFolder.TabIndex = 0
        Me.cmdChooseFolder.Text = "Choose F&older"
        Me.cmdChooseFolder.UseVisualStyleBackColor = True
        '
        'txtFetchSettingsExchangePublicFolder
        '
        Me.txtFetchSettingsExchangePublicFolder.Location = New System.Drawing.Point(8, 18)
        Me.txtFetchSettingsExchangePublicFolder.Multiline = True
        Me.txtFetchSettingsExchangePublicFolder.Name = "txtFetchSettingsExchangePublicFolder"
        Me.txtFetchSettingsExchangePublicFolder.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFetchSettingsExchangePublicFolder.Size = New System.Drawing.Size(316, 66)
        Me.txtFetchSettingsExchangePublicFolder.TabIndex = 0
        Me.txtFetchSettingsExchangePublicFolder.Tag = Nothing
        Me.txtFetchSettingsExchangePublicFolder.TextDetached = True
        Me.txtFetchSettingsExchangePublicFolder.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'lblFetchSettings2
        '
        Me.lblFetchSettings2.ForeColor = System.Drawing.Color.Black
        Me.lblFetchSettings2.Location = New System.Drawing.Point(14, 60)
        Me.lblFetchSettings2.Name = "lblFetchSettings2"
        Me.lblFetchSettings2.Size = New System.Drawing.Size(434, 72)
        Me.lblFetchSettings2.TabIndex = 1
        Me.lblFetchSettings2.Text = resources.GetString("lblFetchSettings2.Text")
        Me.lblFetchSettings2.UseMnemonic = True
        '
        'lblFetchSettings1
        '
        Me.lblFetchSettings1.ForeColor = System.Drawing.Color.Black
        Me.lblFetchSettings1.Location = New System.Drawing.Point(16, 20)
        Me.lblFetchSettings1.Name = "lblFetchSettings1"
        Me.lblFetchSettings1.Size = New System.Drawing.Size(434, 42)
        Me.lblFetchSettings1.TabIndex = 0
        Me.lblFetchSettings1.Text = "Rather than specifying email addresses domains and keywords, they can fetched fro" & _
    "m a centralized location to simplify the process and to keep all of your setting" & _
    "s organized."
        Me.lblFetchSettings1.UseMnemonic = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'C1SuperLabel7
        '
        Me.C1SuperLabel7.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel7.Location = New System.Drawing.Point(9, 76)
        Me.C1SuperLabel7.Name = "C1SuperLabel7"
        Me.C1SuperLabel7.Size = New System.Drawing.Size(141, 20)
        Me.C1SuperLabel7.TabIndex = 31
        Me.C1SuperLabel7.Text = "Reporting Log Directory"
        Me.C1SuperLabel7.UseMnemonic = True
        '
        'UC1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Controls.Add(Me.vsIndexTab1)
        Me.Name = "UC1"
        Me.Size = New System.Drawing.Size(479, 400)
        CType(Me.vsIndexTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vsIndexTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.grpSafeguardSendRules.ResumeLayout(False)
        CType(Me.grdSafeguardSendRules, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdEmailDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdEmailEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdEmailAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.frmDateTimeFormat.ResumeLayout(False)
        Me.frmDateTimeFormat.PerformLayout()
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage4.PerformLayout()
        CType(Me.BtnClearLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.BtnExportData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnCSVFilePath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.frameOtherSettings.ResumeLayout(False)
        Me.frameNetworkLocation.ResumeLayout(False)
        CType(Me.cmdEraseNetworkLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdChooseFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFetchSettingsNetworkLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameExchangePublicFolder.ResumeLayout(False)
        CType(Me.cmdEraseExchangePublicFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdChooseFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFetchSettingsExchangePublicFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents vsIndexTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents frameOtherSettings As System.Windows.Forms.GroupBox
    Friend WithEvents lblFetchSettings2 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblFetchSettings1 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents frameExchangePublicFolder As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEraseExchangePublicFolder As C1.Win.C1Input.C1Button
    Friend WithEvents cmdChooseFolder As C1.Win.C1Input.C1Button
    Friend WithEvents txtFetchSettingsExchangePublicFolder As C1.Win.C1Input.C1TextBox
    Friend WithEvents frameNetworkLocation As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEraseNetworkLocation As C1.Win.C1Input.C1Button
    Friend WithEvents cmdChooseFile As C1.Win.C1Input.C1Button
    Friend WithEvents txtFetchSettingsNetworkLocation As C1.Win.C1Input.C1TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkShowMultiplePromptsWanted As System.Windows.Forms.CheckBox
    Friend WithEvents grpSafeguardSendRules As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEmailDelete As C1.Win.C1Input.C1Button
    Friend WithEvents cmdEmailEdit As C1.Win.C1Input.C1Button
    Friend WithEvents cmdEmailAdd As C1.Win.C1Input.C1Button
    Friend WithEvents grdSafeguardSendRules As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents frmDateTimeFormat As System.Windows.Forms.GroupBox
    Friend WithEvents cboTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeFormat As System.Windows.Forms.Label
    Friend WithEvents cboDateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents lblDateFormat As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFormsList As System.Windows.Forms.TextBox
    Friend WithEvents C1SuperLabel1 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents chkShowDomainsOnly As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkUserAcknowledgeWanted As System.Windows.Forms.CheckBox
    Friend WithEvents C1SuperLabel2 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents C1SuperLabel4 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtLockedRules As System.Windows.Forms.TextBox
    Friend WithEvents C1SuperLabel3 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents C1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents BtnClearLog As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnExportData As C1.Win.C1Input.C1Button
    Friend WithEvents BtnCSVFilePath As C1.Win.C1Input.C1Button
    Friend WithEvents TxtReportingCSVFilePath As System.Windows.Forms.TextBox
    Friend WithEvents TxtReportingLogDirectory As System.Windows.Forms.TextBox
    Friend WithEvents ChkEnableReportingLogWanted As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBrowse As C1.Win.C1Input.C1Button
    Friend WithEvents DateTimePickerStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents C1SuperLabel6 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblStat As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents C1SuperLabel5 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents C1SuperLabel8 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents C1SuperLabel7 As C1.Win.C1SuperTooltip.C1SuperLabel
End Class
