Imports SafeguardSend.SafeguardSendShared

''' <summary>
''' One test a job of the page, through the page as the host program joins it.
''' </summary>
Public Class PageJobTests
    Inherits PageFixture

    <Fact>
    Public Sub OpenPageListsStoredRulesAndSettings()
        Dim t_rules As CRules = StoreRules("secret")
        Store("FormsList", "IPM.Note.Custom")
        Store("ReportingCSVFilePath", "/tmp/report.csv")

        Dim t_page As UC1 = OpenPage()

        ' With one stored rule the grid is expected to hold two rows. Row 0 is the header with the
        ' three column titles. Row 1 is the rule, numbered from 1, with its conditions' and
        ' actions' text as the rules library renders it.
        Assert.Equal(2, t_page.grdSafeguardSendRules.Rows.Count)
        Assert.Equal({"Rule", "Conditions", "Actions"}, {t_page.grdSafeguardSendRules(0, 0), t_page.grdSafeguardSendRules(0, 1), t_page.grdSafeguardSendRules(0, 2)})
        Assert.Equal(1, t_page.grdSafeguardSendRules(1, 0))
        Assert.Equal(t_rules(0).Conditions.AsText(), t_page.grdSafeguardSendRules(1, 1))
        Assert.Equal(t_rules(0).Actions.AsText(), t_page.grdSafeguardSendRules(1, 2))
        Assert.Equal("IPM.Note.Custom", t_page.txtFormsList.Text)
        Assert.Equal("/tmp/report.csv", t_page.TxtReportingCSVFilePath.Text)
        ' The page is expected to take the third docking tab page out of its tab set when it
        ' opens.
        Assert.DoesNotContain(t_page.C1DockingTabPage3, t_page.vsIndexTab1.TabPages.Cast(Of TabPage)())
    End Sub

    <Fact>
    Public Sub AddStoresTheRuleOnOkAndNothingOnCancel()
        Dim t_page As UC1 = OpenPage()

        t_page.cmdEmailAdd.PerformClick()
        ' The editor is expected to open with Basic display style and a "contains" subject match
        ' as its defaults. Cancel must leave storage empty and the Add button usable again.
        Assert.Equal("Basic", Editor().cboActionDisplayStyleWanted.Text)
        Assert.Equal("contains", Editor().cboConditionSubjectContainsType.Text)
        Editor().cmdCancel.PerformClick()
        Assert.Equal(0, StoredRules().Count)
        Assert.True(t_page.cmdEmailAdd.Enabled)

        t_page.cmdEmailAdd.PerformClick()
        ' OK refuses a rule without at least one condition and one action (see RuleEditorTests),
        ' so the smallest storable rule ticks one of each.
        Editor().chkConditionAnySend.Checked = True
        Editor().chkActionStopMessageWanted.Checked = True
        Editor().cmdOk.PerformClick()

        ' After OK the editor is expected to be closed, the rule stored, and the grid rebuilt as
        ' header plus one row showing the stored actions' text.
        Assert.Null(Editor())
        Assert.Equal(1, StoredRules().Count)
        Assert.True(StoredRules()(0).Conditions.ConditionWanted(CConditions.ConditionEnum.ConditionAnySend))
        Assert.Equal(2, t_page.grdSafeguardSendRules.Rows.Count)
        Assert.Equal(StoredRules()(0).Actions.AsText(), t_page.grdSafeguardSendRules(1, 2))
    End Sub

    <Fact>
    Public Sub EditShowsTheStoredRuleAndStoresTheChange()
        StoreRules("first", "second")
        Dim t_page As UC1 = OpenPage()

        ' RowSel 2 picks the second rule, because row 0 is the header. Double-clicking the grid
        ' then opens the editor on that rule.
        t_page.grdSafeguardSendRules.RowSel = 2
        Raise(t_page.grdSafeguardSendRules, "OnDoubleClick", EventArgs.Empty)
        ' The test expects each rule from StoreRules to carry a ticked subject-contains condition
        ' with the given text and a ticked stop-message action.
        Assert.Equal("second", Editor().txtConditionSubjectContains.Text)
        Assert.True(Editor().chkConditionSubjectContains.Checked)
        Assert.True(Editor().chkActionStopMessageWanted.Checked)

        Editor().txtConditionSubjectContains.Text = "changed"
        Editor().cmdOk.PerformClick()

        ' Only the edited rule changes: the first keeps its text, and the grid's row 2, column 1
        ' shows the new condition text.
        Assert.Equal("changed", StoredRules()(1).Conditions.SubjectContains)
        Assert.Equal("first", StoredRules()(0).Conditions.SubjectContains)
        Assert.Contains("changed", CStr(t_page.grdSafeguardSendRules(2, 1)))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRuleAndRenumbers()
        StoreRules("first", "second")
        Dim t_page As UC1 = OpenPage()

        ' Row 1 is the first rule. Deleting it leaves "second", renumbered from 2 to 1 both in
        ' storage and in the grid's first column.
        t_page.grdSafeguardSendRules.RowSel = 1
        t_page.cmdEmailDelete.PerformClick()

        Assert.Equal(1, StoredRules().Count)
        Assert.Equal("second", StoredRules()(0).Conditions.SubjectContains)
        Assert.Equal(1, StoredRules()(0).RuleId)
        Assert.Equal(1, t_page.grdSafeguardSendRules(1, 0))

        ' No row is picked again before the second delete, yet the remaining rule is expected to
        ' go. With no rules left, Edit and Delete must be disabled.
        t_page.cmdEmailDelete.PerformClick()
        Assert.Equal(0, StoredRules().Count)
        Assert.False(t_page.cmdEmailEdit.Enabled)
        Assert.False(t_page.cmdEmailDelete.Enabled)
    End Sub

    <Fact>
    Public Sub EditorHelpersFillWildcardsStyleTabAndRecipients()
        Dim t_page As UC1 = OpenPage()
        t_page.cmdEmailAdd.PerformClick()
        Dim t_editor As frmEditRule = Editor()

        ' On validation each comma- or semicolon-separated domain is wrapped in asterisks, a
        ' quoted entry stays as typed, and the list is rejoined with "; ". So "acme.com, beta.org;
        ' "exact"" becomes "*acme.com*; *beta.org*; "exact"".
        t_editor.txtConditionHavingDomains.Text = "acme.com, beta.org; ""exact"""
        Raise(t_editor.txtConditionHavingDomains, "OnValidating", New ComponentModel.CancelEventArgs)
        Assert.Equal("*acme.com*; *beta.org*; ""exact""", t_editor.txtConditionHavingDomains.Text)

        t_editor.txtActionDisplayHTMLPathToFile.Text = ""
        t_editor.cboActionDisplayStyleWanted.Text = "HTML"
        ' Choosing HTML with an empty path is expected to switch the style tabs to index 3 and
        ' fill in the default template file.
        Raise(t_editor.cboActionDisplayStyleWanted, "OnDropDownClosed", EventArgs.Empty)
        Assert.Equal(3, t_editor.dockingTabStyles.SelectedIndex)
        Assert.EndsWith("WarningContents-SafeguardSend.html", t_editor.txtActionDisplayHTMLPathToFile.Text)

        ' The default template's path drives the file dialog checks. Neither Cancel nor Open may
        ' show a message. Open must store the file's folder as MRUPath and put the path in the box
        ' with forward slashes.
        Dim t_template As String = t_editor.txtActionDisplayHTMLPathToFile.Text
        t_editor.vsIndexTab.SelectedIndex = 1
        t_editor.txtActionDisplayHTMLPathToFile.Text = ""
        Assert.Empty(Answering(AddressOf t_editor.cmdActionHTMLChooseFile.PerformClick, Sub(dialog) Press(dialog, "Cancel")))
        t_editor.txtActionDisplayHTMLPathToFile.Text = t_template
        Assert.Empty(Answering(AddressOf t_editor.cmdActionHTMLChooseFile.PerformClick, Sub(dialog) Press(dialog, "Open")))
        Assert.Equal(IO.Path.GetDirectoryName(t_template), Stored("MRUPath"))
        Assert.Equal(t_template.Replace("\", "/"), t_editor.txtActionDisplayHTMLPathToFile.Text)

        ' The CC/BCC dialog is expected to show the "; "-separated recipients one per line. On its
        ' OK, the edited lines are joined back with "; ".
        Dim t_shown As String = Nothing
        t_editor.txtActionCCBCCRecipients.Text = "ann@acme.com; bob@acme.com"
        Answering(AddressOf t_editor.btnActionCCBCCSelect.PerformClick,
                  Sub(dialog)
                      Dim t_lines As TextBox = CType(dialog.Controls.Find("txtRecipients", True)(0), TextBox)
                      t_shown = t_lines.Text
                      t_lines.Text = "cy@acme.com" & vbCrLf & "di@acme.com"
                      CType(dialog.Controls.Find("cmdOk", True)(0), Button).PerformClick()
                  End Sub)
        Assert.Equal({"ann@acme.com", "bob@acme.com"}, t_shown.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        Assert.Equal("cy@acme.com; di@acme.com", t_editor.txtActionCCBCCRecipients.Text)
    End Sub

    <Fact>
    Public Sub ApplyStoresSettingsAndAChangeTellsTheHost()
        Dim t_page As UC1 = OpenPage()
        ' A freshly opened page must be clean and must not yet have notified the host. The three
        ' edits below together notify it only once. Resizing a grid column adds a second
        ' notification.
        Assert.False(Page.Dirty)
        Assert.Equal(0, Host.StatusChanges)

        t_page.txtFormsList.Text = "IPM.Note.Other"
        t_page.ChkEnableReportingLogWanted.Checked = True
        t_page.TxtReportingLogDirectory.Text = "/tmp/logs\"
        Assert.True(Page.Dirty)
        Assert.Equal(1, Host.StatusChanges)
        CType(t_page.grdSafeguardSendRules, DataGridView).Columns(1).Width = 200
        Assert.Equal(2, Host.StatusChanges)

        ' Apply clears the dirty flag and stores each setting as text. The checkbox is stored as
        ' "True", the log directory keeps its trailing backslash, and the conditions column width
        ' is stored as "200".
        Page.Apply()

        Assert.False(Page.Dirty)
        Assert.Equal("IPM.Note.Other", Stored("FormsList"))
        Assert.Equal("True", Stored("ReportingWanted"))
        Assert.Equal("/tmp/logs\", Stored("ReportingLogDirectory"))
        Assert.Equal("200", Stored("WidthConditions"))
    End Sub

    <Fact>
    Public Sub MovingOverAButtonShowsItsHotHelpOnce()
        Dim t_page As UC1 = OpenPage()
        Dim t_move As New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)

        ' Two moves over Add give a single help entry. Each button's help is shown the first time
        ' the mouse reaches it, so three buttons give three entries.
        Raise(t_page.cmdEmailAdd, "OnMouseMove", t_move)
        Raise(t_page.cmdEmailAdd, "OnMouseMove", t_move)
        Raise(t_page.cmdEmailEdit, "OnMouseMove", t_move)
        Raise(t_page.cmdEmailDelete, "OnMouseMove", t_move)
        Assert.Equal({"Add a new rule.", "Edit the selected rule.", "Delete the selected rule."}, Host.HotHelp)

        ' The ResetHelpText message answers "ok" and lets Delete show its help again, which makes
        ' a fourth entry.
        Assert.Equal("ok", Page.SendPropMessage("ResetHelpText", ""))
        Raise(t_page.cmdEmailDelete, "OnMouseMove", t_move)
        Assert.Equal("Delete the selected rule.", Host.HotHelp.Last())
        Assert.Equal(4, Host.HotHelp.Count)
    End Sub

    <Fact>
    Public Sub TheHostEnablesThePageUnlessAStoredSettingSaysOtherwise()
        StoreRules("secret")
        Dim t_page As UC1 = OpenPage()
        Assert.True(t_page.vsIndexTab1.Enabled)

        ' The host's Enabled value reaches the tab control. A stored PropPageEnabled of "False"
        ' keeps the tabs disabled even when the host enables the page.
        Page.Enabled = False
        Assert.False(t_page.vsIndexTab1.Enabled)

        Store("PropPageEnabled", "False")
        Page.Enabled = True
        Assert.False(t_page.vsIndexTab1.Enabled)
    End Sub

    <Fact>
    Public Sub ShownAgainWithRefreshWantedReloadsTheRulesOnce()
        StoreRules("first")
        Dim t_page As UC1 = OpenPage()
        ' The rules are replaced in storage after the page has opened. Hiding and showing the page
        ' with RefreshRulesWanted set must reload them as header plus two rows and store the flag
        ' back as "False".
        StoreRules("first", "second")
        Store("RefreshRulesWanted", "True")

        t_page.Visible = False
        t_page.Visible = True

        Assert.Equal(3, t_page.grdSafeguardSendRules.Rows.Count)
        Assert.Equal("False", Stored("RefreshRulesWanted"))
    End Sub

End Class
