Partial Class frmEditRule
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditRule))
        Me.grpSafeguardSendRule = New System.Windows.Forms.GroupBox()
        Me.vsIndexTab = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPageConditions = New C1.Win.C1Command.C1DockingTabPage()
        Me.cboConditionBodyContainsType = New C1.Win.C1List.C1Combo()
        Me.cboConditionSubjectContainsType = New C1.Win.C1List.C1Combo()
        Me.C1SuperLabel2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboConditionHasAttachmentMatchType = New C1.Win.C1List.C1Combo()
        Me.txtConditionDomainToMatch = New C1.Win.C1Input.C1TextBox()
        Me.C1SuperLabel1 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.chkConditionAnySend = New System.Windows.Forms.CheckBox()
        Me.lblConditionHasNumberAttachments = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtConditionHasNumberAttachments = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionHasNumberAttachments = New System.Windows.Forms.CheckBox()
        Me.txtConditionAttachmentNamesContain = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionAttachmentNamesContain = New System.Windows.Forms.CheckBox()
        Me.lblConditionAttachmentBodiesContain = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtConditionAttachmentBodiesContain = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionAttachmentBodiesContain = New System.Windows.Forms.CheckBox()
        Me.txtConditionBodyContains = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionBodyContains = New System.Windows.Forms.CheckBox()
        Me.txtConditionSubjectContains = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionSubjectContains = New System.Windows.Forms.CheckBox()
        Me.txtConditionFromAddressContains = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionFromAddressContains = New System.Windows.Forms.CheckBox()
        Me.chkConditionDomainMatching = New System.Windows.Forms.CheckBox()
        Me.txtConditionSendingToDistributionLists = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionSendingToDistributionLists = New System.Windows.Forms.CheckBox()
        Me.chkConditionSeparateDLsWanted = New System.Windows.Forms.CheckBox()
        Me.lblConditionNumberOfRecipientsWanted = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtConditionNumberOfRecipients = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionNumberOfRecipients = New System.Windows.Forms.CheckBox()
        Me.txtConditionUserDomains = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionSendingToMoreThanOneExternalDomain = New System.Windows.Forms.CheckBox()
        Me.txtConditionNotHavingDomains = New C1.Win.C1Input.C1TextBox()
        Me.chkConditionNotHavingDomains = New System.Windows.Forms.CheckBox()
        Me.txtConditionHavingDomains = New C1.Win.C1Input.C1TextBox()
        Me.lblConditionInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.chkConditionHavingDomains = New System.Windows.Forms.CheckBox()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1SuperLabel4 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.btnActionCCBCCSelect = New C1.Win.C1Input.C1Button()
        Me.cboActionCCBCC = New C1.Win.C1List.C1Combo()
        Me.lblActionCCBCC = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtActionCCBCCRecipients = New C1.Win.C1Input.C1TextBox()
        Me.chkActionCCBCCWanted = New System.Windows.Forms.CheckBox()
        Me.cboActionAddTextToSubjectStyle = New C1.Win.C1List.C1Combo()
        Me.lblActionAddTextToSubject = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.txtActionAddTextToSubject = New C1.Win.C1Input.C1TextBox()
        Me.chkActionStopMessageWanted = New System.Windows.Forms.CheckBox()
        Me.lblActionAddTextToBody = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionAddTextToBodyStyle = New C1.Win.C1List.C1Combo()
        Me.txtActionAddTextToBody = New C1.Win.C1Input.C1TextBox()
        Me.chkActionAddTextToBody = New System.Windows.Forms.CheckBox()
        Me.chkActionAddTextToSubject = New System.Windows.Forms.CheckBox()
        Me.grpActionsDisplayPromptCustomizations = New System.Windows.Forms.GroupBox()
        Me.dockingTabStyles = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPageStandard = New C1.Win.C1Command.C1DockingTabPage()
        Me.lblActionDisplayStandardButtonInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionStandardSubstitutionInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayStandardDefaultButton2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayStandardDefaultButton = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayStandardDefaultButton = New C1.Win.C1List.C1Combo()
        Me.txtActionDisplayStandardMessageToDisplay = New C1.Win.C1Input.C1TextBox()
        Me.lblActionDisplayStandardMessageToDisplay = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayStandardButtons = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayStandardButtons = New C1.Win.C1List.C1Combo()
        Me.C1DockingTabPageSimple = New C1.Win.C1Command.C1DockingTabPage()
        Me.lblActionDisplaySimpleButtonInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionSimpleSubstitutionInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplaySimpleDefaultButton2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplaySimpleDefaultButton = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplaySimpleDefaultButton = New C1.Win.C1List.C1Combo()
        Me.txtActionDisplaySimpleMessageToDisplay = New C1.Win.C1Input.C1TextBox()
        Me.lblActionDisplaySimpleMessageToDisplay = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplaySimpleButtons = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplaySimpleButtons = New C1.Win.C1List.C1Combo()
        Me.C1DockingTabPageGrid = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1SuperLabel3 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayGridButtonInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayGridDefaultButton2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayGridDefaultButton = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayGridDefaultButton = New C1.Win.C1List.C1Combo()
        Me.txtActionDisplayGridMessageToDisplay = New C1.Win.C1Input.C1TextBox()
        Me.lblActionDisplayGridMessageToDisplay = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayGridButtons = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayGridButtons = New C1.Win.C1List.C1Combo()
        Me.C1DockingTabPageHTML = New C1.Win.C1Command.C1DockingTabPage()
        Me.txtActionDisplayHTMLMessageToDisplay = New C1.Win.C1Input.C1TextBox()
        Me.lblActionDisplayHTMLMessageToDisplay = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayHTMLButtonInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionHTMLSubstitutionInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cmdActionHTMLChooseFile = New C1.Win.C1Input.C1Button()
        Me.txtActionDisplayHTMLPathToFile = New C1.Win.C1Input.C1TextBox()
        Me.lblActionDisplayHTMLDefaultButton2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayHTMLDefaultButton = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayHTMLDefaultButton = New C1.Win.C1List.C1Combo()
        Me.lblActionDisplayHTMLPathToFile = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayHTMLButtons = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayHTMLButtons = New C1.Win.C1List.C1Combo()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1SuperLabel5 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayBasicButtonInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayBasicDefaultButton2 = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayBasicDefaultButton = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayBasicDefaultButton = New C1.Win.C1List.C1Combo()
        Me.txtActionDisplayBasicMessageToDisplay = New C1.Win.C1Input.C1TextBox()
        Me.lblActionDisplayBasicMessageToDisplay = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.lblActionDisplayBasicButtons = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayBasicButtons = New C1.Win.C1List.C1Combo()
        Me.lblActionDisplayWarningPrompt = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.cboActionDisplayStyleWanted = New C1.Win.C1List.C1Combo()
        Me.lblActionsInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel()
        Me.chkActionDisplayPromptWanted = New System.Windows.Forms.CheckBox()
        Me.cmdOk = New C1.Win.C1Input.C1Button()
        Me.cmdCancel = New C1.Win.C1Input.C1Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.grpSafeguardSendRule.SuspendLayout()
        CType(Me.vsIndexTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vsIndexTab.SuspendLayout()
        Me.C1DockingTabPageConditions.SuspendLayout()
        CType(Me.cboConditionBodyContainsType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConditionSubjectContainsType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConditionHasAttachmentMatchType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionDomainToMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionHasNumberAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionAttachmentNamesContain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionAttachmentBodiesContain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionBodyContains, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionSubjectContains, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionFromAddressContains, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionSendingToDistributionLists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionNumberOfRecipients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionUserDomains, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionNotHavingDomains, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConditionHavingDomains, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.btnActionCCBCCSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionCCBCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionCCBCCRecipients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionAddTextToSubjectStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionAddTextToSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionAddTextToBodyStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionAddTextToBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpActionsDisplayPromptCustomizations.SuspendLayout()
        CType(Me.dockingTabStyles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockingTabStyles.SuspendLayout()
        Me.C1DockingTabPageStandard.SuspendLayout()
        CType(Me.cboActionDisplayStandardDefaultButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDisplayStandardMessageToDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplayStandardButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPageSimple.SuspendLayout()
        CType(Me.cboActionDisplaySimpleDefaultButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDisplaySimpleMessageToDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplaySimpleButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPageGrid.SuspendLayout()
        CType(Me.cboActionDisplayGridDefaultButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDisplayGridMessageToDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplayGridButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPageHTML.SuspendLayout()
        CType(Me.txtActionDisplayHTMLMessageToDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdActionHTMLChooseFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDisplayHTMLPathToFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplayHTMLDefaultButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplayHTMLButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage1.SuspendLayout()
        CType(Me.cboActionDisplayBasicDefaultButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDisplayBasicMessageToDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplayBasicButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboActionDisplayStyleWanted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSafeguardSendRule
        '
        Me.grpSafeguardSendRule.Controls.Add(Me.vsIndexTab)
        Me.grpSafeguardSendRule.Location = New System.Drawing.Point(10, 9)
        Me.grpSafeguardSendRule.Name = "grpSafeguardSendRule"
        Me.grpSafeguardSendRule.Size = New System.Drawing.Size(780, 562)
        Me.grpSafeguardSendRule.TabIndex = 1
        Me.grpSafeguardSendRule.TabStop = False
        Me.grpSafeguardSendRule.Text = "Safeguard Send Rule"
        '
        'vsIndexTab
        '
        Me.vsIndexTab.Controls.Add(Me.C1DockingTabPageConditions)
        Me.vsIndexTab.Controls.Add(Me.C1DockingTabPage2)
        Me.vsIndexTab.Location = New System.Drawing.Point(10, 23)
        Me.vsIndexTab.Name = "vsIndexTab"
        Me.vsIndexTab.SelectedIndex = 1
        Me.vsIndexTab.Size = New System.Drawing.Size(760, 532)
        Me.vsIndexTab.TabIndex = 1
        Me.vsIndexTab.TabsSpacing = 5
        Me.vsIndexTab.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Blue
        Me.vsIndexTab.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        '
        'C1DockingTabPageConditions
        '
        Me.C1DockingTabPageConditions.Controls.Add(Me.cboConditionBodyContainsType)
        Me.C1DockingTabPageConditions.Controls.Add(Me.cboConditionSubjectContainsType)
        Me.C1DockingTabPageConditions.Controls.Add(Me.C1SuperLabel2)
        Me.C1DockingTabPageConditions.Controls.Add(Me.cboConditionHasAttachmentMatchType)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionDomainToMatch)
        Me.C1DockingTabPageConditions.Controls.Add(Me.C1SuperLabel1)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionAnySend)
        Me.C1DockingTabPageConditions.Controls.Add(Me.lblConditionHasNumberAttachments)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionHasNumberAttachments)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionHasNumberAttachments)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionAttachmentNamesContain)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionAttachmentNamesContain)
        Me.C1DockingTabPageConditions.Controls.Add(Me.lblConditionAttachmentBodiesContain)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionAttachmentBodiesContain)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionAttachmentBodiesContain)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionBodyContains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionBodyContains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionSubjectContains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionSubjectContains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionFromAddressContains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionFromAddressContains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionDomainMatching)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionSendingToDistributionLists)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionSendingToDistributionLists)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionSeparateDLsWanted)
        Me.C1DockingTabPageConditions.Controls.Add(Me.lblConditionNumberOfRecipientsWanted)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionNumberOfRecipients)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionNumberOfRecipients)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionUserDomains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionSendingToMoreThanOneExternalDomain)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionNotHavingDomains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionNotHavingDomains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.txtConditionHavingDomains)
        Me.C1DockingTabPageConditions.Controls.Add(Me.lblConditionInstructions)
        Me.C1DockingTabPageConditions.Controls.Add(Me.chkConditionHavingDomains)
        Me.C1DockingTabPageConditions.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPageConditions.Name = "C1DockingTabPageConditions"
        Me.C1DockingTabPageConditions.Size = New System.Drawing.Size(758, 507)
        Me.C1DockingTabPageConditions.TabIndex = 0
        Me.C1DockingTabPageConditions.Text = "&Conditions"
        '
        'cboConditionBodyContainsType
        '
        Me.cboConditionBodyContainsType.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboConditionBodyContainsType.Caption = ""
        Me.cboConditionBodyContainsType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboConditionBodyContainsType.ColumnHeaders = False
        Me.cboConditionBodyContainsType.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboConditionBodyContainsType.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboConditionBodyContainsType.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboConditionBodyContainsType.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboConditionBodyContainsType.ExtendRightColumn = True
        Me.cboConditionBodyContainsType.Images.Add(CType(resources.GetObject("cboConditionBodyContainsType.Images"), System.Drawing.Image))
        Me.cboConditionBodyContainsType.Location = New System.Drawing.Point(105, 253)
        Me.cboConditionBodyContainsType.MatchEntryTimeout = CType(2000, Long)
        Me.cboConditionBodyContainsType.MaxDropDownItems = CType(5, Short)
        Me.cboConditionBodyContainsType.MaxLength = 32767
        Me.cboConditionBodyContainsType.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboConditionBodyContainsType.Name = "cboConditionBodyContainsType"
        Me.cboConditionBodyContainsType.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboConditionBodyContainsType.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboConditionBodyContainsType.Size = New System.Drawing.Size(101, 21)
        Me.cboConditionBodyContainsType.TabIndex = 35
        Me.cboConditionBodyContainsType.Text = "contains"
        Me.cboConditionBodyContainsType.PropBag = resources.GetString("cboConditionBodyContainsType.PropBag")
        '
        'cboConditionSubjectContainsType
        '
        Me.cboConditionSubjectContainsType.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboConditionSubjectContainsType.Caption = ""
        Me.cboConditionSubjectContainsType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboConditionSubjectContainsType.ColumnHeaders = False
        Me.cboConditionSubjectContainsType.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboConditionSubjectContainsType.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboConditionSubjectContainsType.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboConditionSubjectContainsType.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboConditionSubjectContainsType.ExtendRightColumn = True
        Me.cboConditionSubjectContainsType.Images.Add(CType(resources.GetObject("cboConditionSubjectContainsType.Images"), System.Drawing.Image))
        Me.cboConditionSubjectContainsType.Location = New System.Drawing.Point(117, 230)
        Me.cboConditionSubjectContainsType.MatchEntryTimeout = CType(2000, Long)
        Me.cboConditionSubjectContainsType.MaxDropDownItems = CType(5, Short)
        Me.cboConditionSubjectContainsType.MaxLength = 32767
        Me.cboConditionSubjectContainsType.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboConditionSubjectContainsType.Name = "cboConditionSubjectContainsType"
        Me.cboConditionSubjectContainsType.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboConditionSubjectContainsType.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboConditionSubjectContainsType.Size = New System.Drawing.Size(101, 21)
        Me.cboConditionSubjectContainsType.TabIndex = 34
        Me.cboConditionSubjectContainsType.Text = "contains"
        Me.cboConditionSubjectContainsType.PropBag = resources.GetString("cboConditionSubjectContainsType.PropBag")
        '
        'C1SuperLabel2
        '
        Me.C1SuperLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.C1SuperLabel2.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel2.Location = New System.Drawing.Point(14, 414)
        Me.C1SuperLabel2.Name = "C1SuperLabel2"
        Me.C1SuperLabel2.Size = New System.Drawing.Size(716, 20)
        Me.C1SuperLabel2.TabIndex = 33
        Me.C1SuperLabel2.Text = "Also: Wildcards (""*"") can be specified and multiple items can be separated with a" &
    " semicolon"
        Me.C1SuperLabel2.UseMnemonic = True
        '
        'cboConditionHasAttachmentMatchType
        '
        Me.cboConditionHasAttachmentMatchType.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboConditionHasAttachmentMatchType.Caption = ""
        Me.cboConditionHasAttachmentMatchType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboConditionHasAttachmentMatchType.ColumnHeaders = False
        Me.cboConditionHasAttachmentMatchType.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboConditionHasAttachmentMatchType.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboConditionHasAttachmentMatchType.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboConditionHasAttachmentMatchType.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboConditionHasAttachmentMatchType.ExtendRightColumn = True
        Me.cboConditionHasAttachmentMatchType.Images.Add(CType(resources.GetObject("cboConditionHasAttachmentMatchType.Images"), System.Drawing.Image))
        Me.cboConditionHasAttachmentMatchType.Location = New System.Drawing.Point(105, 324)
        Me.cboConditionHasAttachmentMatchType.MatchEntryTimeout = CType(2000, Long)
        Me.cboConditionHasAttachmentMatchType.MaxDropDownItems = CType(5, Short)
        Me.cboConditionHasAttachmentMatchType.MaxLength = 32767
        Me.cboConditionHasAttachmentMatchType.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboConditionHasAttachmentMatchType.Name = "cboConditionHasAttachmentMatchType"
        Me.cboConditionHasAttachmentMatchType.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboConditionHasAttachmentMatchType.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboConditionHasAttachmentMatchType.Size = New System.Drawing.Size(145, 21)
        Me.cboConditionHasAttachmentMatchType.TabIndex = 32
        Me.cboConditionHasAttachmentMatchType.Text = "Greater than or equal to"
        Me.cboConditionHasAttachmentMatchType.PropBag = resources.GetString("cboConditionHasAttachmentMatchType.PropBag")
        '
        'txtConditionDomainToMatch
        '
        Me.txtConditionDomainToMatch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionDomainToMatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionDomainToMatch.Location = New System.Drawing.Point(486, 187)
        Me.txtConditionDomainToMatch.Name = "txtConditionDomainToMatch"
        Me.txtConditionDomainToMatch.Size = New System.Drawing.Size(250, 18)
        Me.txtConditionDomainToMatch.TabIndex = 31
        Me.txtConditionDomainToMatch.Tag = Nothing
        Me.txtConditionDomainToMatch.TextDetached = True
        '
        'C1SuperLabel1
        '
        Me.C1SuperLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.C1SuperLabel1.ForeColor = System.Drawing.Color.Black
        Me.C1SuperLabel1.Location = New System.Drawing.Point(14, 393)
        Me.C1SuperLabel1.Name = "C1SuperLabel1"
        Me.C1SuperLabel1.Size = New System.Drawing.Size(716, 20)
        Me.C1SuperLabel1.TabIndex = 30
        Me.C1SuperLabel1.Text = "Note: All conditions are ANDed together - to form an OR condition, create a sepa" &
    "rate rule"
        Me.C1SuperLabel1.UseMnemonic = True
        '
        'chkConditionAnySend
        '
        Me.chkConditionAnySend.AutoSize = True
        Me.chkConditionAnySend.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionAnySend.Location = New System.Drawing.Point(13, 349)
        Me.chkConditionAnySend.Name = "chkConditionAnySend"
        Me.chkConditionAnySend.Size = New System.Drawing.Size(103, 17)
        Me.chkConditionAnySend.TabIndex = 29
        Me.chkConditionAnySend.Text = "Act on any send"
        Me.chkConditionAnySend.UseVisualStyleBackColor = False
        '
        'lblConditionHasNumberAttachments
        '
        Me.lblConditionHasNumberAttachments.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblConditionHasNumberAttachments.ForeColor = System.Drawing.Color.Black
        Me.lblConditionHasNumberAttachments.Location = New System.Drawing.Point(312, 324)
        Me.lblConditionHasNumberAttachments.Name = "lblConditionHasNumberAttachments"
        Me.lblConditionHasNumberAttachments.Size = New System.Drawing.Size(227, 20)
        Me.lblConditionHasNumberAttachments.TabIndex = 28
        Me.lblConditionHasNumberAttachments.Text = "attachments"
        Me.lblConditionHasNumberAttachments.UseMnemonic = True
        '
        'txtConditionHasNumberAttachments
        '
        Me.txtConditionHasNumberAttachments.Location = New System.Drawing.Point(255, 325)
        Me.txtConditionHasNumberAttachments.Name = "txtConditionHasNumberAttachments"
        Me.txtConditionHasNumberAttachments.Size = New System.Drawing.Size(33, 18)
        Me.txtConditionHasNumberAttachments.TabIndex = 27
        Me.txtConditionHasNumberAttachments.Tag = Nothing
        Me.txtConditionHasNumberAttachments.TextDetached = True
        Me.txtConditionHasNumberAttachments.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'chkConditionHasNumberAttachments
        '
        Me.chkConditionHasNumberAttachments.AutoSize = True
        Me.chkConditionHasNumberAttachments.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionHasNumberAttachments.Location = New System.Drawing.Point(13, 326)
        Me.chkConditionHasNumberAttachments.Name = "chkConditionHasNumberAttachments"
        Me.chkConditionHasNumberAttachments.Size = New System.Drawing.Size(84, 17)
        Me.chkConditionHasNumberAttachments.TabIndex = 26
        Me.chkConditionHasNumberAttachments.Text = "Act if there's"
        Me.chkConditionHasNumberAttachments.UseVisualStyleBackColor = False
        '
        'txtConditionAttachmentNamesContain
        '
        Me.txtConditionAttachmentNamesContain.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionAttachmentNamesContain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionAttachmentNamesContain.Location = New System.Drawing.Point(215, 302)
        Me.txtConditionAttachmentNamesContain.Name = "txtConditionAttachmentNamesContain"
        Me.txtConditionAttachmentNamesContain.Size = New System.Drawing.Size(521, 18)
        Me.txtConditionAttachmentNamesContain.TabIndex = 25
        Me.txtConditionAttachmentNamesContain.Tag = Nothing
        Me.txtConditionAttachmentNamesContain.TextDetached = True
        '
        'chkConditionAttachmentNamesContain
        '
        Me.chkConditionAttachmentNamesContain.AutoSize = True
        Me.chkConditionAttachmentNamesContain.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionAttachmentNamesContain.Location = New System.Drawing.Point(13, 303)
        Me.chkConditionAttachmentNamesContain.Name = "chkConditionAttachmentNamesContain"
        Me.chkConditionAttachmentNamesContain.Size = New System.Drawing.Size(200, 17)
        Me.chkConditionAttachmentNamesContain.TabIndex = 24
        Me.chkConditionAttachmentNamesContain.Text = "Act if the Attachment names contain:"
        Me.chkConditionAttachmentNamesContain.UseVisualStyleBackColor = False
        '
        'lblConditionAttachmentBodiesContain
        '
        Me.lblConditionAttachmentBodiesContain.Location = New System.Drawing.Point(474, 278)
        Me.lblConditionAttachmentBodiesContain.Name = "lblConditionAttachmentBodiesContain"
        Me.lblConditionAttachmentBodiesContain.Size = New System.Drawing.Size(279, 20)
        Me.lblConditionAttachmentBodiesContain.TabIndex = 23
        Me.lblConditionAttachmentBodiesContain.Text = "Note: Applies to text only; images are not searched"
        Me.lblConditionAttachmentBodiesContain.UseMnemonic = True
        '
        'txtConditionAttachmentBodiesContain
        '
        Me.txtConditionAttachmentBodiesContain.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionAttachmentBodiesContain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionAttachmentBodiesContain.Location = New System.Drawing.Point(216, 279)
        Me.txtConditionAttachmentBodiesContain.Name = "txtConditionAttachmentBodiesContain"
        Me.txtConditionAttachmentBodiesContain.Size = New System.Drawing.Size(252, 18)
        Me.txtConditionAttachmentBodiesContain.TabIndex = 22
        Me.txtConditionAttachmentBodiesContain.Tag = Nothing
        Me.txtConditionAttachmentBodiesContain.TextDetached = True
        '
        'chkConditionAttachmentBodiesContain
        '
        Me.chkConditionAttachmentBodiesContain.AutoSize = True
        Me.chkConditionAttachmentBodiesContain.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionAttachmentBodiesContain.Location = New System.Drawing.Point(13, 280)
        Me.chkConditionAttachmentBodiesContain.Name = "chkConditionAttachmentBodiesContain"
        Me.chkConditionAttachmentBodiesContain.Size = New System.Drawing.Size(200, 17)
        Me.chkConditionAttachmentBodiesContain.TabIndex = 21
        Me.chkConditionAttachmentBodiesContain.Text = "Act if the Attachment bodies contain:"
        Me.chkConditionAttachmentBodiesContain.UseVisualStyleBackColor = False
        '
        'txtConditionBodyContains
        '
        Me.txtConditionBodyContains.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionBodyContains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionBodyContains.Location = New System.Drawing.Point(212, 256)
        Me.txtConditionBodyContains.Name = "txtConditionBodyContains"
        Me.txtConditionBodyContains.Size = New System.Drawing.Size(524, 18)
        Me.txtConditionBodyContains.TabIndex = 20
        Me.txtConditionBodyContains.Tag = Nothing
        Me.txtConditionBodyContains.TextDetached = True
        '
        'chkConditionBodyContains
        '
        Me.chkConditionBodyContains.AutoSize = True
        Me.chkConditionBodyContains.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionBodyContains.Location = New System.Drawing.Point(13, 257)
        Me.chkConditionBodyContains.Name = "chkConditionBodyContains"
        Me.chkConditionBodyContains.Size = New System.Drawing.Size(98, 17)
        Me.chkConditionBodyContains.TabIndex = 19
        Me.chkConditionBodyContains.Text = "Act if the Body "
        Me.chkConditionBodyContains.UseVisualStyleBackColor = False
        '
        'txtConditionSubjectContains
        '
        Me.txtConditionSubjectContains.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionSubjectContains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionSubjectContains.Location = New System.Drawing.Point(223, 233)
        Me.txtConditionSubjectContains.Name = "txtConditionSubjectContains"
        Me.txtConditionSubjectContains.Size = New System.Drawing.Size(513, 18)
        Me.txtConditionSubjectContains.TabIndex = 18
        Me.txtConditionSubjectContains.Tag = Nothing
        Me.txtConditionSubjectContains.TextDetached = True
        '
        'chkConditionSubjectContains
        '
        Me.chkConditionSubjectContains.AutoSize = True
        Me.chkConditionSubjectContains.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionSubjectContains.Location = New System.Drawing.Point(13, 234)
        Me.chkConditionSubjectContains.Name = "chkConditionSubjectContains"
        Me.chkConditionSubjectContains.Size = New System.Drawing.Size(107, 17)
        Me.chkConditionSubjectContains.TabIndex = 17
        Me.chkConditionSubjectContains.Text = "Act if the Subject"
        Me.chkConditionSubjectContains.UseVisualStyleBackColor = False
        '
        'txtConditionFromAddressContains
        '
        Me.txtConditionFromAddressContains.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionFromAddressContains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionFromAddressContains.Location = New System.Drawing.Point(193, 210)
        Me.txtConditionFromAddressContains.Name = "txtConditionFromAddressContains"
        Me.txtConditionFromAddressContains.Size = New System.Drawing.Size(543, 18)
        Me.txtConditionFromAddressContains.TabIndex = 16
        Me.txtConditionFromAddressContains.Tag = Nothing
        Me.txtConditionFromAddressContains.TextDetached = True
        '
        'chkConditionFromAddressContains
        '
        Me.chkConditionFromAddressContains.AutoSize = True
        Me.chkConditionFromAddressContains.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionFromAddressContains.Location = New System.Drawing.Point(13, 211)
        Me.chkConditionFromAddressContains.Name = "chkConditionFromAddressContains"
        Me.chkConditionFromAddressContains.Size = New System.Drawing.Size(180, 17)
        Me.chkConditionFromAddressContains.TabIndex = 15
        Me.chkConditionFromAddressContains.Text = "Act if the From address contains:"
        Me.chkConditionFromAddressContains.UseVisualStyleBackColor = False
        '
        'chkConditionDomainMatching
        '
        Me.chkConditionDomainMatching.AutoSize = True
        Me.chkConditionDomainMatching.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionDomainMatching.Location = New System.Drawing.Point(13, 188)
        Me.chkConditionDomainMatching.Name = "chkConditionDomainMatching"
        Me.chkConditionDomainMatching.Size = New System.Drawing.Size(472, 17)
        Me.chkConditionDomainMatching.TabIndex = 14
        Me.chkConditionDomainMatching.Text = "Act if the From address domain does not match the To address domains; My domains " &
    "to match:"
        Me.chkConditionDomainMatching.UseVisualStyleBackColor = False
        '
        'txtConditionSendingToDistributionLists
        '
        Me.txtConditionSendingToDistributionLists.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionSendingToDistributionLists.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionSendingToDistributionLists.Location = New System.Drawing.Point(254, 164)
        Me.txtConditionSendingToDistributionLists.Name = "txtConditionSendingToDistributionLists"
        Me.txtConditionSendingToDistributionLists.Size = New System.Drawing.Size(482, 18)
        Me.txtConditionSendingToDistributionLists.TabIndex = 13
        Me.txtConditionSendingToDistributionLists.Tag = Nothing
        Me.txtConditionSendingToDistributionLists.TextDetached = True
        '
        'chkConditionSendingToDistributionLists
        '
        Me.chkConditionSendingToDistributionLists.AutoSize = True
        Me.chkConditionSendingToDistributionLists.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionSendingToDistributionLists.Location = New System.Drawing.Point(13, 165)
        Me.chkConditionSendingToDistributionLists.Name = "chkConditionSendingToDistributionLists"
        Me.chkConditionSendingToDistributionLists.Size = New System.Drawing.Size(239, 17)
        Me.chkConditionSendingToDistributionLists.TabIndex = 12
        Me.chkConditionSendingToDistributionLists.Text = "Act if sending to any of these distribution lists:"
        Me.chkConditionSendingToDistributionLists.UseVisualStyleBackColor = False
        '
        'chkConditionSeparateDLsWanted
        '
        Me.chkConditionSeparateDLsWanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionSeparateDLsWanted.ForeColor = System.Drawing.Color.Black
        Me.chkConditionSeparateDLsWanted.Location = New System.Drawing.Point(38, 134)
        Me.chkConditionSeparateDLsWanted.Name = "chkConditionSeparateDLsWanted"
        Me.chkConditionSeparateDLsWanted.Size = New System.Drawing.Size(678, 21)
        Me.chkConditionSeparateDLsWanted.TabIndex = 10
        Me.chkConditionSeparateDLsWanted.Text = "Separate distribution lists into individual recipients when checking the number o" &
    "f recipients"
        Me.chkConditionSeparateDLsWanted.UseVisualStyleBackColor = False
        '
        'lblConditionNumberOfRecipientsWanted
        '
        Me.lblConditionNumberOfRecipientsWanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblConditionNumberOfRecipientsWanted.ForeColor = System.Drawing.Color.Black
        Me.lblConditionNumberOfRecipientsWanted.Location = New System.Drawing.Point(156, 113)
        Me.lblConditionNumberOfRecipientsWanted.Name = "lblConditionNumberOfRecipientsWanted"
        Me.lblConditionNumberOfRecipientsWanted.Size = New System.Drawing.Size(227, 20)
        Me.lblConditionNumberOfRecipientsWanted.TabIndex = 11
        Me.lblConditionNumberOfRecipientsWanted.Text = "or more recipients"
        Me.lblConditionNumberOfRecipientsWanted.UseMnemonic = True
        '
        'txtConditionNumberOfRecipients
        '
        Me.txtConditionNumberOfRecipients.Location = New System.Drawing.Point(117, 113)
        Me.txtConditionNumberOfRecipients.Name = "txtConditionNumberOfRecipients"
        Me.txtConditionNumberOfRecipients.Size = New System.Drawing.Size(36, 18)
        Me.txtConditionNumberOfRecipients.TabIndex = 9
        Me.txtConditionNumberOfRecipients.Tag = Nothing
        Me.txtConditionNumberOfRecipients.TextDetached = True
        Me.txtConditionNumberOfRecipients.VisualStyle = C1.Win.C1Input.VisualStyle.System
        '
        'chkConditionNumberOfRecipients
        '
        Me.chkConditionNumberOfRecipients.AutoSize = True
        Me.chkConditionNumberOfRecipients.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionNumberOfRecipients.Location = New System.Drawing.Point(13, 115)
        Me.chkConditionNumberOfRecipients.Name = "chkConditionNumberOfRecipients"
        Me.chkConditionNumberOfRecipients.Size = New System.Drawing.Size(102, 17)
        Me.chkConditionNumberOfRecipients.TabIndex = 8
        Me.chkConditionNumberOfRecipients.Text = "Act if sending to"
        Me.chkConditionNumberOfRecipients.UseVisualStyleBackColor = False
        '
        'txtConditionUserDomains
        '
        Me.txtConditionUserDomains.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionUserDomains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionUserDomains.Location = New System.Drawing.Point(330, 91)
        Me.txtConditionUserDomains.Name = "txtConditionUserDomains"
        Me.txtConditionUserDomains.Size = New System.Drawing.Size(406, 18)
        Me.txtConditionUserDomains.TabIndex = 6
        Me.txtConditionUserDomains.Tag = Nothing
        Me.txtConditionUserDomains.TextDetached = True
        '
        'chkConditionSendingToMoreThanOneExternalDomain
        '
        Me.chkConditionSendingToMoreThanOneExternalDomain.AutoSize = True
        Me.chkConditionSendingToMoreThanOneExternalDomain.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionSendingToMoreThanOneExternalDomain.Location = New System.Drawing.Point(13, 92)
        Me.chkConditionSendingToMoreThanOneExternalDomain.Name = "chkConditionSendingToMoreThanOneExternalDomain"
        Me.chkConditionSendingToMoreThanOneExternalDomain.Size = New System.Drawing.Size(315, 17)
        Me.chkConditionSendingToMoreThanOneExternalDomain.TabIndex = 5
        Me.chkConditionSendingToMoreThanOneExternalDomain.Text = "Act if sending to more than one external domain; My domains:"
        Me.chkConditionSendingToMoreThanOneExternalDomain.UseVisualStyleBackColor = False
        '
        'txtConditionNotHavingDomains
        '
        Me.txtConditionNotHavingDomains.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionNotHavingDomains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionNotHavingDomains.Location = New System.Drawing.Point(395, 68)
        Me.txtConditionNotHavingDomains.Name = "txtConditionNotHavingDomains"
        Me.txtConditionNotHavingDomains.Size = New System.Drawing.Size(341, 18)
        Me.txtConditionNotHavingDomains.TabIndex = 4
        Me.txtConditionNotHavingDomains.Tag = Nothing
        Me.txtConditionNotHavingDomains.TextDetached = True
        '
        'chkConditionNotHavingDomains
        '
        Me.chkConditionNotHavingDomains.AutoSize = True
        Me.chkConditionNotHavingDomains.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionNotHavingDomains.Location = New System.Drawing.Point(13, 69)
        Me.chkConditionNotHavingDomains.Name = "chkConditionNotHavingDomains"
        Me.chkConditionNotHavingDomains.Size = New System.Drawing.Size(377, 17)
        Me.chkConditionNotHavingDomains.TabIndex = 3
        Me.chkConditionNotHavingDomains.Text = "Act if sending to any recipients not having these email addresses/domains:"
        Me.chkConditionNotHavingDomains.UseVisualStyleBackColor = False
        '
        'txtConditionHavingDomains
        '
        Me.txtConditionHavingDomains.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtConditionHavingDomains.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConditionHavingDomains.Location = New System.Drawing.Point(374, 45)
        Me.txtConditionHavingDomains.Name = "txtConditionHavingDomains"
        Me.txtConditionHavingDomains.Size = New System.Drawing.Size(362, 18)
        Me.txtConditionHavingDomains.TabIndex = 2
        Me.txtConditionHavingDomains.Tag = Nothing
        Me.txtConditionHavingDomains.TextDetached = True
        '
        'lblConditionInstructions
        '
        Me.lblConditionInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblConditionInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditionInstructions.Location = New System.Drawing.Point(12, 7)
        Me.lblConditionInstructions.Name = "lblConditionInstructions"
        Me.lblConditionInstructions.Size = New System.Drawing.Size(724, 35)
        Me.lblConditionInstructions.TabIndex = 1
        Me.lblConditionInstructions.Text = "Choose the conditions that will cause the add-in to perform actions on the email" &
    ":"
        Me.lblConditionInstructions.UseMnemonic = True
        '
        'chkConditionHavingDomains
        '
        Me.chkConditionHavingDomains.AutoSize = True
        Me.chkConditionHavingDomains.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkConditionHavingDomains.Location = New System.Drawing.Point(13, 46)
        Me.chkConditionHavingDomains.Name = "chkConditionHavingDomains"
        Me.chkConditionHavingDomains.Size = New System.Drawing.Size(359, 17)
        Me.chkConditionHavingDomains.TabIndex = 0
        Me.chkConditionHavingDomains.Text = "Act if sending to any recipients having these email addresses/domains:"
        Me.chkConditionHavingDomains.UseVisualStyleBackColor = False
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.C1SuperLabel4)
        Me.C1DockingTabPage2.Controls.Add(Me.btnActionCCBCCSelect)
        Me.C1DockingTabPage2.Controls.Add(Me.cboActionCCBCC)
        Me.C1DockingTabPage2.Controls.Add(Me.lblActionCCBCC)
        Me.C1DockingTabPage2.Controls.Add(Me.txtActionCCBCCRecipients)
        Me.C1DockingTabPage2.Controls.Add(Me.chkActionCCBCCWanted)
        Me.C1DockingTabPage2.Controls.Add(Me.cboActionAddTextToSubjectStyle)
        Me.C1DockingTabPage2.Controls.Add(Me.lblActionAddTextToSubject)
        Me.C1DockingTabPage2.Controls.Add(Me.txtActionAddTextToSubject)
        Me.C1DockingTabPage2.Controls.Add(Me.chkActionStopMessageWanted)
        Me.C1DockingTabPage2.Controls.Add(Me.lblActionAddTextToBody)
        Me.C1DockingTabPage2.Controls.Add(Me.cboActionAddTextToBodyStyle)
        Me.C1DockingTabPage2.Controls.Add(Me.txtActionAddTextToBody)
        Me.C1DockingTabPage2.Controls.Add(Me.chkActionAddTextToBody)
        Me.C1DockingTabPage2.Controls.Add(Me.chkActionAddTextToSubject)
        Me.C1DockingTabPage2.Controls.Add(Me.grpActionsDisplayPromptCustomizations)
        Me.C1DockingTabPage2.Controls.Add(Me.lblActionDisplayWarningPrompt)
        Me.C1DockingTabPage2.Controls.Add(Me.cboActionDisplayStyleWanted)
        Me.C1DockingTabPage2.Controls.Add(Me.lblActionsInstructions)
        Me.C1DockingTabPage2.Controls.Add(Me.chkActionDisplayPromptWanted)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(758, 507)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "&Actions"
        '
        'C1SuperLabel4
        '
        Me.C1SuperLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.C1SuperLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1SuperLabel4.Location = New System.Drawing.Point(306, 477)
        Me.C1SuperLabel4.Name = "C1SuperLabel4"
        Me.C1SuperLabel4.Size = New System.Drawing.Size(215, 20)
        Me.C1SuperLabel4.TabIndex = 26
        Me.C1SuperLabel4.Text = "(Note: This field accepts HTML markup)"
        Me.C1SuperLabel4.UseMnemonic = True
        '
        'btnActionCCBCCSelect
        '
        Me.btnActionCCBCCSelect.Location = New System.Drawing.Point(639, 331)
        Me.btnActionCCBCCSelect.Name = "btnActionCCBCCSelect"
        Me.btnActionCCBCCSelect.Size = New System.Drawing.Size(106, 24)
        Me.btnActionCCBCCSelect.TabIndex = 25
        Me.btnActionCCBCCSelect.Text = "&Select..."
        Me.btnActionCCBCCSelect.UseVisualStyleBackColor = True
        Me.btnActionCCBCCSelect.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.btnActionCCBCCSelect.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'cboActionCCBCC
        '
        Me.cboActionCCBCC.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionCCBCC.Caption = ""
        Me.cboActionCCBCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionCCBCC.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionCCBCC.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionCCBCC.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionCCBCC.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionCCBCC.Images.Add(CType(resources.GetObject("cboActionCCBCC.Images"), System.Drawing.Image))
        Me.cboActionCCBCC.Location = New System.Drawing.Point(29, 333)
        Me.cboActionCCBCC.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionCCBCC.MaxDropDownItems = CType(5, Short)
        Me.cboActionCCBCC.MaxLength = 32767
        Me.cboActionCCBCC.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionCCBCC.Name = "cboActionCCBCC"
        Me.cboActionCCBCC.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionCCBCC.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionCCBCC.Size = New System.Drawing.Size(63, 21)
        Me.cboActionCCBCC.TabIndex = 24
        Me.cboActionCCBCC.Text = "BCC"
        Me.cboActionCCBCC.PropBag = resources.GetString("cboActionCCBCC.PropBag")
        '
        'lblActionCCBCC
        '
        Me.lblActionCCBCC.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionCCBCC.Location = New System.Drawing.Point(97, 333)
        Me.lblActionCCBCC.Name = "lblActionCCBCC"
        Me.lblActionCCBCC.Size = New System.Drawing.Size(94, 21)
        Me.lblActionCCBCC.TabIndex = 23
        Me.lblActionCCBCC.Text = "these recipients:"
        Me.lblActionCCBCC.UseMnemonic = True
        '
        'txtActionCCBCCRecipients
        '
        Me.txtActionCCBCCRecipients.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionCCBCCRecipients.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionCCBCCRecipients.Location = New System.Drawing.Point(194, 334)
        Me.txtActionCCBCCRecipients.Name = "txtActionCCBCCRecipients"
        Me.txtActionCCBCCRecipients.Size = New System.Drawing.Size(435, 18)
        Me.txtActionCCBCCRecipients.TabIndex = 22
        Me.txtActionCCBCCRecipients.Tag = Nothing
        Me.txtActionCCBCCRecipients.TextDetached = True
        '
        'chkActionCCBCCWanted
        '
        Me.chkActionCCBCCWanted.AutoSize = True
        Me.chkActionCCBCCWanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkActionCCBCCWanted.Location = New System.Drawing.Point(11, 336)
        Me.chkActionCCBCCWanted.Name = "chkActionCCBCCWanted"
        Me.chkActionCCBCCWanted.Size = New System.Drawing.Size(15, 14)
        Me.chkActionCCBCCWanted.TabIndex = 21
        Me.chkActionCCBCCWanted.UseVisualStyleBackColor = False
        '
        'cboActionAddTextToSubjectStyle
        '
        Me.cboActionAddTextToSubjectStyle.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionAddTextToSubjectStyle.Caption = ""
        Me.cboActionAddTextToSubjectStyle.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionAddTextToSubjectStyle.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionAddTextToSubjectStyle.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionAddTextToSubjectStyle.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionAddTextToSubjectStyle.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionAddTextToSubjectStyle.Images.Add(CType(resources.GetObject("cboActionAddTextToSubjectStyle.Images"), System.Drawing.Image))
        Me.cboActionAddTextToSubjectStyle.Location = New System.Drawing.Point(29, 363)
        Me.cboActionAddTextToSubjectStyle.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionAddTextToSubjectStyle.MaxDropDownItems = CType(5, Short)
        Me.cboActionAddTextToSubjectStyle.MaxLength = 32767
        Me.cboActionAddTextToSubjectStyle.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionAddTextToSubjectStyle.Name = "cboActionAddTextToSubjectStyle"
        Me.cboActionAddTextToSubjectStyle.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionAddTextToSubjectStyle.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionAddTextToSubjectStyle.Size = New System.Drawing.Size(63, 21)
        Me.cboActionAddTextToSubjectStyle.TabIndex = 20
        Me.cboActionAddTextToSubjectStyle.Text = "Prepend"
        Me.cboActionAddTextToSubjectStyle.PropBag = resources.GetString("cboActionAddTextToSubjectStyle.PropBag")
        '
        'lblActionAddTextToSubject
        '
        Me.lblActionAddTextToSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionAddTextToSubject.Location = New System.Drawing.Point(97, 363)
        Me.lblActionAddTextToSubject.Name = "lblActionAddTextToSubject"
        Me.lblActionAddTextToSubject.Size = New System.Drawing.Size(120, 21)
        Me.lblActionAddTextToSubject.TabIndex = 19
        Me.lblActionAddTextToSubject.Text = "this text to the Subject:"
        Me.lblActionAddTextToSubject.UseMnemonic = True
        '
        'txtActionAddTextToSubject
        '
        Me.txtActionAddTextToSubject.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionAddTextToSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionAddTextToSubject.Location = New System.Drawing.Point(221, 364)
        Me.txtActionAddTextToSubject.Name = "txtActionAddTextToSubject"
        Me.txtActionAddTextToSubject.Size = New System.Drawing.Size(524, 18)
        Me.txtActionAddTextToSubject.TabIndex = 18
        Me.txtActionAddTextToSubject.Tag = Nothing
        Me.txtActionAddTextToSubject.TextDetached = True
        '
        'chkActionStopMessageWanted
        '
        Me.chkActionStopMessageWanted.AutoSize = True
        Me.chkActionStopMessageWanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkActionStopMessageWanted.Location = New System.Drawing.Point(11, 487)
        Me.chkActionStopMessageWanted.Name = "chkActionStopMessageWanted"
        Me.chkActionStopMessageWanted.Size = New System.Drawing.Size(198, 17)
        Me.chkActionStopMessageWanted.TabIndex = 17
        Me.chkActionStopMessageWanted.Text = "Do not allow the message to be sent"
        Me.chkActionStopMessageWanted.UseVisualStyleBackColor = False
        '
        'lblActionAddTextToBody
        '
        Me.lblActionAddTextToBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionAddTextToBody.Location = New System.Drawing.Point(210, 389)
        Me.lblActionAddTextToBody.Name = "lblActionAddTextToBody"
        Me.lblActionAddTextToBody.Size = New System.Drawing.Size(169, 21)
        Me.lblActionAddTextToBody.TabIndex = 16
        Me.lblActionAddTextToBody.Text = "of the email:"
        Me.lblActionAddTextToBody.UseMnemonic = True
        '
        'cboActionAddTextToBodyStyle
        '
        Me.cboActionAddTextToBodyStyle.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionAddTextToBodyStyle.Caption = ""
        Me.cboActionAddTextToBodyStyle.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionAddTextToBodyStyle.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionAddTextToBodyStyle.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionAddTextToBodyStyle.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionAddTextToBodyStyle.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionAddTextToBodyStyle.Images.Add(CType(resources.GetObject("cboActionAddTextToBodyStyle.Images"), System.Drawing.Image))
        Me.cboActionAddTextToBodyStyle.Location = New System.Drawing.Point(128, 389)
        Me.cboActionAddTextToBodyStyle.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionAddTextToBodyStyle.MaxDropDownItems = CType(5, Short)
        Me.cboActionAddTextToBodyStyle.MaxLength = 32767
        Me.cboActionAddTextToBodyStyle.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionAddTextToBodyStyle.Name = "cboActionAddTextToBodyStyle"
        Me.cboActionAddTextToBodyStyle.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionAddTextToBodyStyle.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionAddTextToBodyStyle.Size = New System.Drawing.Size(80, 21)
        Me.cboActionAddTextToBodyStyle.TabIndex = 15
        Me.cboActionAddTextToBodyStyle.Text = "Bottom"
        Me.cboActionAddTextToBodyStyle.PropBag = resources.GetString("cboActionAddTextToBodyStyle.PropBag")
        '
        'txtActionAddTextToBody
        '
        Me.txtActionAddTextToBody.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionAddTextToBody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionAddTextToBody.Location = New System.Drawing.Point(41, 416)
        Me.txtActionAddTextToBody.Multiline = True
        Me.txtActionAddTextToBody.Name = "txtActionAddTextToBody"
        Me.txtActionAddTextToBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtActionAddTextToBody.Size = New System.Drawing.Size(705, 61)
        Me.txtActionAddTextToBody.TabIndex = 14
        Me.txtActionAddTextToBody.Tag = Nothing
        Me.txtActionAddTextToBody.TextDetached = True
        '
        'chkActionAddTextToBody
        '
        Me.chkActionAddTextToBody.AutoSize = True
        Me.chkActionAddTextToBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkActionAddTextToBody.Location = New System.Drawing.Point(11, 391)
        Me.chkActionAddTextToBody.Name = "chkActionAddTextToBody"
        Me.chkActionAddTextToBody.Size = New System.Drawing.Size(114, 17)
        Me.chkActionAddTextToBody.TabIndex = 13
        Me.chkActionAddTextToBody.Text = "Add this text to the"
        Me.chkActionAddTextToBody.UseVisualStyleBackColor = False
        '
        'chkActionAddTextToSubject
        '
        Me.chkActionAddTextToSubject.AutoSize = True
        Me.chkActionAddTextToSubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkActionAddTextToSubject.Location = New System.Drawing.Point(11, 366)
        Me.chkActionAddTextToSubject.Name = "chkActionAddTextToSubject"
        Me.chkActionAddTextToSubject.Size = New System.Drawing.Size(15, 14)
        Me.chkActionAddTextToSubject.TabIndex = 9
        Me.chkActionAddTextToSubject.UseVisualStyleBackColor = False
        '
        'grpActionsDisplayPromptCustomizations
        '
        Me.grpActionsDisplayPromptCustomizations.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.grpActionsDisplayPromptCustomizations.Controls.Add(Me.dockingTabStyles)
        Me.grpActionsDisplayPromptCustomizations.Location = New System.Drawing.Point(40, 71)
        Me.grpActionsDisplayPromptCustomizations.Name = "grpActionsDisplayPromptCustomizations"
        Me.grpActionsDisplayPromptCustomizations.Size = New System.Drawing.Size(706, 252)
        Me.grpActionsDisplayPromptCustomizations.TabIndex = 8
        Me.grpActionsDisplayPromptCustomizations.TabStop = False
        Me.grpActionsDisplayPromptCustomizations.Text = "Warning Prompt Customizations"
        '
        'dockingTabStyles
        '
        Me.dockingTabStyles.Controls.Add(Me.C1DockingTabPageStandard)
        Me.dockingTabStyles.Controls.Add(Me.C1DockingTabPageSimple)
        Me.dockingTabStyles.Controls.Add(Me.C1DockingTabPageGrid)
        Me.dockingTabStyles.Controls.Add(Me.C1DockingTabPageHTML)
        Me.dockingTabStyles.Controls.Add(Me.C1DockingTabPage1)
        Me.dockingTabStyles.Location = New System.Drawing.Point(7, 23)
        Me.dockingTabStyles.Name = "dockingTabStyles"
        Me.dockingTabStyles.SelectedIndex = 4
        Me.dockingTabStyles.Size = New System.Drawing.Size(692, 222)
        Me.dockingTabStyles.TabIndex = 0
        Me.dockingTabStyles.TabsSpacing = 5
        Me.dockingTabStyles.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        '
        'C1DockingTabPageStandard
        '
        Me.C1DockingTabPageStandard.Controls.Add(Me.lblActionDisplayStandardButtonInstructions)
        Me.C1DockingTabPageStandard.Controls.Add(Me.lblActionStandardSubstitutionInstructions)
        Me.C1DockingTabPageStandard.Controls.Add(Me.lblActionDisplayStandardDefaultButton2)
        Me.C1DockingTabPageStandard.Controls.Add(Me.lblActionDisplayStandardDefaultButton)
        Me.C1DockingTabPageStandard.Controls.Add(Me.cboActionDisplayStandardDefaultButton)
        Me.C1DockingTabPageStandard.Controls.Add(Me.txtActionDisplayStandardMessageToDisplay)
        Me.C1DockingTabPageStandard.Controls.Add(Me.lblActionDisplayStandardMessageToDisplay)
        Me.C1DockingTabPageStandard.Controls.Add(Me.lblActionDisplayStandardButtons)
        Me.C1DockingTabPageStandard.Controls.Add(Me.cboActionDisplayStandardButtons)
        Me.C1DockingTabPageStandard.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPageStandard.Name = "C1DockingTabPageStandard"
        Me.C1DockingTabPageStandard.Size = New System.Drawing.Size(690, 197)
        Me.C1DockingTabPageStandard.TabIndex = 0
        Me.C1DockingTabPageStandard.Text = "&Standard"
        '
        'lblActionDisplayStandardButtonInstructions
        '
        Me.lblActionDisplayStandardButtonInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayStandardButtonInstructions.Location = New System.Drawing.Point(207, 11)
        Me.lblActionDisplayStandardButtonInstructions.Name = "lblActionDisplayStandardButtonInstructions"
        Me.lblActionDisplayStandardButtonInstructions.Size = New System.Drawing.Size(307, 21)
        Me.lblActionDisplayStandardButtonInstructions.TabIndex = 16
        Me.lblActionDisplayStandardButtonInstructions.Text = "Yes/Ok sends, No/Cancel prevents sending the email"
        Me.lblActionDisplayStandardButtonInstructions.UseMnemonic = True
        '
        'lblActionStandardSubstitutionInstructions
        '
        Me.lblActionStandardSubstitutionInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionStandardSubstitutionInstructions.Location = New System.Drawing.Point(12, 146)
        Me.lblActionStandardSubstitutionInstructions.Name = "lblActionStandardSubstitutionInstructions"
        Me.lblActionStandardSubstitutionInstructions.Size = New System.Drawing.Size(675, 47)
        Me.lblActionStandardSubstitutionInstructions.TabIndex = 15
        Me.lblActionStandardSubstitutionInstructions.Text = resources.GetString("lblActionStandardSubstitutionInstructions.Text")
        Me.lblActionStandardSubstitutionInstructions.UseMnemonic = True
        '
        'lblActionDisplayStandardDefaultButton2
        '
        Me.lblActionDisplayStandardDefaultButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayStandardDefaultButton2.Location = New System.Drawing.Point(148, 38)
        Me.lblActionDisplayStandardDefaultButton2.Name = "lblActionDisplayStandardDefaultButton2"
        Me.lblActionDisplayStandardDefaultButton2.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayStandardDefaultButton2.TabIndex = 14
        Me.lblActionDisplayStandardDefaultButton2.Text = "the default button"
        Me.lblActionDisplayStandardDefaultButton2.UseMnemonic = True
        '
        'lblActionDisplayStandardDefaultButton
        '
        Me.lblActionDisplayStandardDefaultButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayStandardDefaultButton.Location = New System.Drawing.Point(12, 39)
        Me.lblActionDisplayStandardDefaultButton.Name = "lblActionDisplayStandardDefaultButton"
        Me.lblActionDisplayStandardDefaultButton.Size = New System.Drawing.Size(75, 21)
        Me.lblActionDisplayStandardDefaultButton.TabIndex = 13
        Me.lblActionDisplayStandardDefaultButton.Text = "Make button"
        Me.lblActionDisplayStandardDefaultButton.UseMnemonic = True
        '
        'cboActionDisplayStandardDefaultButton
        '
        Me.cboActionDisplayStandardDefaultButton.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayStandardDefaultButton.Caption = ""
        Me.cboActionDisplayStandardDefaultButton.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayStandardDefaultButton.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayStandardDefaultButton.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayStandardDefaultButton.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayStandardDefaultButton.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayStandardDefaultButton.Images.Add(CType(resources.GetObject("cboActionDisplayStandardDefaultButton.Images"), System.Drawing.Image))
        Me.cboActionDisplayStandardDefaultButton.Location = New System.Drawing.Point(96, 39)
        Me.cboActionDisplayStandardDefaultButton.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayStandardDefaultButton.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayStandardDefaultButton.MaxLength = 32767
        Me.cboActionDisplayStandardDefaultButton.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayStandardDefaultButton.Name = "cboActionDisplayStandardDefaultButton"
        Me.cboActionDisplayStandardDefaultButton.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayStandardDefaultButton.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayStandardDefaultButton.Size = New System.Drawing.Size(47, 21)
        Me.cboActionDisplayStandardDefaultButton.TabIndex = 12
        Me.cboActionDisplayStandardDefaultButton.Text = "2"
        Me.cboActionDisplayStandardDefaultButton.PropBag = resources.GetString("cboActionDisplayStandardDefaultButton.PropBag")
        '
        'txtActionDisplayStandardMessageToDisplay
        '
        Me.txtActionDisplayStandardMessageToDisplay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionDisplayStandardMessageToDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionDisplayStandardMessageToDisplay.Location = New System.Drawing.Point(116, 67)
        Me.txtActionDisplayStandardMessageToDisplay.Multiline = True
        Me.txtActionDisplayStandardMessageToDisplay.Name = "txtActionDisplayStandardMessageToDisplay"
        Me.txtActionDisplayStandardMessageToDisplay.Size = New System.Drawing.Size(552, 75)
        Me.txtActionDisplayStandardMessageToDisplay.TabIndex = 11
        Me.txtActionDisplayStandardMessageToDisplay.Tag = Nothing
        Me.txtActionDisplayStandardMessageToDisplay.TextDetached = True
        '
        'lblActionDisplayStandardMessageToDisplay
        '
        Me.lblActionDisplayStandardMessageToDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayStandardMessageToDisplay.Location = New System.Drawing.Point(11, 65)
        Me.lblActionDisplayStandardMessageToDisplay.Name = "lblActionDisplayStandardMessageToDisplay"
        Me.lblActionDisplayStandardMessageToDisplay.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayStandardMessageToDisplay.TabIndex = 10
        Me.lblActionDisplayStandardMessageToDisplay.Text = "Message to display:"
        Me.lblActionDisplayStandardMessageToDisplay.UseMnemonic = True
        '
        'lblActionDisplayStandardButtons
        '
        Me.lblActionDisplayStandardButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayStandardButtons.Location = New System.Drawing.Point(11, 11)
        Me.lblActionDisplayStandardButtons.Name = "lblActionDisplayStandardButtons"
        Me.lblActionDisplayStandardButtons.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayStandardButtons.TabIndex = 9
        Me.lblActionDisplayStandardButtons.Text = "Use these buttons:"
        Me.lblActionDisplayStandardButtons.UseMnemonic = True
        '
        'cboActionDisplayStandardButtons
        '
        Me.cboActionDisplayStandardButtons.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayStandardButtons.Caption = ""
        Me.cboActionDisplayStandardButtons.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayStandardButtons.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayStandardButtons.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayStandardButtons.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayStandardButtons.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayStandardButtons.Images.Add(CType(resources.GetObject("cboActionDisplayStandardButtons.Images"), System.Drawing.Image))
        Me.cboActionDisplayStandardButtons.Location = New System.Drawing.Point(115, 11)
        Me.cboActionDisplayStandardButtons.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayStandardButtons.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayStandardButtons.MaxLength = 32767
        Me.cboActionDisplayStandardButtons.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayStandardButtons.Name = "cboActionDisplayStandardButtons"
        Me.cboActionDisplayStandardButtons.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayStandardButtons.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayStandardButtons.Size = New System.Drawing.Size(80, 21)
        Me.cboActionDisplayStandardButtons.TabIndex = 8
        Me.cboActionDisplayStandardButtons.Text = "Yes/No"
        Me.cboActionDisplayStandardButtons.PropBag = resources.GetString("cboActionDisplayStandardButtons.PropBag")
        '
        'C1DockingTabPageSimple
        '
        Me.C1DockingTabPageSimple.Controls.Add(Me.lblActionDisplaySimpleButtonInstructions)
        Me.C1DockingTabPageSimple.Controls.Add(Me.lblActionSimpleSubstitutionInstructions)
        Me.C1DockingTabPageSimple.Controls.Add(Me.lblActionDisplaySimpleDefaultButton2)
        Me.C1DockingTabPageSimple.Controls.Add(Me.lblActionDisplaySimpleDefaultButton)
        Me.C1DockingTabPageSimple.Controls.Add(Me.cboActionDisplaySimpleDefaultButton)
        Me.C1DockingTabPageSimple.Controls.Add(Me.txtActionDisplaySimpleMessageToDisplay)
        Me.C1DockingTabPageSimple.Controls.Add(Me.lblActionDisplaySimpleMessageToDisplay)
        Me.C1DockingTabPageSimple.Controls.Add(Me.lblActionDisplaySimpleButtons)
        Me.C1DockingTabPageSimple.Controls.Add(Me.cboActionDisplaySimpleButtons)
        Me.C1DockingTabPageSimple.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPageSimple.Name = "C1DockingTabPageSimple"
        Me.C1DockingTabPageSimple.Size = New System.Drawing.Size(690, 197)
        Me.C1DockingTabPageSimple.TabIndex = 1
        Me.C1DockingTabPageSimple.Text = "S&imple"
        '
        'lblActionDisplaySimpleButtonInstructions
        '
        Me.lblActionDisplaySimpleButtonInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplaySimpleButtonInstructions.Location = New System.Drawing.Point(206, 11)
        Me.lblActionDisplaySimpleButtonInstructions.Name = "lblActionDisplaySimpleButtonInstructions"
        Me.lblActionDisplaySimpleButtonInstructions.Size = New System.Drawing.Size(307, 21)
        Me.lblActionDisplaySimpleButtonInstructions.TabIndex = 23
        Me.lblActionDisplaySimpleButtonInstructions.Text = "Yes/Ok sends, No/Cancel prevents sending the email"
        Me.lblActionDisplaySimpleButtonInstructions.UseMnemonic = True
        '
        'lblActionSimpleSubstitutionInstructions
        '
        Me.lblActionSimpleSubstitutionInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionSimpleSubstitutionInstructions.Location = New System.Drawing.Point(12, 146)
        Me.lblActionSimpleSubstitutionInstructions.Name = "lblActionSimpleSubstitutionInstructions"
        Me.lblActionSimpleSubstitutionInstructions.Size = New System.Drawing.Size(675, 47)
        Me.lblActionSimpleSubstitutionInstructions.TabIndex = 22
        Me.lblActionSimpleSubstitutionInstructions.Text = resources.GetString("lblActionSimpleSubstitutionInstructions.Text")
        Me.lblActionSimpleSubstitutionInstructions.UseMnemonic = True
        '
        'lblActionDisplaySimpleDefaultButton2
        '
        Me.lblActionDisplaySimpleDefaultButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplaySimpleDefaultButton2.Location = New System.Drawing.Point(148, 38)
        Me.lblActionDisplaySimpleDefaultButton2.Name = "lblActionDisplaySimpleDefaultButton2"
        Me.lblActionDisplaySimpleDefaultButton2.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplaySimpleDefaultButton2.TabIndex = 21
        Me.lblActionDisplaySimpleDefaultButton2.Text = "the default button"
        Me.lblActionDisplaySimpleDefaultButton2.UseMnemonic = True
        '
        'lblActionDisplaySimpleDefaultButton
        '
        Me.lblActionDisplaySimpleDefaultButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplaySimpleDefaultButton.Location = New System.Drawing.Point(12, 39)
        Me.lblActionDisplaySimpleDefaultButton.Name = "lblActionDisplaySimpleDefaultButton"
        Me.lblActionDisplaySimpleDefaultButton.Size = New System.Drawing.Size(74, 21)
        Me.lblActionDisplaySimpleDefaultButton.TabIndex = 20
        Me.lblActionDisplaySimpleDefaultButton.Text = "Make button"
        Me.lblActionDisplaySimpleDefaultButton.UseMnemonic = True
        '
        'cboActionDisplaySimpleDefaultButton
        '
        Me.cboActionDisplaySimpleDefaultButton.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplaySimpleDefaultButton.Caption = ""
        Me.cboActionDisplaySimpleDefaultButton.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplaySimpleDefaultButton.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplaySimpleDefaultButton.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplaySimpleDefaultButton.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplaySimpleDefaultButton.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplaySimpleDefaultButton.Images.Add(CType(resources.GetObject("cboActionDisplaySimpleDefaultButton.Images"), System.Drawing.Image))
        Me.cboActionDisplaySimpleDefaultButton.Location = New System.Drawing.Point(96, 39)
        Me.cboActionDisplaySimpleDefaultButton.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplaySimpleDefaultButton.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplaySimpleDefaultButton.MaxLength = 32767
        Me.cboActionDisplaySimpleDefaultButton.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplaySimpleDefaultButton.Name = "cboActionDisplaySimpleDefaultButton"
        Me.cboActionDisplaySimpleDefaultButton.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplaySimpleDefaultButton.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplaySimpleDefaultButton.Size = New System.Drawing.Size(47, 21)
        Me.cboActionDisplaySimpleDefaultButton.TabIndex = 19
        Me.cboActionDisplaySimpleDefaultButton.Text = "2"
        Me.cboActionDisplaySimpleDefaultButton.PropBag = resources.GetString("cboActionDisplaySimpleDefaultButton.PropBag")
        '
        'txtActionDisplaySimpleMessageToDisplay
        '
        Me.txtActionDisplaySimpleMessageToDisplay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionDisplaySimpleMessageToDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionDisplaySimpleMessageToDisplay.Location = New System.Drawing.Point(112, 67)
        Me.txtActionDisplaySimpleMessageToDisplay.Multiline = True
        Me.txtActionDisplaySimpleMessageToDisplay.Name = "txtActionDisplaySimpleMessageToDisplay"
        Me.txtActionDisplaySimpleMessageToDisplay.Size = New System.Drawing.Size(556, 75)
        Me.txtActionDisplaySimpleMessageToDisplay.TabIndex = 18
        Me.txtActionDisplaySimpleMessageToDisplay.Tag = Nothing
        Me.txtActionDisplaySimpleMessageToDisplay.TextDetached = True
        '
        'lblActionDisplaySimpleMessageToDisplay
        '
        Me.lblActionDisplaySimpleMessageToDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplaySimpleMessageToDisplay.Location = New System.Drawing.Point(11, 65)
        Me.lblActionDisplaySimpleMessageToDisplay.Name = "lblActionDisplaySimpleMessageToDisplay"
        Me.lblActionDisplaySimpleMessageToDisplay.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplaySimpleMessageToDisplay.TabIndex = 17
        Me.lblActionDisplaySimpleMessageToDisplay.Text = "Message to display:"
        Me.lblActionDisplaySimpleMessageToDisplay.UseMnemonic = True
        '
        'lblActionDisplaySimpleButtons
        '
        Me.lblActionDisplaySimpleButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplaySimpleButtons.Location = New System.Drawing.Point(11, 11)
        Me.lblActionDisplaySimpleButtons.Name = "lblActionDisplaySimpleButtons"
        Me.lblActionDisplaySimpleButtons.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplaySimpleButtons.TabIndex = 16
        Me.lblActionDisplaySimpleButtons.Text = "Use these buttons:"
        Me.lblActionDisplaySimpleButtons.UseMnemonic = True
        '
        'cboActionDisplaySimpleButtons
        '
        Me.cboActionDisplaySimpleButtons.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplaySimpleButtons.Caption = ""
        Me.cboActionDisplaySimpleButtons.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplaySimpleButtons.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplaySimpleButtons.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplaySimpleButtons.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplaySimpleButtons.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplaySimpleButtons.Images.Add(CType(resources.GetObject("cboActionDisplaySimpleButtons.Images"), System.Drawing.Image))
        Me.cboActionDisplaySimpleButtons.Location = New System.Drawing.Point(115, 11)
        Me.cboActionDisplaySimpleButtons.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplaySimpleButtons.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplaySimpleButtons.MaxLength = 32767
        Me.cboActionDisplaySimpleButtons.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplaySimpleButtons.Name = "cboActionDisplaySimpleButtons"
        Me.cboActionDisplaySimpleButtons.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplaySimpleButtons.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplaySimpleButtons.Size = New System.Drawing.Size(80, 21)
        Me.cboActionDisplaySimpleButtons.TabIndex = 15
        Me.cboActionDisplaySimpleButtons.Text = "Yes/No"
        Me.cboActionDisplaySimpleButtons.PropBag = resources.GetString("cboActionDisplaySimpleButtons.PropBag")
        '
        'C1DockingTabPageGrid
        '
        Me.C1DockingTabPageGrid.Controls.Add(Me.C1SuperLabel3)
        Me.C1DockingTabPageGrid.Controls.Add(Me.lblActionDisplayGridButtonInstructions)
        Me.C1DockingTabPageGrid.Controls.Add(Me.lblActionDisplayGridDefaultButton2)
        Me.C1DockingTabPageGrid.Controls.Add(Me.lblActionDisplayGridDefaultButton)
        Me.C1DockingTabPageGrid.Controls.Add(Me.cboActionDisplayGridDefaultButton)
        Me.C1DockingTabPageGrid.Controls.Add(Me.txtActionDisplayGridMessageToDisplay)
        Me.C1DockingTabPageGrid.Controls.Add(Me.lblActionDisplayGridMessageToDisplay)
        Me.C1DockingTabPageGrid.Controls.Add(Me.lblActionDisplayGridButtons)
        Me.C1DockingTabPageGrid.Controls.Add(Me.cboActionDisplayGridButtons)
        Me.C1DockingTabPageGrid.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPageGrid.Name = "C1DockingTabPageGrid"
        Me.C1DockingTabPageGrid.Size = New System.Drawing.Size(690, 197)
        Me.C1DockingTabPageGrid.TabIndex = 2
        Me.C1DockingTabPageGrid.Text = "&Grid"
        '
        'C1SuperLabel3
        '
        Me.C1SuperLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.C1SuperLabel3.Location = New System.Drawing.Point(13, 148)
        Me.C1SuperLabel3.Name = "C1SuperLabel3"
        Me.C1SuperLabel3.Size = New System.Drawing.Size(675, 47)
        Me.C1SuperLabel3.TabIndex = 33
        Me.C1SuperLabel3.Text = resources.GetString("C1SuperLabel3.Text")
        Me.C1SuperLabel3.UseMnemonic = True
        '
        'lblActionDisplayGridButtonInstructions
        '
        Me.lblActionDisplayGridButtonInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayGridButtonInstructions.Location = New System.Drawing.Point(207, 11)
        Me.lblActionDisplayGridButtonInstructions.Name = "lblActionDisplayGridButtonInstructions"
        Me.lblActionDisplayGridButtonInstructions.Size = New System.Drawing.Size(307, 21)
        Me.lblActionDisplayGridButtonInstructions.TabIndex = 32
        Me.lblActionDisplayGridButtonInstructions.Text = "Yes/Ok sends, No/Cancel prevents sending the email"
        Me.lblActionDisplayGridButtonInstructions.UseMnemonic = True
        '
        'lblActionDisplayGridDefaultButton2
        '
        Me.lblActionDisplayGridDefaultButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayGridDefaultButton2.Location = New System.Drawing.Point(148, 38)
        Me.lblActionDisplayGridDefaultButton2.Name = "lblActionDisplayGridDefaultButton2"
        Me.lblActionDisplayGridDefaultButton2.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayGridDefaultButton2.TabIndex = 28
        Me.lblActionDisplayGridDefaultButton2.Text = "the default button"
        Me.lblActionDisplayGridDefaultButton2.UseMnemonic = True
        '
        'lblActionDisplayGridDefaultButton
        '
        Me.lblActionDisplayGridDefaultButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayGridDefaultButton.Location = New System.Drawing.Point(12, 39)
        Me.lblActionDisplayGridDefaultButton.Name = "lblActionDisplayGridDefaultButton"
        Me.lblActionDisplayGridDefaultButton.Size = New System.Drawing.Size(83, 21)
        Me.lblActionDisplayGridDefaultButton.TabIndex = 27
        Me.lblActionDisplayGridDefaultButton.Text = "Make button"
        Me.lblActionDisplayGridDefaultButton.UseMnemonic = True
        '
        'cboActionDisplayGridDefaultButton
        '
        Me.cboActionDisplayGridDefaultButton.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayGridDefaultButton.Caption = ""
        Me.cboActionDisplayGridDefaultButton.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayGridDefaultButton.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayGridDefaultButton.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayGridDefaultButton.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayGridDefaultButton.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayGridDefaultButton.Images.Add(CType(resources.GetObject("cboActionDisplayGridDefaultButton.Images"), System.Drawing.Image))
        Me.cboActionDisplayGridDefaultButton.Location = New System.Drawing.Point(96, 39)
        Me.cboActionDisplayGridDefaultButton.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayGridDefaultButton.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayGridDefaultButton.MaxLength = 32767
        Me.cboActionDisplayGridDefaultButton.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayGridDefaultButton.Name = "cboActionDisplayGridDefaultButton"
        Me.cboActionDisplayGridDefaultButton.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayGridDefaultButton.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayGridDefaultButton.Size = New System.Drawing.Size(47, 21)
        Me.cboActionDisplayGridDefaultButton.TabIndex = 26
        Me.cboActionDisplayGridDefaultButton.Text = "2"
        Me.cboActionDisplayGridDefaultButton.PropBag = resources.GetString("cboActionDisplayGridDefaultButton.PropBag")
        '
        'txtActionDisplayGridMessageToDisplay
        '
        Me.txtActionDisplayGridMessageToDisplay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionDisplayGridMessageToDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionDisplayGridMessageToDisplay.Location = New System.Drawing.Point(110, 67)
        Me.txtActionDisplayGridMessageToDisplay.Multiline = True
        Me.txtActionDisplayGridMessageToDisplay.Name = "txtActionDisplayGridMessageToDisplay"
        Me.txtActionDisplayGridMessageToDisplay.Size = New System.Drawing.Size(558, 76)
        Me.txtActionDisplayGridMessageToDisplay.TabIndex = 25
        Me.txtActionDisplayGridMessageToDisplay.Tag = Nothing
        Me.txtActionDisplayGridMessageToDisplay.TextDetached = True
        '
        'lblActionDisplayGridMessageToDisplay
        '
        Me.lblActionDisplayGridMessageToDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayGridMessageToDisplay.Location = New System.Drawing.Point(11, 65)
        Me.lblActionDisplayGridMessageToDisplay.Name = "lblActionDisplayGridMessageToDisplay"
        Me.lblActionDisplayGridMessageToDisplay.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayGridMessageToDisplay.TabIndex = 24
        Me.lblActionDisplayGridMessageToDisplay.Text = "Message to display:"
        Me.lblActionDisplayGridMessageToDisplay.UseMnemonic = True
        '
        'lblActionDisplayGridButtons
        '
        Me.lblActionDisplayGridButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayGridButtons.Location = New System.Drawing.Point(11, 11)
        Me.lblActionDisplayGridButtons.Name = "lblActionDisplayGridButtons"
        Me.lblActionDisplayGridButtons.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayGridButtons.TabIndex = 23
        Me.lblActionDisplayGridButtons.Text = "Use these buttons:"
        Me.lblActionDisplayGridButtons.UseMnemonic = True
        '
        'cboActionDisplayGridButtons
        '
        Me.cboActionDisplayGridButtons.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayGridButtons.Caption = ""
        Me.cboActionDisplayGridButtons.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayGridButtons.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayGridButtons.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayGridButtons.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayGridButtons.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayGridButtons.Images.Add(CType(resources.GetObject("cboActionDisplayGridButtons.Images"), System.Drawing.Image))
        Me.cboActionDisplayGridButtons.Location = New System.Drawing.Point(115, 11)
        Me.cboActionDisplayGridButtons.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayGridButtons.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayGridButtons.MaxLength = 32767
        Me.cboActionDisplayGridButtons.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayGridButtons.Name = "cboActionDisplayGridButtons"
        Me.cboActionDisplayGridButtons.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayGridButtons.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayGridButtons.Size = New System.Drawing.Size(80, 21)
        Me.cboActionDisplayGridButtons.TabIndex = 22
        Me.cboActionDisplayGridButtons.Text = "Yes/No"
        Me.cboActionDisplayGridButtons.PropBag = resources.GetString("cboActionDisplayGridButtons.PropBag")
        '
        'C1DockingTabPageHTML
        '
        Me.C1DockingTabPageHTML.Controls.Add(Me.txtActionDisplayHTMLMessageToDisplay)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionDisplayHTMLMessageToDisplay)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionDisplayHTMLButtonInstructions)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionHTMLSubstitutionInstructions)
        Me.C1DockingTabPageHTML.Controls.Add(Me.cmdActionHTMLChooseFile)
        Me.C1DockingTabPageHTML.Controls.Add(Me.txtActionDisplayHTMLPathToFile)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionDisplayHTMLDefaultButton2)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionDisplayHTMLDefaultButton)
        Me.C1DockingTabPageHTML.Controls.Add(Me.cboActionDisplayHTMLDefaultButton)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionDisplayHTMLPathToFile)
        Me.C1DockingTabPageHTML.Controls.Add(Me.lblActionDisplayHTMLButtons)
        Me.C1DockingTabPageHTML.Controls.Add(Me.cboActionDisplayHTMLButtons)
        Me.C1DockingTabPageHTML.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPageHTML.Name = "C1DockingTabPageHTML"
        Me.C1DockingTabPageHTML.Size = New System.Drawing.Size(690, 197)
        Me.C1DockingTabPageHTML.TabIndex = 3
        Me.C1DockingTabPageHTML.Text = "&HTML"
        '
        'txtActionDisplayHTMLMessageToDisplay
        '
        Me.txtActionDisplayHTMLMessageToDisplay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionDisplayHTMLMessageToDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionDisplayHTMLMessageToDisplay.Location = New System.Drawing.Point(122, 64)
        Me.txtActionDisplayHTMLMessageToDisplay.Multiline = True
        Me.txtActionDisplayHTMLMessageToDisplay.Name = "txtActionDisplayHTMLMessageToDisplay"
        Me.txtActionDisplayHTMLMessageToDisplay.Size = New System.Drawing.Size(552, 38)
        Me.txtActionDisplayHTMLMessageToDisplay.TabIndex = 26
        Me.txtActionDisplayHTMLMessageToDisplay.Tag = Nothing
        Me.txtActionDisplayHTMLMessageToDisplay.TextDetached = True
        '
        'lblActionDisplayHTMLMessageToDisplay
        '
        Me.lblActionDisplayHTMLMessageToDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayHTMLMessageToDisplay.Location = New System.Drawing.Point(12, 63)
        Me.lblActionDisplayHTMLMessageToDisplay.Name = "lblActionDisplayHTMLMessageToDisplay"
        Me.lblActionDisplayHTMLMessageToDisplay.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayHTMLMessageToDisplay.TabIndex = 25
        Me.lblActionDisplayHTMLMessageToDisplay.Text = "Message to display:"
        Me.lblActionDisplayHTMLMessageToDisplay.UseMnemonic = True
        '
        'lblActionDisplayHTMLButtonInstructions
        '
        Me.lblActionDisplayHTMLButtonInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayHTMLButtonInstructions.Location = New System.Drawing.Point(207, 11)
        Me.lblActionDisplayHTMLButtonInstructions.Name = "lblActionDisplayHTMLButtonInstructions"
        Me.lblActionDisplayHTMLButtonInstructions.Size = New System.Drawing.Size(307, 21)
        Me.lblActionDisplayHTMLButtonInstructions.TabIndex = 24
        Me.lblActionDisplayHTMLButtonInstructions.Text = "Yes/Ok sends, No/Cancel prevents sending the email"
        Me.lblActionDisplayHTMLButtonInstructions.UseMnemonic = True
        '
        'lblActionHTMLSubstitutionInstructions
        '
        Me.lblActionHTMLSubstitutionInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionHTMLSubstitutionInstructions.Location = New System.Drawing.Point(5, 144)
        Me.lblActionHTMLSubstitutionInstructions.Name = "lblActionHTMLSubstitutionInstructions"
        Me.lblActionHTMLSubstitutionInstructions.Size = New System.Drawing.Size(682, 47)
        Me.lblActionHTMLSubstitutionInstructions.TabIndex = 23
        Me.lblActionHTMLSubstitutionInstructions.Text = resources.GetString("lblActionHTMLSubstitutionInstructions.Text")
        Me.lblActionHTMLSubstitutionInstructions.UseMnemonic = True
        '
        'cmdActionHTMLChooseFile
        '
        Me.cmdActionHTMLChooseFile.Location = New System.Drawing.Point(559, 120)
        Me.cmdActionHTMLChooseFile.Name = "cmdActionHTMLChooseFile"
        Me.cmdActionHTMLChooseFile.Size = New System.Drawing.Size(119, 24)
        Me.cmdActionHTMLChooseFile.TabIndex = 22
        Me.cmdActionHTMLChooseFile.Text = "Choose &File..."
        Me.cmdActionHTMLChooseFile.UseVisualStyleBackColor = True
        Me.cmdActionHTMLChooseFile.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.cmdActionHTMLChooseFile.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'txtActionDisplayHTMLPathToFile
        '
        Me.txtActionDisplayHTMLPathToFile.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionDisplayHTMLPathToFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionDisplayHTMLPathToFile.Location = New System.Drawing.Point(11, 123)
        Me.txtActionDisplayHTMLPathToFile.Name = "txtActionDisplayHTMLPathToFile"
        Me.txtActionDisplayHTMLPathToFile.Size = New System.Drawing.Size(540, 18)
        Me.txtActionDisplayHTMLPathToFile.TabIndex = 21
        Me.txtActionDisplayHTMLPathToFile.Tag = Nothing
        Me.txtActionDisplayHTMLPathToFile.TextDetached = True
        '
        'lblActionDisplayHTMLDefaultButton2
        '
        Me.lblActionDisplayHTMLDefaultButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayHTMLDefaultButton2.Location = New System.Drawing.Point(139, 38)
        Me.lblActionDisplayHTMLDefaultButton2.Name = "lblActionDisplayHTMLDefaultButton2"
        Me.lblActionDisplayHTMLDefaultButton2.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayHTMLDefaultButton2.TabIndex = 20
        Me.lblActionDisplayHTMLDefaultButton2.Text = "the default button"
        Me.lblActionDisplayHTMLDefaultButton2.UseMnemonic = True
        '
        'lblActionDisplayHTMLDefaultButton
        '
        Me.lblActionDisplayHTMLDefaultButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayHTMLDefaultButton.Location = New System.Drawing.Point(11, 39)
        Me.lblActionDisplayHTMLDefaultButton.Name = "lblActionDisplayHTMLDefaultButton"
        Me.lblActionDisplayHTMLDefaultButton.Size = New System.Drawing.Size(78, 21)
        Me.lblActionDisplayHTMLDefaultButton.TabIndex = 19
        Me.lblActionDisplayHTMLDefaultButton.Text = "Make button"
        Me.lblActionDisplayHTMLDefaultButton.UseMnemonic = True
        '
        'cboActionDisplayHTMLDefaultButton
        '
        Me.cboActionDisplayHTMLDefaultButton.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayHTMLDefaultButton.Caption = ""
        Me.cboActionDisplayHTMLDefaultButton.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayHTMLDefaultButton.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayHTMLDefaultButton.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayHTMLDefaultButton.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayHTMLDefaultButton.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayHTMLDefaultButton.Images.Add(CType(resources.GetObject("cboActionDisplayHTMLDefaultButton.Images"), System.Drawing.Image))
        Me.cboActionDisplayHTMLDefaultButton.Location = New System.Drawing.Point(94, 39)
        Me.cboActionDisplayHTMLDefaultButton.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayHTMLDefaultButton.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayHTMLDefaultButton.MaxLength = 32767
        Me.cboActionDisplayHTMLDefaultButton.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayHTMLDefaultButton.Name = "cboActionDisplayHTMLDefaultButton"
        Me.cboActionDisplayHTMLDefaultButton.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayHTMLDefaultButton.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayHTMLDefaultButton.Size = New System.Drawing.Size(41, 21)
        Me.cboActionDisplayHTMLDefaultButton.TabIndex = 18
        Me.cboActionDisplayHTMLDefaultButton.Text = "2"
        Me.cboActionDisplayHTMLDefaultButton.PropBag = resources.GetString("cboActionDisplayHTMLDefaultButton.PropBag")
        '
        'lblActionDisplayHTMLPathToFile
        '
        Me.lblActionDisplayHTMLPathToFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayHTMLPathToFile.Location = New System.Drawing.Point(11, 103)
        Me.lblActionDisplayHTMLPathToFile.Name = "lblActionDisplayHTMLPathToFile"
        Me.lblActionDisplayHTMLPathToFile.Size = New System.Drawing.Size(149, 21)
        Me.lblActionDisplayHTMLPathToFile.TabIndex = 17
        Me.lblActionDisplayHTMLPathToFile.Text = "Path to HTML display file:"
        Me.lblActionDisplayHTMLPathToFile.UseMnemonic = True
        '
        'lblActionDisplayHTMLButtons
        '
        Me.lblActionDisplayHTMLButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayHTMLButtons.Location = New System.Drawing.Point(11, 11)
        Me.lblActionDisplayHTMLButtons.Name = "lblActionDisplayHTMLButtons"
        Me.lblActionDisplayHTMLButtons.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayHTMLButtons.TabIndex = 16
        Me.lblActionDisplayHTMLButtons.Text = "Use these buttons:"
        Me.lblActionDisplayHTMLButtons.UseMnemonic = True
        '
        'cboActionDisplayHTMLButtons
        '
        Me.cboActionDisplayHTMLButtons.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayHTMLButtons.Caption = ""
        Me.cboActionDisplayHTMLButtons.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayHTMLButtons.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayHTMLButtons.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayHTMLButtons.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayHTMLButtons.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayHTMLButtons.Images.Add(CType(resources.GetObject("cboActionDisplayHTMLButtons.Images"), System.Drawing.Image))
        Me.cboActionDisplayHTMLButtons.Location = New System.Drawing.Point(115, 11)
        Me.cboActionDisplayHTMLButtons.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayHTMLButtons.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayHTMLButtons.MaxLength = 32767
        Me.cboActionDisplayHTMLButtons.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayHTMLButtons.Name = "cboActionDisplayHTMLButtons"
        Me.cboActionDisplayHTMLButtons.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayHTMLButtons.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayHTMLButtons.Size = New System.Drawing.Size(80, 21)
        Me.cboActionDisplayHTMLButtons.TabIndex = 15
        Me.cboActionDisplayHTMLButtons.Text = "Yes/No"
        Me.cboActionDisplayHTMLButtons.PropBag = resources.GetString("cboActionDisplayHTMLButtons.PropBag")
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.C1SuperLabel5)
        Me.C1DockingTabPage1.Controls.Add(Me.lblActionDisplayBasicButtonInstructions)
        Me.C1DockingTabPage1.Controls.Add(Me.lblActionDisplayBasicDefaultButton2)
        Me.C1DockingTabPage1.Controls.Add(Me.lblActionDisplayBasicDefaultButton)
        Me.C1DockingTabPage1.Controls.Add(Me.cboActionDisplayBasicDefaultButton)
        Me.C1DockingTabPage1.Controls.Add(Me.txtActionDisplayBasicMessageToDisplay)
        Me.C1DockingTabPage1.Controls.Add(Me.lblActionDisplayBasicMessageToDisplay)
        Me.C1DockingTabPage1.Controls.Add(Me.lblActionDisplayBasicButtons)
        Me.C1DockingTabPage1.Controls.Add(Me.cboActionDisplayBasicButtons)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(690, 197)
        Me.C1DockingTabPage1.TabIndex = 4
        Me.C1DockingTabPage1.Text = "&Basic"
        '
        'C1SuperLabel5
        '
        Me.C1SuperLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.C1SuperLabel5.Location = New System.Drawing.Point(13, 148)
        Me.C1SuperLabel5.Name = "C1SuperLabel5"
        Me.C1SuperLabel5.Size = New System.Drawing.Size(675, 47)
        Me.C1SuperLabel5.TabIndex = 42
        Me.C1SuperLabel5.Text = resources.GetString("C1SuperLabel5.Text")
        Me.C1SuperLabel5.UseMnemonic = True
        '
        'lblActionDisplayBasicButtonInstructions
        '
        Me.lblActionDisplayBasicButtonInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayBasicButtonInstructions.Location = New System.Drawing.Point(207, 11)
        Me.lblActionDisplayBasicButtonInstructions.Name = "lblActionDisplayBasicButtonInstructions"
        Me.lblActionDisplayBasicButtonInstructions.Size = New System.Drawing.Size(307, 21)
        Me.lblActionDisplayBasicButtonInstructions.TabIndex = 41
        Me.lblActionDisplayBasicButtonInstructions.Text = "Yes/Ok sends, No/Cancel prevents sending the email"
        Me.lblActionDisplayBasicButtonInstructions.UseMnemonic = True
        '
        'lblActionDisplayBasicDefaultButton2
        '
        Me.lblActionDisplayBasicDefaultButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayBasicDefaultButton2.Location = New System.Drawing.Point(148, 38)
        Me.lblActionDisplayBasicDefaultButton2.Name = "lblActionDisplayBasicDefaultButton2"
        Me.lblActionDisplayBasicDefaultButton2.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayBasicDefaultButton2.TabIndex = 40
        Me.lblActionDisplayBasicDefaultButton2.Text = "the default button"
        Me.lblActionDisplayBasicDefaultButton2.UseMnemonic = True
        '
        'lblActionDisplayBasicDefaultButton
        '
        Me.lblActionDisplayBasicDefaultButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayBasicDefaultButton.Location = New System.Drawing.Point(12, 39)
        Me.lblActionDisplayBasicDefaultButton.Name = "lblActionDisplayBasicDefaultButton"
        Me.lblActionDisplayBasicDefaultButton.Size = New System.Drawing.Size(83, 21)
        Me.lblActionDisplayBasicDefaultButton.TabIndex = 39
        Me.lblActionDisplayBasicDefaultButton.Text = "Make button"
        Me.lblActionDisplayBasicDefaultButton.UseMnemonic = True
        '
        'cboActionDisplayBasicDefaultButton
        '
        Me.cboActionDisplayBasicDefaultButton.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayBasicDefaultButton.Caption = ""
        Me.cboActionDisplayBasicDefaultButton.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayBasicDefaultButton.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayBasicDefaultButton.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayBasicDefaultButton.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayBasicDefaultButton.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayBasicDefaultButton.Images.Add(CType(resources.GetObject("cboActionDisplayBasicDefaultButton.Images"), System.Drawing.Image))
        Me.cboActionDisplayBasicDefaultButton.Location = New System.Drawing.Point(96, 39)
        Me.cboActionDisplayBasicDefaultButton.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayBasicDefaultButton.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayBasicDefaultButton.MaxLength = 32767
        Me.cboActionDisplayBasicDefaultButton.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayBasicDefaultButton.Name = "cboActionDisplayBasicDefaultButton"
        Me.cboActionDisplayBasicDefaultButton.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayBasicDefaultButton.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayBasicDefaultButton.Size = New System.Drawing.Size(47, 21)
        Me.cboActionDisplayBasicDefaultButton.TabIndex = 38
        Me.cboActionDisplayBasicDefaultButton.Text = "2"
        Me.cboActionDisplayBasicDefaultButton.PropBag = resources.GetString("cboActionDisplayBasicDefaultButton.PropBag")
        '
        'txtActionDisplayBasicMessageToDisplay
        '
        Me.txtActionDisplayBasicMessageToDisplay.AcceptsReturn = True
        Me.txtActionDisplayBasicMessageToDisplay.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.txtActionDisplayBasicMessageToDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtActionDisplayBasicMessageToDisplay.Location = New System.Drawing.Point(109, 67)
        Me.txtActionDisplayBasicMessageToDisplay.Multiline = True
        Me.txtActionDisplayBasicMessageToDisplay.Name = "txtActionDisplayBasicMessageToDisplay"
        Me.txtActionDisplayBasicMessageToDisplay.Size = New System.Drawing.Size(558, 76)
        Me.txtActionDisplayBasicMessageToDisplay.TabIndex = 37
        Me.txtActionDisplayBasicMessageToDisplay.Tag = Nothing
        Me.txtActionDisplayBasicMessageToDisplay.TextDetached = True
        '
        'lblActionDisplayBasicMessageToDisplay
        '
        Me.lblActionDisplayBasicMessageToDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayBasicMessageToDisplay.Location = New System.Drawing.Point(11, 65)
        Me.lblActionDisplayBasicMessageToDisplay.Name = "lblActionDisplayBasicMessageToDisplay"
        Me.lblActionDisplayBasicMessageToDisplay.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayBasicMessageToDisplay.TabIndex = 36
        Me.lblActionDisplayBasicMessageToDisplay.Text = "Message to display:"
        Me.lblActionDisplayBasicMessageToDisplay.UseMnemonic = True
        '
        'lblActionDisplayBasicButtons
        '
        Me.lblActionDisplayBasicButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayBasicButtons.Location = New System.Drawing.Point(11, 11)
        Me.lblActionDisplayBasicButtons.Name = "lblActionDisplayBasicButtons"
        Me.lblActionDisplayBasicButtons.Size = New System.Drawing.Size(101, 21)
        Me.lblActionDisplayBasicButtons.TabIndex = 35
        Me.lblActionDisplayBasicButtons.Text = "Use these buttons:"
        Me.lblActionDisplayBasicButtons.UseMnemonic = True
        '
        'cboActionDisplayBasicButtons
        '
        Me.cboActionDisplayBasicButtons.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayBasicButtons.Caption = ""
        Me.cboActionDisplayBasicButtons.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayBasicButtons.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayBasicButtons.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayBasicButtons.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayBasicButtons.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayBasicButtons.Images.Add(CType(resources.GetObject("cboActionDisplayBasicButtons.Images"), System.Drawing.Image))
        Me.cboActionDisplayBasicButtons.Location = New System.Drawing.Point(115, 11)
        Me.cboActionDisplayBasicButtons.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayBasicButtons.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayBasicButtons.MaxLength = 32767
        Me.cboActionDisplayBasicButtons.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayBasicButtons.Name = "cboActionDisplayBasicButtons"
        Me.cboActionDisplayBasicButtons.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayBasicButtons.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayBasicButtons.Size = New System.Drawing.Size(80, 21)
        Me.cboActionDisplayBasicButtons.TabIndex = 34
        Me.cboActionDisplayBasicButtons.Text = "Yes/No"
        Me.cboActionDisplayBasicButtons.PropBag = resources.GetString("cboActionDisplayBasicButtons.PropBag")
        '
        'lblActionDisplayWarningPrompt
        '
        Me.lblActionDisplayWarningPrompt.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionDisplayWarningPrompt.Location = New System.Drawing.Point(164, 46)
        Me.lblActionDisplayWarningPrompt.Name = "lblActionDisplayWarningPrompt"
        Me.lblActionDisplayWarningPrompt.Size = New System.Drawing.Size(169, 21)
        Me.lblActionDisplayWarningPrompt.TabIndex = 7
        Me.lblActionDisplayWarningPrompt.Text = "warning prompt"
        Me.lblActionDisplayWarningPrompt.UseMnemonic = True
        '
        'cboActionDisplayStyleWanted
        '
        Me.cboActionDisplayStyleWanted.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboActionDisplayStyleWanted.Caption = ""
        Me.cboActionDisplayStyleWanted.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboActionDisplayStyleWanted.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.cboActionDisplayStyleWanted.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboActionDisplayStyleWanted.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboActionDisplayStyleWanted.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboActionDisplayStyleWanted.ExtendRightColumn = True
        Me.cboActionDisplayStyleWanted.Images.Add(CType(resources.GetObject("cboActionDisplayStyleWanted.Images"), System.Drawing.Image))
        Me.cboActionDisplayStyleWanted.Location = New System.Drawing.Point(79, 46)
        Me.cboActionDisplayStyleWanted.MatchEntryTimeout = CType(2000, Long)
        Me.cboActionDisplayStyleWanted.MaxDropDownItems = CType(5, Short)
        Me.cboActionDisplayStyleWanted.MaxLength = 32767
        Me.cboActionDisplayStyleWanted.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboActionDisplayStyleWanted.Name = "cboActionDisplayStyleWanted"
        Me.cboActionDisplayStyleWanted.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboActionDisplayStyleWanted.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboActionDisplayStyleWanted.Size = New System.Drawing.Size(80, 21)
        Me.cboActionDisplayStyleWanted.TabIndex = 6
        Me.cboActionDisplayStyleWanted.Text = "Standard"
        Me.cboActionDisplayStyleWanted.PropBag = resources.GetString("cboActionDisplayStyleWanted.PropBag")
        '
        'lblActionsInstructions
        '
        Me.lblActionsInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lblActionsInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActionsInstructions.Location = New System.Drawing.Point(11, 7)
        Me.lblActionsInstructions.Name = "lblActionsInstructions"
        Me.lblActionsInstructions.Size = New System.Drawing.Size(732, 35)
        Me.lblActionsInstructions.TabIndex = 4
        Me.lblActionsInstructions.Text = "Choose the actions that the add-in will perform if all the conditions are met:"
        Me.lblActionsInstructions.UseMnemonic = True
        '
        'chkActionDisplayPromptWanted
        '
        Me.chkActionDisplayPromptWanted.AutoSize = True
        Me.chkActionDisplayPromptWanted.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.chkActionDisplayPromptWanted.Location = New System.Drawing.Point(11, 48)
        Me.chkActionDisplayPromptWanted.Name = "chkActionDisplayPromptWanted"
        Me.chkActionDisplayPromptWanted.Size = New System.Drawing.Size(69, 17)
        Me.chkActionDisplayPromptWanted.TabIndex = 3
        Me.chkActionDisplayPromptWanted.Text = "Display a"
        Me.chkActionDisplayPromptWanted.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(565, 583)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(97, 24)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        Me.cmdOk.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.cmdOk.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(672, 583)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(97, 24)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Ca&ncel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.VisualStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        Me.cmdCancel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2010Blue
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmEditRule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(800, 619)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.grpSafeguardSendRule)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEditRule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Edit Rule"
        Me.grpSafeguardSendRule.ResumeLayout(False)
        CType(Me.vsIndexTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vsIndexTab.ResumeLayout(False)
        Me.C1DockingTabPageConditions.ResumeLayout(False)
        Me.C1DockingTabPageConditions.PerformLayout()
        CType(Me.cboConditionBodyContainsType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConditionSubjectContainsType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboConditionHasAttachmentMatchType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionDomainToMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionHasNumberAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionAttachmentNamesContain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionAttachmentBodiesContain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionBodyContains, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionSubjectContains, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionFromAddressContains, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionSendingToDistributionLists, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionNumberOfRecipients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionUserDomains, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionNotHavingDomains, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConditionHavingDomains, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        CType(Me.btnActionCCBCCSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionCCBCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionCCBCCRecipients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionAddTextToSubjectStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionAddTextToSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionAddTextToBodyStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionAddTextToBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpActionsDisplayPromptCustomizations.ResumeLayout(False)
        CType(Me.dockingTabStyles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockingTabStyles.ResumeLayout(False)
        Me.C1DockingTabPageStandard.ResumeLayout(False)
        Me.C1DockingTabPageStandard.PerformLayout()
        CType(Me.cboActionDisplayStandardDefaultButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDisplayStandardMessageToDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplayStandardButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPageSimple.ResumeLayout(False)
        Me.C1DockingTabPageSimple.PerformLayout()
        CType(Me.cboActionDisplaySimpleDefaultButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDisplaySimpleMessageToDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplaySimpleButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPageGrid.ResumeLayout(False)
        Me.C1DockingTabPageGrid.PerformLayout()
        CType(Me.cboActionDisplayGridDefaultButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDisplayGridMessageToDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplayGridButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPageHTML.ResumeLayout(False)
        Me.C1DockingTabPageHTML.PerformLayout()
        CType(Me.txtActionDisplayHTMLMessageToDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdActionHTMLChooseFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDisplayHTMLPathToFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplayHTMLDefaultButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplayHTMLButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.C1DockingTabPage1.PerformLayout()
        CType(Me.cboActionDisplayBasicDefaultButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDisplayBasicMessageToDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplayBasicButtons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboActionDisplayStyleWanted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
