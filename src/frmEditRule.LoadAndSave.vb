' Copies one rule's conditions and actions between the rule object held in m_rule and this
' dialog's controls. On load, the form fills every combo list and then copies the rule's values
' into the controls. Each display-style tab first gets default prompt settings, and then the
' rule's own style overwrites its tab. OK checks the form and then writes the control values
' straight back into m_rule.Conditions and m_rule.Actions, raises AllDone with Ok and closes.
' Cancel raises AllDone with Cancel and writes nothing. Helper functions turn button captions into
' MsgBoxStyle values and back, and the list loaders give the exact captions that the load and save
' code compare against.
Imports C1.Win.C1Command
Imports C1.Win.C1List
Imports C1.Win.C1FlexGrid
Imports ElnetoShared
Imports System.IO

Imports Microsoft.Office.Interop
Imports SafeguardSend.SafeguardSendShared
Imports Redemption

Partial Public Class frmEditRule
    Inherits System.Windows.Forms.Form

#Region "Property Pane Handlers - Button"

#Region "OK/Cancel"

    ''' <summary>
    ''' Runs every check before it writes anything, so a rejected OK leaves the rule exactly as it
    ''' was and keeps the form open. Only when all checks pass does it write the controls into the
    ''' rule, raise AllDone and close.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        On Error GoTo ErrHandler
        'Get the conditions object from the rule object to write changes to
        Dim oConds As CConditions
        Dim oActs As CActions

        ' gotOne is reused for two separate checks: at least one condition box must be ticked, and
        ' then at least one action box must be ticked.
        Dim gotOne As Boolean = False
        If chkConditionHavingDomains.Checked Or chkConditionNotHavingDomains.Checked Or chkConditionSendingToMoreThanOneExternalDomain.Checked Or chkConditionNumberOfRecipients.Checked Or chkConditionSendingToDistributionLists.Checked Or chkConditionDomainMatching.Checked _
             Or chkConditionFromAddressContains.Checked Or chkConditionSubjectContains.Checked Or chkConditionBodyContains.Checked Or chkConditionAttachmentBodiesContain.Checked Or chkConditionAttachmentNamesContain.Checked Or chkConditionHasNumberAttachments.Checked _
             Or chkConditionAnySend.Checked Then
            gotOne = True
        End If

        If gotOne = False Then
            MsgBox("Each rule must have at least one condition.  Please add at least one condition.", MsgBoxStyle.OkOnly, m_friendlyName)
            Exit Sub
        End If

        ' Resets the flag so that the action check does not inherit the result of the condition
        ' check.
        gotOne = False

        If chkActionDisplayPromptWanted.Checked Or chkActionCCBCCWanted.Checked Or chkActionAddTextToSubject.Checked Or chkActionAddTextToBody.Checked Or chkActionStopMessageWanted.Checked Then
            gotOne = True
        End If

        If gotOne = False Then
            MsgBox("Each rule must have at least one action.  Please add at least one action.", MsgBoxStyle.OkOnly, m_friendlyName)
            Exit Sub
        End If

        ' A count is required only when its condition is ticked. IsNumeric accepts text such as
        ' "2.5", which is rounded later when it is stored.
        If chkConditionNumberOfRecipients.Checked Then
            If Not IsNumeric(txtConditionNumberOfRecipients.Text) Then
                MsgBox("The number of recipients must be specified in the condition.", MsgBoxStyle.OkOnly, m_friendlyName)
                Exit Sub
            End If
        End If

        If chkConditionHasNumberAttachments.Checked Then
            If Not IsNumeric(txtConditionHasNumberAttachments.Text) Then
                MsgBox("The number of attachments must be specified in the condition.", MsgBoxStyle.OkOnly, m_friendlyName)
                Exit Sub
            End If
        End If

        'HTML file must exist if checked
        If chkActionDisplayPromptWanted.Checked And cboActionDisplayStyleWanted.Text = "HTML" Then
            ' The template path is checked only when the prompt is wanted and the style is HTML.
            ' In every other case the path is saved or dropped without any check.
            If Not (File.Exists(txtActionDisplayHTMLPathToFile.Text)) Then
                MsgBox("The full path to the HTML template must be specified in the action.", MsgBoxStyle.OkOnly, m_friendlyName)
                Exit Sub
            End If
        End If

        'Added - on grid - don't let exist if CCBCC and no recipients typed in
        If chkActionCCBCCWanted.Checked And txtActionCCBCCRecipients.Text.Trim = "" Then
            ' Trim makes a recipients box that holds only spaces count as empty.
            MsgBox("There must be at least one recipient specified in the CC/BCC action.", MsgBoxStyle.OkOnly, m_friendlyName)
            Exit Sub
        End If

        'Conditions
        oConds = m_rule.Conditions

        ' Each condition stores its ticked state and its text separately. Text is saved trimmed
        ' even when its box is unticked, so it reappears the next time the rule is edited.
        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionHavingDomains) = chkConditionHavingDomains.Checked
        oConds.HavingDomains = Trim(txtConditionHavingDomains.Text)
        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionNotHavingDomains) = chkConditionNotHavingDomains.Checked
        oConds.NotHavingDomains = Trim(txtConditionNotHavingDomains.Text)
        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionSendingToMoreThanOneExternalDomain) = chkConditionSendingToMoreThanOneExternalDomain.Checked
        oConds.UserDomains = Trim(txtConditionUserDomains.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionNumberOfRecipients) = chkConditionNumberOfRecipients.Checked
        ' A number in the text box is stored even when the condition is unchecked; any other text
        ' keeps the rule's count. For checked conditions, the IsNumeric test above has already
        ' passed. CInt rounds fractions, so "2.5" is stored as 2.
        If IsNumeric(txtConditionNumberOfRecipients.Text) Then oConds.NumberOfRecipients = CInt(txtConditionNumberOfRecipients.Text)
        oConds.SeparateDLsWanted = chkConditionSeparateDLsWanted.Checked

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionSendingToDistributionLists) = chkConditionSendingToDistributionLists.Checked
        oConds.SendingToDistributionLists = Trim(txtConditionSendingToDistributionLists.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionDomainMatching) = chkConditionDomainMatching.Checked
        oConds.DomainToMatch = Trim(txtConditionDomainToMatch.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionFromAddressContains) = chkConditionFromAddressContains.Checked
        oConds.FromAddressContains = Trim(txtConditionFromAddressContains.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionSubjectContains) = chkConditionSubjectContains.Checked
        ' The subject and body match types are stored as the visible combo text, "contains" or
        ' "does not contain", and are not stored as an index.
        oConds.SubjectContainsType = cboConditionSubjectContainsType.Text
        oConds.SubjectContains = Trim(txtConditionSubjectContains.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionBodyContains) = chkConditionBodyContains.Checked
        oConds.BodyContains = Trim(txtConditionBodyContains.Text)
        oConds.BodyContainsType = cboConditionBodyContainsType.Text

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionAttachmentBodiesContain) = chkConditionAttachmentBodiesContain.Checked
        oConds.AttachmentContains = Trim(txtConditionAttachmentBodiesContain.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionAttachmentNamesContain) = chkConditionAttachmentNamesContain.Checked
        oConds.AttachmentNameContains = Trim(txtConditionAttachmentNamesContain.Text)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionHasNumberAttachments) = chkConditionHasNumberAttachments.Checked
        ' This uses the same rounding and the same rule as the recipient count: a number is stored
        ' whether or not the condition is checked.
        If IsNumeric(txtConditionHasNumberAttachments.Text) Then oConds.HasNumberOfAttachmentsCount = CInt(txtConditionHasNumberAttachments.Text)
        ' The selected index is cast straight to the enum, so the order of items in
        ' LoadAttachmentMatchTypes must match the enum's order. Index 1, "Equals", becomes enum
        ' value 1.
        oConds.HasAttachmentMatchType = CType(cboConditionHasAttachmentMatchType.SelectedIndex, CConditions.AttachmentCountMatchType)

        oConds.ConditionWanted(CConditions.ConditionEnum.ConditionAnySend) = chkConditionAnySend.Checked

        'Actions
        oActs = m_rule.Actions

        'Reset all to blank defaults
        oActs.DisplayGridStyleWanted = ""
        oActs.DisplayHTMLPromptFile = ""

        ' DisplayGridStyleWanted stays blank after the reset because nothing below sets it again.
        ' DisplayHTMLPromptFile gets a value again only in the HTML branch.
        oActs.DisplayPromptWanted = chkActionDisplayPromptWanted.Checked
        oActs.DisplayStyleWanted = cboActionDisplayStyleWanted.Text

        ' Only the tab for the chosen style is read. Edits made on the other four style tabs are
        ' dropped. Style text that matches none of the five branches leaves the rule's earlier
        ' buttons, default button and prompt text unchanged.
        If oActs.DisplayStyleWanted = "Standard" Then
            ' FetchButtons serves for both combos. For example, "Yes/No" gives MsgBoxStyle.YesNo
            ' and "2" gives DefaultButton2, and the two are stored as separate properties.
            oActs.DisplayButtons = FetchButtons(cboActionDisplayStandardButtons)
            oActs.DisplayButtonDefault = FetchButtons(cboActionDisplayStandardDefaultButton)
            oActs.DisplayPromptText = txtActionDisplayStandardMessageToDisplay.Text
        ElseIf oActs.DisplayStyleWanted = "Simple" Then
            oActs.DisplayButtons = FetchButtons(cboActionDisplaySimpleButtons)
            oActs.DisplayButtonDefault = FetchButtons(cboActionDisplaySimpleDefaultButton)
            oActs.DisplayPromptText = txtActionDisplaySimpleMessageToDisplay.Text
        ElseIf oActs.DisplayStyleWanted = "Grid" Then
            oActs.DisplayButtons = FetchButtons(cboActionDisplayGridButtons)
            oActs.DisplayButtonDefault = FetchButtons(cboActionDisplayGridDefaultButton)
            oActs.DisplayPromptText = txtActionDisplayGridMessageToDisplay.Text
        ElseIf oActs.DisplayStyleWanted = "HTML" Then
            oActs.DisplayButtons = FetchButtons(cboActionDisplayHTMLButtons)
            oActs.DisplayButtonDefault = FetchButtons(cboActionDisplayHTMLDefaultButton)
            oActs.DisplayPromptText = txtActionDisplayHTMLMessageToDisplay.Text
            ' The path is saved only for the HTML style. For the other styles it stays blank from
            ' the reset above.
            oActs.DisplayHTMLPromptFile = txtActionDisplayHTMLPathToFile.Text
        ElseIf oActs.DisplayStyleWanted = "Basic" Then
            oActs.DisplayButtons = FetchButtons(cboActionDisplayBasicButtons)
            oActs.DisplayButtonDefault = FetchButtons(cboActionDisplayBasicDefaultButton)
            oActs.DisplayPromptText = txtActionDisplayBasicMessageToDisplay.Text
        End If

        oActs.CCBCCWanted = chkActionCCBCCWanted.Checked
        ' Any text other than exactly "BCC" is saved as a CC recipient.
        If cboActionCCBCC.Text = "BCC" Then
            oActs.CCBCC = rdoMailRecipientType.olBCC
        Else
            oActs.CCBCC = rdoMailRecipientType.olCC
        End If
        oActs.CCBCCRecipients = txtActionCCBCCRecipients.Text

        oActs.AddTextToSubjectWanted = chkActionAddTextToSubject.Checked
        oActs.AddTextToSubjectStyle = cboActionAddTextToSubjectStyle.Text
        oActs.AddTextToSubject = txtActionAddTextToSubject.Text
        oActs.AddTextToBodyWanted = chkActionAddTextToBody.Checked
        oActs.AddTextToBodyStyle = cboActionAddTextToBodyStyle.Text
        oActs.AddTextToBody = txtActionAddTextToBody.Text

        oActs.StopMessageWanted = chkActionStopMessageWanted.Checked

        ' The result is set and the event is raised before Close, so subscribers receive Ok while
        ' the form is still open.
        m_result = MsgBoxResult.Ok
        RaiseEvent AllDone(m_result)
        Me.Close()

        oConds = Nothing
        oActs = Nothing
        Exit Sub
