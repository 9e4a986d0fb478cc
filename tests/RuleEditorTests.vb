''' <summary>
''' The rules the editor and the page hold a rule to: the editor's refusals, the locks, and the
''' grid's row sizing.
''' </summary>
Public Class RuleEditorTests
    Inherits PageFixture

    <Fact>
    Public Sub OkRefusesEachIncompleteRuleAndKeepsTheEditorOpen()
        StoreRules("kept")
        Dim t_page As UC1 = OpenPage()
        t_page.grdSafeguardSendRules.RowSel = 1
        t_page.cmdEmailEdit.PerformClick()
        Dim t_editor As frmEditRule = Editor()
        ' The stored rule loses its only condition and action. Its changed subject text must not
        ' reach storage while OK is refused.
        t_editor.chkConditionSubjectContains.Checked = False
        t_editor.chkActionStopMessageWanted.Checked = False
        t_editor.txtConditionSubjectContains.Text = "changed"

        Dim t_refusals As New List(Of String)
        ' Answering collects the messages shown during each OK press. Each press below fixes the
        ' previous problem and brings in a new one, so each press gives one refusal.
        Dim t_pressOk As Action = Sub() t_refusals.AddRange(Answering(AddressOf t_editor.cmdOk.PerformClick))

        ' Only the missing condition is reported, although the action is missing too. Conditions
        ' are checked first, then actions, then each ticked field's value.
        t_pressOk()
        t_editor.chkConditionNumberOfRecipients.Checked = True
        ' Text that isn't a number is refused like an empty count, but only once an action exists.
        t_editor.txtConditionNumberOfRecipients.Text = "many"
        t_pressOk()
        t_editor.chkActionDisplayPromptWanted.Checked = True
        t_pressOk()
        t_editor.txtConditionNumberOfRecipients.Text = "5"
        t_editor.chkConditionHasNumberAttachments.Checked = True
        t_editor.txtConditionHasNumberAttachments.Text = ""
        t_pressOk()
        t_editor.txtConditionHasNumberAttachments.Text = "2"
        t_editor.cboActionDisplayStyleWanted.Text = "HTML"
        ' A path to a missing file is refused. The default template next to the application
        ' passes.
        t_editor.txtActionDisplayHTMLPathToFile.Text = "/nowhere/template.html"
        t_pressOk()
        t_editor.txtActionDisplayHTMLPathToFile.Text = My.Application.Info.DirectoryPath & "\WarningContents-SafeguardSend.html"
        t_editor.chkActionCCBCCWanted.Checked = True
        ' Recipients made only of blanks count as none.
        t_editor.txtActionCCBCCRecipients.Text = "  "
        t_pressOk()

        Assert.Equal({
            "Each rule must have at least one condition.  Please add at least one condition.",
            "Each rule must have at least one action.  Please add at least one action.",
            "The number of recipients must be specified in the condition.",
            "The number of attachments must be specified in the condition.",
            "The full path to the HTML template must be specified in the action.",
            "There must be at least one recipient specified in the CC/BCC action."}, t_refusals)
        ' Refusals keep the same editor open and leave the stored rule untouched.
        Assert.Same(t_editor, Editor())
        Assert.Equal("kept", StoredRules()(0).Conditions.SubjectContains)

        ' With recipients the rule, HTML style and default template included, is stored.
        t_editor.txtActionCCBCCRecipients.Text = "audit@acme.com"
        t_pressOk()
        ' The seventh press adds no message and stores the rule with its HTML style.
        Assert.Equal(6, t_refusals.Count)
        Assert.Equal("HTML", StoredRules()(0).Actions.DisplayStyleWanted)
    End Sub

    <Fact>
    Public Sub LockedRulesAreRefusedByEditAndDelete()
        StoreRules("locked", "free")
        Store("LockedRulesCount", "1")
        Dim t_page As UC1 = OpenPage()
        t_page.grdSafeguardSendRules.RowSel = 1

        ' With LockedRulesCount at 1, the first rule is locked. Edit and Delete each show the lock
        ' message, no editor opens and nothing is removed, while the second rule still opens.
        Dim t_messages As List(Of String) = Answering(
            Sub()
                t_page.cmdEmailEdit.PerformClick()
                t_page.cmdEmailDelete.PerformClick()
            End Sub)

        Assert.Equal({"This rule is locked, and cannot be changed.", "This rule is locked, and cannot be changed."}, t_messages)
        Assert.Null(Editor())
        Assert.Equal(2, StoredRules().Count)

        t_page.grdSafeguardSendRules.RowSel = 2
        t_page.cmdEmailEdit.PerformClick()
        Assert.NotNull(Editor())
    End Sub

    <Fact>
    Public Sub DisableEditRuleOkKeepsOkAndDeleteOff()
        StoreRules("first")
        Store("DisableEditRuleOK", "True")
        Dim t_page As UC1 = OpenPage()
        ' DisableEditRuleOK keeps Delete disabled both on opening and after the editor closes. The
        ' editor opens with OK disabled, and Edit stays usable.
        Assert.False(t_page.cmdEmailDelete.Enabled)

        t_page.cmdEmailEdit.PerformClick()
        Assert.False(Editor().cmdOk.Enabled)
        Editor().cmdCancel.PerformClick()

        Assert.False(t_page.cmdEmailDelete.Enabled)
        Assert.True(t_page.cmdEmailEdit.Enabled)
    End Sub

    <Fact>
    Public Sub TheLastRuleRowFitsItsTwoLineConditions()
        Dim t_rules As SafeguardSend.SafeguardSendShared.CRules = StoreRules("first", "second")
        ' A second wanted condition lengthens the second rule's conditions text. The test expects
        ' that row to be taller than the first rule's.
        t_rules(1).Conditions.ConditionWanted(SafeguardSend.SafeguardSendShared.CConditions.ConditionEnum.ConditionAnySend) = True
        t_rules.Save()

        Dim t_page As UC1 = OpenPage()
        Dim t_rows As DataGridViewRowCollection = CType(t_page.grdSafeguardSendRules, DataGridView).Rows

        Assert.True(t_rows(1).Height > t_rows(0).Height)
    End Sub

End Class