' Values are written straight into the rule's objects. An error part-way through therefore leaves
' the values written so far in place, skips AllDone and leaves the form open.
ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, "SafeguardSend.EditRule.Load")
    End Sub

    ''' <summary>
    ''' The rule's objects are changed only by the OK handler, so closing here leaves the rule as it
    ''' was when loaded.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        m_result = MsgBoxResult.Cancel
        RaiseEvent AllDone(m_result)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills all combo lists first, then copies the rule into the controls, and last seeds the
    ''' style tabs. The lists must come first: setting SelectedIndex on the attachment match combo
    ''' needs its items to be present already.
    ''' </summary>
    Private Sub frmEditRule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        Dim oConds As CConditions
        Dim oActs As CActions

        Call CYSUtil.YSUtil_SetTheme(Me)
        Call CYSUtil.YSUtil_CenterForm(Me)

        LoadConditionSubjectContainsTypes()
        LoadConditionBodyContainsTypes()
        LoadAttachmentMatchTypes()

        'Loads
        LoadDisplayStyles()
        ' All five style tabs get the same button and default-button lists, because each tab keeps
        ' its own copy of these settings.
        LoadDisplayButtons(cboActionDisplayStandardButtons)
        LoadDisplayButtons(cboActionDisplaySimpleButtons)
        LoadDisplayButtons(cboActionDisplayGridButtons)
        LoadDisplayButtons(cboActionDisplayHTMLButtons)
        LoadDisplayButtons(cboActionDisplayBasicButtons)

        LoadDisplayButtonDefaults(cboActionDisplayStandardDefaultButton)
        LoadDisplayButtonDefaults(cboActionDisplaySimpleDefaultButton)
        LoadDisplayButtonDefaults(cboActionDisplayGridDefaultButton)
        LoadDisplayButtonDefaults(cboActionDisplayHTMLDefaultButton)
        LoadDisplayButtonDefaults(cboActionDisplayBasicDefaultButton)

        LoadCCBCC()
        LoadAddToSubjectStyles()
        LoadAddToBodyStyles()

        'Conditions
        oConds = m_rule.Conditions

        ' Mirrors the save order in cmdOk_Click, so each condition's ticked state and text
        ' round-trip through the same properties.
        chkConditionHavingDomains.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionHavingDomains)
        txtConditionHavingDomains.Text = oConds.HavingDomains
        chkConditionNotHavingDomains.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionNotHavingDomains)
        txtConditionNotHavingDomains.Text = oConds.NotHavingDomains
        chkConditionSendingToMoreThanOneExternalDomain.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionSendingToMoreThanOneExternalDomain)
        txtConditionUserDomains.Text = oConds.UserDomains
        chkConditionNumberOfRecipients.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionNumberOfRecipients)
        ' The integer count is converted to text implicitly. A stored 0 therefore shows as "0" and
        ' passes the IsNumeric check on save.
        txtConditionNumberOfRecipients.Text = oConds.NumberOfRecipients
        chkConditionSeparateDLsWanted.Checked = oConds.SeparateDLsWanted

        chkConditionSendingToDistributionLists.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionSendingToDistributionLists)
        txtConditionSendingToDistributionLists.Text = oConds.SendingToDistributionLists
        chkConditionDomainMatching.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionDomainMatching)
        txtConditionDomainToMatch.Text = oConds.DomainToMatch

        chkConditionFromAddressContains.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionFromAddressContains)
        txtConditionFromAddressContains.Text = oConds.FromAddressContains

        chkConditionSubjectContains.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionSubjectContains)
        cboConditionSubjectContainsType.Text = oConds.SubjectContainsType
        txtConditionSubjectContains.Text = oConds.SubjectContains

        chkConditionBodyContains.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionBodyContains)
        txtConditionBodyContains.Text = oConds.BodyContains
        cboConditionBodyContainsType.Text = oConds.BodyContainsType

        chkConditionAttachmentBodiesContain.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionAttachmentBodiesContain)
        txtConditionAttachmentBodiesContain.Text = oConds.AttachmentContains

        chkConditionAttachmentNamesContain.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionAttachmentNamesContain)
        txtConditionAttachmentNamesContain.Text = oConds.AttachmentNameContains

        'Number of attachments checkbox
        chkConditionHasNumberAttachments.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionHasNumberAttachments)
        txtConditionHasNumberAttachments.Text = oConds.HasNumberOfAttachmentsCount
        ' The enum value becomes the list index directly. This depends on the item order set by
        ' LoadAttachmentMatchTypes.
        cboConditionHasAttachmentMatchType.SelectedIndex = oConds.HasAttachmentMatchType

        chkConditionAnySend.Checked = oConds.ConditionWanted(CConditions.ConditionEnum.ConditionAnySend)

        'Actions
        oActs = m_rule.Actions

        chkActionDisplayPromptWanted.Checked = oActs.DisplayPromptWanted


        'Set defaults to Basic style
        cboActionDisplayStyleWanted.Text = "Basic"
        ' The docking tab index is taken from EDisplayStyle, so the order of the tabs must follow
        ' that enum.
        dockingTabStyles.SelectedIndex = EDisplayStyle.Basic

        ' Every tab is given the Yes/No buttons, default button 2 and the standard question before
        ' the rule is read. Tabs that do not belong to the rule's style still show usable values
        ' if the user switches to them.
        cboActionDisplayStandardButtons.Text = "Yes/No"
        cboActionDisplayStandardDefaultButton.Text = "2"
        txtActionDisplayStandardMessageToDisplay.Text = "Are you sure you want to send this email?"

        cboActionDisplaySimpleButtons.Text = "Yes/No"
        cboActionDisplaySimpleDefaultButton.Text = "2"
        txtActionDisplaySimpleMessageToDisplay.Text = "Are you sure you want to send this email?"

        cboActionDisplayGridButtons.Text = "Yes/No"
        cboActionDisplayGridDefaultButton.Text = "2"
        txtActionDisplayGridMessageToDisplay.Text = "Are you sure you want to send this email?"

        cboActionDisplayHTMLButtons.Text = "Yes/No"
        cboActionDisplayHTMLDefaultButton.Text = "2"
        txtActionDisplayHTMLMessageToDisplay.Text = "Are you sure you want to send this email?"
        txtActionDisplayHTMLPathToFile.Text = ""

        cboActionDisplayBasicButtons.Text = "Yes/No"
        cboActionDisplayBasicDefaultButton.Text = "2"
        txtActionDisplayBasicMessageToDisplay.Text = "Are you sure you want to send this email?"

        ' A blank stored style keeps the Basic defaults set above. A style text that matches none
        ' of the branches still goes into the combo, but no tab is filled from the rule.
        If oActs.DisplayStyleWanted <> "" Then
            cboActionDisplayStyleWanted.Text = oActs.DisplayStyleWanted
            If oActs.DisplayStyleWanted = "Standard" Then
                ' If FetchButtonText does not recognise the stored value, it returns an empty
                ' string and the combo shows blank.
                cboActionDisplayStandardButtons.Text = FetchButtonText(oActs.DisplayButtons)
                cboActionDisplayStandardDefaultButton.Text = FetchButtonDefaultText(oActs.DisplayButtonDefault)
                txtActionDisplayStandardMessageToDisplay.Text = oActs.DisplayPromptText
                dockingTabStyles.SelectedIndex = EDisplayStyle.Standard
            ElseIf oActs.DisplayStyleWanted = "Simple" Then
                cboActionDisplaySimpleButtons.Text = FetchButtonText(oActs.DisplayButtons)
                cboActionDisplaySimpleDefaultButton.Text = FetchButtonDefaultText(oActs.DisplayButtonDefault)
                txtActionDisplaySimpleMessageToDisplay.Text = oActs.DisplayPromptText
                dockingTabStyles.SelectedIndex = EDisplayStyle.Simple
            ElseIf oActs.DisplayStyleWanted = "Grid" Then
                cboActionDisplayGridButtons.Text = FetchButtonText(oActs.DisplayButtons)
                cboActionDisplayGridDefaultButton.Text = FetchButtonDefaultText(oActs.DisplayButtonDefault)
                txtActionDisplayGridMessageToDisplay.Text = oActs.DisplayPromptText
                dockingTabStyles.SelectedIndex = EDisplayStyle.Grid
            ElseIf oActs.DisplayStyleWanted = "HTML" Then
                cboActionDisplayHTMLButtons.Text = FetchButtonText(oActs.DisplayButtons)
                cboActionDisplayHTMLDefaultButton.Text = FetchButtonDefaultText(oActs.DisplayButtonDefault)
                txtActionDisplayHTMLMessageToDisplay.Text = oActs.DisplayPromptText
                dockingTabStyles.SelectedIndex = EDisplayStyle.HTML
            ElseIf oActs.DisplayStyleWanted = "Basic" Then
                cboActionDisplayBasicButtons.Text = FetchButtonText(oActs.DisplayButtons)
                cboActionDisplayBasicDefaultButton.Text = FetchButtonDefaultText(oActs.DisplayButtonDefault)
                txtActionDisplayBasicMessageToDisplay.Text = oActs.DisplayPromptText
                dockingTabStyles.SelectedIndex = EDisplayStyle.Basic
            End If
        End If

        ' A blank path is replaced with an HTML file beside the application's executable. This
        ' happens for every style, but cmdOk_Click saves the path only when HTML is chosen.
        If oActs.DisplayHTMLPromptFile = "" Then
            txtActionDisplayHTMLPathToFile.Text = My.Application.Info.DirectoryPath & "\WarningContents-SafeguardSend.html"
        Else
            txtActionDisplayHTMLPathToFile.Text = oActs.DisplayHTMLPromptFile
        End If

        'Action must return checked box if it gets here, so not checking for blanks
        chkActionCCBCCWanted.Checked = oActs.CCBCCWanted
        ' Any stored recipient type other than olBCC is shown as "CC", which matches the fallback
        ' on save.
        If oActs.CCBCC = rdoMailRecipientType.olBCC Then
            cboActionCCBCC.Text = "BCC"
        Else
            cboActionCCBCC.Text = "CC"
        End If
        txtActionCCBCCRecipients.Text = oActs.CCBCCRecipients

        chkActionAddTextToSubject.Checked = oActs.AddTextToSubjectWanted
        ' "Prepend" and "Top" are shown when the rule stores no style, so that a value is always
        ' shown.
        cboActionAddTextToSubjectStyle.Text = "Prepend"
        If oActs.AddTextToSubjectStyle <> "" Then cboActionAddTextToSubjectStyle.Text = oActs.AddTextToSubjectStyle
        txtActionAddTextToSubject.Text = oActs.AddTextToSubject

        chkActionAddTextToBody.Checked = oActs.AddTextToBodyWanted
        cboActionAddTextToBodyStyle.Text = "Top"
        If oActs.AddTextToBodyStyle <> "" Then cboActionAddTextToBodyStyle.Text = oActs.AddTextToBodyStyle
        txtActionAddTextToBody.Text = oActs.AddTextToBody

        chkActionStopMessageWanted.Checked = oActs.StopMessageWanted

        'Align us nice...
        YSUtil_RightAlignment(chkConditionHavingDomains, txtConditionHavingDomains, Nothing, lblConditionInstructions)
        ' Each condition row is laid out against lblConditionInstructions. The third argument is
        ' an extra label or text box to place, or Nothing when the row has none.
        YSUtil_RightAlignment(chkConditionNotHavingDomains, txtConditionNotHavingDomains, Nothing, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionSendingToMoreThanOneExternalDomain, txtConditionUserDomains, Nothing, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionNumberOfRecipients, txtConditionNumberOfRecipients, lblConditionNumberOfRecipientsWanted, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionSendingToDistributionLists, txtConditionSendingToDistributionLists, Nothing, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionDomainMatching, txtConditionDomainToMatch, Nothing, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionFromAddressContains, txtConditionFromAddressContains, Nothing, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionSubjectContains, cboConditionSubjectContainsType, txtConditionSubjectContains, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionBodyContains, cboConditionBodyContainsType, txtConditionBodyContains, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionAttachmentBodiesContain, txtConditionAttachmentBodiesContain, lblConditionAttachmentBodiesContain, lblConditionInstructions)
        YSUtil_RightAlignment(chkConditionAttachmentNamesContain, txtConditionAttachmentNamesContain, Nothing, lblConditionInstructions)

        'Select first help tab to show...
        vsIndexTab.SelectedIndex = 0

        ' The flag is read from the application's saved settings and defaults to "False". The
        ' value "True" disables OK, which leaves Cancel as the only way to close with a result.
        ' Text that CBool cannot convert raises an error, which the handler below reports.
        If CBool(GetSetting(CYSUtil.YSUtil_GetAppTitle(), m_section, "DisableEditRuleOK", "False")) Then cmdOk.Enabled = False

        Exit Sub
' An error here skips all the remaining steps, so the controls after the failing step keep
' whatever values they had before.
ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, "SafeguardSend.EditRule.Load")
    End Sub
#End Region


    'Parse Cbo List names into MSGBox enums.
    Private Function FetchButtons(ByVal cboListOfButtons As C1Combo) As MsgBoxStyle
        Dim buttonText As String

        buttonText = cboListOfButtons.Text

        If buttonText = "Yes/No" Then
            Return MsgBoxStyle.YesNo
        ElseIf buttonText = "Yes/No/Cancel" Then
            Return MsgBoxStyle.YesNoCancel
        ElseIf buttonText = "Ok/Cancel" Then
            Return MsgBoxStyle.OkCancel
        ElseIf buttonText = "Ok Only" Then
            Return MsgBoxStyle.OkOnly
        ElseIf buttonText = "Accept/Cancel" Then
            Return MsgBoxStyle.RetryCancel
        ElseIf buttonText = "1" Then
            Return MsgBoxStyle.DefaultButton1
        ElseIf buttonText = "2" Then
            Return MsgBoxStyle.DefaultButton2
        ElseIf buttonText = "3" Then
            Return MsgBoxStyle.DefaultButton3
        End If
    End Function

    ''' <summary>
    ''' Starts with an empty string, so any value other than the five button styles returns "". It
    ''' expects only the button part, because the default button is stored in a separate property.
    ''' </summary>
    Private Function FetchButtonText(ByVal buttonStyle As MsgBoxStyle) As String

        FetchButtonText = ""

        If buttonStyle = MsgBoxStyle.YesNo Then
            Return "Yes/No"
        ElseIf buttonStyle = MsgBoxStyle.YesNoCancel Then
            Return "Yes/No/Cancel"
        ElseIf buttonStyle = MsgBoxStyle.OkCancel Then
            Return "Ok/Cancel"
        ElseIf buttonStyle = MsgBoxStyle.OkOnly Then
            Return "Ok Only"
        ElseIf buttonStyle = MsgBoxStyle.RetryCancel Then
            Return "Accept/Cancel"
        End If
    End Function

    ''' <summary>
    ''' DefaultButton1 has the value zero, the same as OkOnly. A stored zero therefore shows as "1",
    ''' for example when FetchButtons returned zero for text it did not recognise.
    ''' </summary>
    Private Function FetchButtonDefaultText(ByVal buttonStyle As MsgBoxStyle) As String

        FetchButtonDefaultText = ""

        ' Any value not listed gives an empty string, which leaves the combo blank.
        If buttonStyle = MsgBoxStyle.DefaultButton1 Then
            Return "1"
        ElseIf buttonStyle = MsgBoxStyle.DefaultButton2 Then
            Return "2"
        ElseIf buttonStyle = MsgBoxStyle.DefaultButton3 Then
            Return "3"
        End If
    End Function

    ''' <summary>
    ''' Clears the list before adding items, so running the load again does not duplicate entries.
    ''' The captions are saved as text and read back through the combo's Text property.
    ''' </summary>
    Private Sub LoadConditionSubjectContainsTypes()
        cboConditionSubjectContainsType.ColumnHeaders = False
        cboConditionSubjectContainsType.ClearItems()
        cboConditionSubjectContainsType.AddItem("contains")
        cboConditionSubjectContainsType.AddItem("does not contain")
    End Sub

    Private Sub LoadConditionBodyContainsTypes()
        cboConditionBodyContainsType.ColumnHeaders = False
        cboConditionBodyContainsType.ClearItems()
        cboConditionBodyContainsType.AddItem("contains")
        cboConditionBodyContainsType.AddItem("does not contain")
    End Sub

    ''' <summary>
    ''' The item order is the index that cmdOk_Click casts to CConditions.AttachmentCountMatchType.
    ''' Inserting or reordering items changes the meaning of existing saved rules.
    ''' </summary>
    Private Sub LoadAttachmentMatchTypes()
        cboConditionHasAttachmentMatchType.ColumnHeaders = False
        cboConditionHasAttachmentMatchType.ClearItems()
        cboConditionHasAttachmentMatchType.AddItem("Less Than Or Equal To")
        cboConditionHasAttachmentMatchType.AddItem("Equals")
        cboConditionHasAttachmentMatchType.AddItem("Greater Than Or Equal To")
    End Sub

    ''' <summary>
    ''' These captions must match exactly the strings that the load and save handlers compare
    ''' against, including case. A caption spelled differently would fall through every style
    ''' branch.
    ''' </summary>
    Private Sub LoadDisplayStyles()
        cboActionDisplayStyleWanted.ColumnHeaders = False
        cboActionDisplayStyleWanted.ClearItems()
        cboActionDisplayStyleWanted.AddItem("Standard")
        cboActionDisplayStyleWanted.AddItem("Simple")
        cboActionDisplayStyleWanted.AddItem("Grid")
        cboActionDisplayStyleWanted.AddItem("HTML")
        cboActionDisplayStyleWanted.AddItem("Basic")
    End Sub

    ''' <summary>
    ''' Each caption here has a branch in FetchButtons. FetchButtons and FetchButtonText also handle
    ''' "Yes/No/Cancel", which this list does not offer.
    ''' </summary>
    Private Sub LoadDisplayButtons(ByVal cboListOfButtons As C1Combo)
        cboListOfButtons.ColumnHeaders = False
        cboListOfButtons.ClearItems()
        cboListOfButtons.AddItem("Yes/No")
        cboListOfButtons.AddItem("Ok/Cancel")
        cboListOfButtons.AddItem("Ok Only")
        cboListOfButtons.AddItem("Accept/Cancel")
    End Sub

    ''' <summary>
    ''' Only the first and second buttons are offered here. FetchButtons also maps "3", and
    ''' FetchButtonDefaultText can return it for a stored DefaultButton3.
    ''' </summary>
    Private Sub LoadDisplayButtonDefaults(ByVal cboListOfButtons As C1Combo)
        cboListOfButtons.ColumnHeaders = False
        cboListOfButtons.ClearItems()
        cboListOfButtons.AddItem("1")
        cboListOfButtons.AddItem("2")
    End Sub

    ''' <summary>
    ''' "BCC" must match the exact text compared in cmdOk_Click. Any other caption is saved as CC.
    ''' </summary>
    Private Sub LoadCCBCC()
        cboActionCCBCC.ColumnHeaders = False
        cboActionCCBCC.ClearItems()
        cboActionCCBCC.AddItem("BCC")
        cboActionCCBCC.AddItem("CC")
    End Sub

    ''' <summary>
    ''' "Prepend" must stay in this list because the load handler uses it as the fallback when a
    ''' rule stores no subject style.
    ''' </summary>
    Private Sub LoadAddToSubjectStyles()
        cboActionAddTextToSubjectStyle.ColumnHeaders = False
        cboActionAddTextToSubjectStyle.ClearItems()
        cboActionAddTextToSubjectStyle.AddItem("Prepend")
        cboActionAddTextToSubjectStyle.AddItem("Append")
        cboActionAddTextToSubjectStyle.AddItem("Substitute")
    End Sub

    ''' <summary>
    ''' "Top" must stay in this list because the load handler uses it as the fallback body style.
    ''' </summary>
    Private Sub LoadAddToBodyStyles()
        cboActionAddTextToBodyStyle.ColumnHeaders = False
        cboActionAddTextToBodyStyle.ClearItems()
        cboActionAddTextToBodyStyle.AddItem("Top")
        cboActionAddTextToBodyStyle.AddItem("Bottom")
    End Sub
#End Region
End Class
