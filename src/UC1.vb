' Implements the Safeguard Send property page that the host drives through IModulePropAPI. It
' shows the send rules from a CRules collection in a grid and opens a frmEditRule window to add or
' edit a rule. Page options are read and written with GetSetting and SaveSetting under one
' settings section. The host calls SetHost first, then LoadValues (also run by the Load handler)
' to fill the controls, then Apply to persist options, and reads Dirty for unsaved option edits.
' Rule changes are saved at once, by the delete handler or by the editor's AllDone handler, and
' Apply never saves them. A reporting tab parses a semicolon-delimited log file into per-user
' totals and writes them to a CSV file.
Imports ElnetoShared
Imports ElnetoShared.CYSUtil
Imports ElnetoInterfaceEngine

''' <summary>
''' COM ProgId under which a host can create this control by name.
''' </summary>
<System.Runtime.InteropServices.ProgId("UC1_NET.UC1")>
Public Class UC1
    Implements IModulePropAPI

    ''' <summary>
    ''' Title used on the locked-rule message boxes shown by Edit and Delete.
    ''' </summary>
    Private Const m_friendlyName As String = "Safeguard Send"
    ''' <summary>
    ''' Settings section used by every GetSetting and SaveSetting call here; it also names the
    ''' language strings to load and the source passed to CLog.
    ''' </summary>
    Private Const m_section As String = "SafeguardSend"

    ''' <summary>
    ''' Grid column indexes. Column 0 holds the RuleId, which Edit and Delete read back from the
    ''' selected row to find the rule in m_rules.
    ''' </summary>
    Private Const m_colExecutionOrderId As Integer = 0
    Private Const m_colCondition As Integer = 1
    Private Const m_colAction As Integer = 2

    ''' <summary>
    ''' Late-bound host object, so OutlookApplication, engine, SetHotHelp and OnStatusChange are
    ''' resolved at run time, and a member the host lacks fails only when it is called.
    ''' </summary>
    Private m_host As Object

    'General objects
    Private m_engine As IEngineAPI

    ''' <summary>
    ''' Set by SetDirty, cleared by Apply and by the Load handler, and reported to the host through
    ''' Dirty.
    ''' </summary>
    Private m_isDirty As Boolean
    ''' <summary>
    ''' While True, SetDirty does not mark the page dirty. LoadValues and the Load handler set it
    ''' because filling controls fires the same change handlers a user edit does.
    ''' </summary>
    Private m_initializing As Boolean

    ''' <summary>
    ''' Name of the control whose help text was last sent to the host, so repeated mouse moves over
    ''' one control send it only once. Empty means the next mouse-over always sends.
    ''' </summary>
    Private m_lastHotHelp As String
    ''' <summary>
    ''' Error text sent to the host with each hot-help update; RefreshErrorState resets it to empty.
    ''' </summary>
    Private m_errorState As String

    ''' <summary>
    ''' Help texts keyed by control name, built by LoadHelpText from m_langStrings.
    ''' </summary>
    Private m_helpTexts As Dictionary(Of String, String)
    ''' <summary>
    ''' Localized strings for this section, filled by YSUtil_LoadLanguageStrings in the Load
    ''' handler.
    ''' </summary>
    Private m_langStrings As Dictionary(Of String, String)


    'rule object variables
    Private m_rules As SafeguardSend.SafeguardSendShared.CRules
    ''' <summary>
    ''' Rule being added, edited or deleted. AllDone reads it after the editor closes, and the Add,
    ''' Edit and Delete buttons stay disabled while the editor is open, so it cannot be swapped in
    ''' between.
    ''' </summary>
    Private m_rule As SafeguardSend.SafeguardSendShared.CRule

    ''' <summary>
    ''' Tells AllDone whether to add m_rule to m_rules. An edited rule came from m_rules.Find, so it
    ''' is not added a second time.
    ''' </summary>
    Private m_addingNewRule As Boolean

    ''' <summary>
    ''' WithEvents so that AllDone is handled here. AllDone sets the reference back to Nothing.
    ''' </summary>
    Private WithEvents m_frmEditRule As frmEditRule


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Indicates that we're dirty.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub SetDirty()

        ' Changes made while controls are being filled are not user edits, so only later changes
        ' mark the page dirty and notify the host.
        If Not m_initializing Then
            m_isDirty = True

            If m_host IsNot Nothing Then m_host.OnStatusChange()
        End If

        ' Runs even during initialization, clearing the error state and the host's hot-help text
        ' each time.
        RefreshErrorState()

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  A grid column was resized
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub grdSafeguardSendRules_AfterResizeColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdSafeguardSendRules.AfterResizeColumn
        ' A resized column counts as an unsaved change because Apply persists the column widths.
        SetDirty()
    End Sub


    ' ***********************************************************************************
    ' Subroutine:   
    ' Purpose:  Double-clicking an element of the file list is the same as clicking Edit
    '
    ' Inputs:
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Private Sub grdSafeguardSendRules_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grdSafeguardSendRules.DoubleClick

        ' Goes through the Edit handler only while Edit is enabled, so a double-click does nothing
        ' while the editor is open or when the grid holds no rules.
        If cmdEmailEdit.Enabled Then cmdEmailEdit_Click(cmdEmailEdit, New System.EventArgs())

    End Sub


    ' ***********************************************************************************
    ' Subroutine:   
    ' Purpose:  Create a new rule by bringing up the Rule Editor window
    '
    ' Inputs:
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Private Sub cmdEmailAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEmailAdd.Click

        Dim t_olApp As Microsoft.Office.Interop.Outlook.Application
        Dim t_olNamespace As Microsoft.Office.Interop.Outlook.NameSpace
        ' Progress marker written into the error message, showing how far the handler got before
        ' it failed.
        Dim t_lastLineNumber As Integer = 2

        On Error GoTo ErrHandler

        'create a new rule, set default values
        m_rule = New SafeguardSend.SafeguardSendShared.CRule
        ' The new id is one past the current count; with 3 rules loaded the new rule gets RuleId
        ' 4.
        m_rule.RuleId = m_rules.Count + 1


        If m_rule IsNot Nothing Then

            t_lastLineNumber = 4
            ' The MAPI namespace from the host's Outlook application is handed to the editor. A
            ' host without OutlookApplication fails here and lands in ErrHandler.
            t_olApp = m_host.OutlookApplication
            t_olNamespace = t_olApp.GetNamespace("MAPI")

            t_lastLineNumber = 6


            ' All three buttons stay disabled until AllDone runs, which keeps a second editor from
            ' being opened over this one.
            cmdEmailAdd.Enabled = False
            cmdEmailEdit.Enabled = False
            cmdEmailDelete.Enabled = False

            t_lastLineNumber = 8
            ' Makes AllDone add this rule to m_rules when the user accepts it.
            m_addingNewRule = True

            'create a new instance of the Rule Editor form
            m_frmEditRule = New frmEditRule

            m_frmEditRule.Rule = m_rule

            m_frmEditRule.OlNamespace = t_olNamespace

            ' Show is modeless, so this handler returns at once and the user's choice arrives
            ' later through AllDone.
            m_frmEditRule.Show()

            ' Only the local references are dropped; the editor keeps its own reference through
            ' OlNamespace.
            t_olNamespace = Nothing
            t_olApp = Nothing

        End If


        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " &
                                 "LastLineNumber: " & t_lastLineNumber & ";  " &
                                 "Reason: " & Err.Description

        ' The message carries the progress marker and Err.Description, with the handler name as
        ' title.
        YSUtil_MsgBox(t_string, vbOKOnly, "SafeguardSend.cmdEmailAdd_Click")
        Exit Sub


    End Sub


    ' ***********************************************************************************
    ' Subroutine:   
    ' Purpose:  Edit an existing rule by bringing up the Rule Editor window
    '
    ' Inputs:
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Private Sub cmdEmailEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEmailEdit.Click

        Dim t_olApp As Microsoft.Office.Interop.Outlook.Application
        Dim t_olNamespace As Microsoft.Office.Interop.Outlook.NameSpace
        Dim t_ruleId As Integer
        ' Progress marker written into the error message.
        Dim t_lastLineNumber As Integer = 2


        On Error GoTo ErrHandler

        ' The first column holds the RuleId. RowSel counts the header as row 0, so the first rule
        ' is row 1.
        t_ruleId = CInt(grdSafeguardSendRules.Item(grdSafeguardSendRules.RowSel, m_colExecutionOrderId))

        ' Find looks the rule up by its RuleId, not by grid row; when nothing matches, m_rule is
        ' Nothing and the editor is not opened.
        m_rule = m_rules.Find(t_ruleId)

        ' The number of leading grid rows that cannot be edited or deleted, read from the saved
        ' setting. A value typed into txtLockedRules takes effect only after Apply. CInt raises an
        ' error, handled by ErrHandler, when the stored text is not a number.
        Dim t_lockedRulesCount As Integer = CInt(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "LockedRulesCount", "0"))

        'check if rule is locked from being edited
        If t_lockedRulesCount > 0 Then
            ' Compares the grid row rather than the RuleId. With LockedRulesCount 2, rows 1 and 2
            ' are refused and row 3 opens normally.
            If grdSafeguardSendRules.RowSel <= t_lockedRulesCount Then
                MsgBox("This rule is locked, and cannot be changed.", , m_friendlyName)
                Exit Sub
            End If
        End If

        If m_rule IsNot Nothing Then

            t_lastLineNumber = 4

            ' Same late-bound lookup of the MAPI namespace as in the Add handler.
            t_olApp = m_host.OutlookApplication
            t_olNamespace = t_olApp.GetNamespace("MAPI")

            t_lastLineNumber = 6

            ' The buttons stay disabled until AllDone re-enables them.
            cmdEmailAdd.Enabled = False
            cmdEmailEdit.Enabled = False
            cmdEmailDelete.Enabled = False


            ' Tells AllDone to save without adding, since this rule is already in m_rules.
            m_addingNewRule = False

            'create a new instance of the Rule Editor form if one does not already exist
            If m_frmEditRule Is Nothing Then
                m_frmEditRule = New frmEditRule
            End If

            m_frmEditRule.Rule = m_rule

            m_frmEditRule.OlNamespace = t_olNamespace

            m_frmEditRule.Show()


            t_olNamespace = Nothing
            t_olApp = Nothing

        End If

        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " &
                                 "LastLineNumber: " & t_lastLineNumber & ";  " &
                                 "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, vbOKOnly, "SafeguardSend.cmdEmailEdit_Click")
        Exit Sub


    End Sub


    ' ***********************************************************************************
    ' Subroutine:   
    ' Purpose:  Delete a rule
    '
    ' Inputs:
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Private Sub cmdEmailDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEmailDelete.Click

        Dim t_ruleId As Integer
        ' Progress marker written into the error message.
        Dim t_lastLineNumber As Integer = 2

        On Error GoTo ErrHandler

        'get the selected RuleID
        t_ruleId = CInt(grdSafeguardSendRules.Item(grdSafeguardSendRules.RowSel, m_colExecutionOrderId))


        m_rule = m_rules.Find(t_ruleId)


        ' Deleting follows the same lock rule as editing: grid rows up to LockedRulesCount are
        ' refused.
        Dim t_lockedRulesCount As Integer = CInt(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "LockedRulesCount", "0"))

        'check if rule is locked from being edited
        If t_lockedRulesCount > 0 Then
            If grdSafeguardSendRules.RowSel <= t_lockedRulesCount Then
                MsgBox("This rule is locked, and cannot be changed.", , m_friendlyName)
                Exit Sub
            End If
        End If

        If m_rule IsNot Nothing Then

            t_lastLineNumber = 4

            ' The rule is removed by RuleId and the collection is saved at once, with no
            ' confirmation and without waiting for Apply.
            m_rules.Remove(t_ruleId)

            t_lastLineNumber = 6

            m_rules.Save()


            ' Rebuilds the grid from the collection: InitializeGrid leaves only the header row and
            ' FillGrid adds a row per rule.
            InitializeGrid()

            FillGrid()

            t_lastLineNumber = 8
            ' A row count of 1 means only the header row is left.
            If grdSafeguardSendRules.Rows.Count = 1 Then
                Me.cmdEmailDelete.Enabled = False
                Me.cmdEmailEdit.Enabled = False
            End If

        End If


        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " &
                                 "LastLineNumber: " & t_lastLineNumber & ";  " &
                                 "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, vbOKOnly, "SafeguardSend.cmdEmailDelete_Click")
        Exit Sub


    End Sub

    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  The Rule Editor window is closed; save the rule if it was accepted.
    ' ***********************************************************************************
    Private Sub m_frmEditRule_AllDone(ByRef results As Microsoft.VisualBasic.MsgBoxResult) Handles m_frmEditRule.AllDone

        On Error GoTo ErrHandler

        ' Add is always re-enabled. Edit and Delete come back only when the grid has at least one
        ' rule row, and Delete also depends on DisableEditRuleOK.
        cmdEmailAdd.Enabled = True

        If grdSafeguardSendRules.Rows.Count > 1 Then
            cmdEmailEdit.Enabled = True

            ' When DisableEditRuleOK is True, Delete stays disabled. FillGrid and the Load handler
            ' check the same setting.
            If CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "DisableEditRuleOK", "False")) Then
                cmdEmailDelete.Enabled = False
            Else
                cmdEmailDelete.Enabled = True
            End If
        End If

        ' Only an OK result saves the rules and redraws the grid; any other result skips both.
        If results = MsgBoxResult.Ok Then
            ' Logs the condition and action text of the rule before it is saved.
            WriteToLog("frmEditRule.AllDone", "Writing rule conditions: " & m_rule.Conditions.AsText())
            WriteToLog("frmEditRule.AllDone", "Writing rule actions: " & m_rule.Actions.AsText())


            ' A rule created by Add enters the collection only here, and so only once the user
            ' accepts it.
            If m_addingNewRule Then
                m_rules.Add(m_rule)
            End If

            'save the rules
            m_rules.Save()

            'now display the updated rules
            InitializeGrid()
            FillGrid()

        End If

        ' Drops the editor so that the next Edit creates a new form.
        m_frmEditRule = Nothing


        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " &
                                 "Reason: " & Err.Description

        ' The error message uses this handler's name as its title.
        YSUtil_MsgBox(t_string, vbOKOnly, "SafeguardSend.frmEditRule.AllDone")
        Exit Sub


    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  The UserControl is displayed -- either because it's the first time, or
    '           because Properties have been chosen.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub UserControl_Show() Handles Me.Load

        On Error GoTo ErrHandler

        ' Suppresses SetDirty while controls are filled. Language strings must be loaded before
        ' LoadHelpText, because the help texts are read from m_langStrings. LoadValues sets and
        ' clears the same flag itself.
        m_initializing = True

        'Set the theme
        YSUtil_SetTheme(Me)


        'Load up the language strings
        YSUtil_LoadLanguageStrings(m_langStrings, m_section)

        'Help text is in a separate file.
        LoadHelpText()


        'Initialize controls from text strings.
        SetControlsWithLocalStrings()

        'Set your initial values
        LoadValues()

        'Mark your current state
        m_isDirty = False

        ' LoadValues has already cleared the flag; it is cleared again here so the page is
        ' editable even when LoadValues fails.
        m_initializing = False

        ' Applied after LoadValues, so it overrides the Delete button state that FillGrid set.
        If CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "DisableEditRuleOK", "False")) Then
            cmdEmailDelete.Enabled = False
        End If

        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " & _
                                 "Reason: " & Err.Description

        ' The error message uses this handler's name as its title.
        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UserControl_Show")
        Exit Sub


    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Release objects
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub UserControl_Terminate()

        ' Drops the references to the editor, the dictionaries, the host and the engine.
        m_frmEditRule = Nothing

        'help text
        m_helpTexts = Nothing
        m_langStrings = Nothing

        m_host = Nothing
        m_engine = Nothing


    End Sub
    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Initialize fields
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub InitializeGrid()

        ' FillGrid does not clear the grid, so every refresh calls this first to reset the grid to
        ' its header row.
        On Error GoTo ErrHandler

        WriteToLog("InitializeGrid", "Starting")

        ' Clears cell text only; the row and column counts below reduce the grid to the single
        ' fixed header row that AddItem appends after.
        Me.grdSafeguardSendRules.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        ' Three columns, matching the rule-id, conditions and actions column constants.
        Me.grdSafeguardSendRules.Cols.Count = 3
        Me.grdSafeguardSendRules.Rows.Count = 1
        Me.grdSafeguardSendRules.Rows.Fixed = 1

        Dim t_width As Integer

        grdSafeguardSendRules.Cols(m_colExecutionOrderId).Caption = "Rule"
        grdSafeguardSendRules.Cols(m_colExecutionOrderId).Name = "Rule"
        grdSafeguardSendRules.Cols(m_colExecutionOrderId).Visible = True
        ' The rule column is typed as Integer, matching the RuleId that Edit and Delete read back
        ' with CInt.
        grdSafeguardSendRules.Cols(m_colExecutionOrderId).DataType = GetType(Integer)
        ' Widths come from the settings written by Apply. The defaults are 40 for the rule column
        ' and 150 for each text column.
        t_width = CInt(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "WidthRule", 40))
        grdSafeguardSendRules.Cols(m_colExecutionOrderId).Width = t_width

        grdSafeguardSendRules.Cols(m_colCondition).Caption = "Conditions"
        grdSafeguardSendRules.Cols(m_colCondition).Name = "Conditions"
        grdSafeguardSendRules.Cols(m_colCondition).Visible = True
        grdSafeguardSendRules.Cols(m_colCondition).DataType = GetType(String)
        t_width = CInt(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "WidthConditions", 150))
        grdSafeguardSendRules.Cols(m_colCondition).Width = t_width

        grdSafeguardSendRules.Cols(m_colAction).Caption = "Actions"
        grdSafeguardSendRules.Cols(m_colAction).Name = "Actions"
        grdSafeguardSendRules.Cols(m_colAction).Visible = True
        grdSafeguardSendRules.Cols(m_colAction).DataType = GetType(String)
        t_width = CInt(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "WidthActions", 150))
        grdSafeguardSendRules.Cols(m_colAction).Width = t_width

        ' The last column stretches to fill any remaining grid width.
        grdSafeguardSendRules.ExtendLastCol = True

        ' Sizes the header row to fit its captions.
        grdSafeguardSendRules.AutoSizeRow(0)

        WriteToLog("InitializeGrid", "Leaving")

        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " & _
                                 "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.InitializeGrid")
        Exit Sub


    End Sub
    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Fill grid control
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Public Sub FillGrid()

        ' Appends one grid row per rule. Callers run InitializeGrid first; without it, rows would
        ' be added after any rows already there.
        Dim i As Integer
        Dim t_rule As SafeguardSend.SafeguardSendShared.CRule
        Dim t_line As String
        Dim t_lastLineNumber As Integer = 2

        On Error GoTo ErrHandler

        ' The wait cursor is restored both on normal exit and in ErrHandler.
        Cursor.Current = Cursors.WaitCursor

        t_lastLineNumber = 4

        WriteToLog("FillGrid", "Rules: " & m_rules.Count)
        ' Rules are indexed from 0, but grid row 0 is the header, so rule i lands in grid row i+1.
        ' The third rule (i=2) is row 3.
        For i = 0 To (m_rules.Count - 1) Step 1

            t_rule = m_rules(i)


            ' AddItem splits the text on tabs, filling the RuleId, conditions and actions columns
            ' in that order.
            t_line = CStr(t_rule.RuleId) & vbTab &
                     t_rule.Conditions.AsText() & vbTab &
                     t_rule.Actions.AsText()

            grdSafeguardSendRules.AddItem(t_line)
            t_rule = Nothing

            ' Row height fits the condition and action text just added.
            grdSafeguardSendRules.AutoSizeRow(i + 1)


        Next i

        ' Edit and Delete are usable only when there is at least one rule, and Delete only when
        ' DisableEditRuleOK is not set.
        If m_rules.Count > 0 Then

            'now that we've populated the grid, enable all of the controls
            t_lastLineNumber = 22

            cmdEmailEdit.Enabled = True

            If CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "DisableEditRuleOK", "False")) Then
                cmdEmailDelete.Enabled = False
            Else
                cmdEmailDelete.Enabled = True
            End If

        Else

            ' With no rules nothing can be selected, so both buttons are disabled.
            cmdEmailEdit.Enabled = False
            cmdEmailDelete.Enabled = False

        End If


        ' Restores the default cursor.
        Cursor.Current = Cursors.Default

        Exit Sub


ErrHandler:     ' Error-handling routine.
        Cursor.Current = Cursors.Default

        Dim t_string As String = "Error occurred at line " & t_lastLineNumber & ".  " &
                                 "Reason: " & Err.Description

        ' The message includes the progress marker, with the method name as title.
        YSUtil_MsgBox(t_string, vbOKOnly, "SafeguardSend.FillGrid")
        Exit Sub

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Handle checkbox changes.  Name is misleading.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub chkShowMultiplePromptsWanted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowMultiplePromptsWanted.CheckedChanged

        ' Every option control funnels into SetDirty so the host sees unsaved changes; Apply later
        ' writes the values.
        SetDirty()

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Handle checkbox changes.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub chkShowDomainsOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowDomainsOnly.CheckedChanged

        ' Marks the page dirty; Apply saves this checkbox as ShowDomainsOnly.
        SetDirty()

    End Sub

    Private Sub chkUserAcknowledgeWanted_CheckedChanged(sender As Object, e As EventArgs) Handles chkUserAcknowledgeWanted.CheckedChanged

        ' Marks the page dirty; Apply saves this checkbox as UserAcknowledgeWanted.
        SetDirty()

    End Sub

    Private Sub txtFormsList_TextChanged(sender As Object, e As EventArgs) Handles txtFormsList.TextChanged

        ' Marks the page dirty; Apply saves this text as FormsList.
        SetDirty()

    End Sub

    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Handle text changes.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub txtLockedRules_TextChanged(sender As Object, e As EventArgs) Handles txtLockedRules.TextChanged

        ' Edit and Delete read LockedRulesCount from the saved setting, so a new value here
        ' affects them only after Apply.
        SetDirty()

    End Sub

    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Set the host property to whomever is hosting us.
    '
    ' Inputs:   theHost -- this will generally be the MainLite app.
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Public Sub SetHost(ByRef theHost As Object) Implements IModulePropAPI.SetHost

        ' Must run before anything that uses m_host. The host is stored before engine is read, so
        ' m_host stays set even when reading engine fails.
        On Error GoTo ErrHandler

        'The host will generally be the MainLite app.
        m_host = theHost

        ' Late-bound read of the host's engine property.
        m_engine = m_host.engine

        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " & _
                                 "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.SetHost")
        Exit Sub


    End Sub

    ' ***********************************************************************************
    ' Property: Dirty
    ' Purpose:  Whether there are unsaved changes
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Public ReadOnly Property Dirty() As Boolean Implements IModulePropAPI.Dirty
        Get

            ' True after any user change outside initialization, until the next Apply or reload.
            Return m_isDirty

        End Get
    End Property

    ' ***********************************************************************************
    ' Property: Enabled
    ' Purpose:  Enable or disable the controls
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Public Shadows WriteOnly Property Enabled() As Boolean Implements IModulePropAPI.Enabled
        Set(ByVal Value As Boolean)

            ' Shadows the base Enabled property with a write-only version for the host.
            Dim t_control As Object

            ' Each control takes the PropPageEnabled setting and falls back to Value only when no
            ' setting is stored. A stored "False" disables every control even when Value is True.
            For Each t_control In Me.Controls

                'We want these controls to only be enabled if the global PropPage
                '   security is enabled.
                t_control.enabled = CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "PropPageEnabled", CStr(Value)))
            Next

            'Need to disable this if grid is empty
            If grdSafeguardSendRules.Rows.Count = 1 Then
                cmdEmailEdit.Enabled = False
                cmdEmailDelete.Enabled = False
            End If

        End Set
    End Property

    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Apply all the current changes.
    '
    ' Inputs:   
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Public Sub Apply() Implements IModulePropAPI.Apply

        'save the column widths
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "WidthRule", CStr(grdSafeguardSendRules.Cols(m_colExecutionOrderId).Width))
        ' Saved column widths, with WidthRule just above, are read back by InitializeGrid the next
        ' time the grid is built.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "WidthConditions", CStr(grdSafeguardSendRules.Cols(m_colCondition).Width))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "WidthActions", CStr(grdSafeguardSendRules.Cols(m_colAction).Width))

        ' The combo text is saved as shown, so a typed value that is not one of the listed
        ' patterns is stored too.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "DateFormat", cboDateFormat.Text)
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "TimeFormat", cboTimeFormat.Text)

        ' Booleans are stored as the text CStr produces; LoadValues reads them back with CBool.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ShowMultiplePromptsWanted", CStr(chkShowMultiplePromptsWanted.Checked))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ShowDomainsOnly", CStr(chkShowDomainsOnly.Checked))
        ' Stored as raw text without validation; Edit and Delete convert it with CInt when they
        ' run.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "LockedRulesCount", txtLockedRules.Text)
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "UserAcknowledgeWanted", CStr(chkUserAcknowledgeWanted.Checked))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "FormsList", txtFormsList.Text)

        ' Reporting options. BtnExportData and BtnClearLog read ReportingLogDirectory from this
        ' saved setting, not from the text box.
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingWanted", CStr(ChkEnableReportingLogWanted.Checked))
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingLogDirectory", TxtReportingLogDirectory.Text)
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingCSVFilePath", TxtReportingCSVFilePath.Text)

        'Mark as clean.
        m_isDirty = False

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Set values in the form, from the stored settings.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Public Sub LoadValues() Implements IModulePropAPI.LoadValues

        ' Errors jump to a message box and leave m_initializing as it was; the Load handler clears
        ' it afterwards.
        On Error GoTo ErrHandler

        'Set initializing flag.
        m_initializing = True

        ' Opens on the first tab.
        vsIndexTab1.SelectedIndex = 0

        'initialize the grid
        InitializeGrid()

        'load the rules list
        m_rules = New SafeguardSend.SafeguardSendShared.CRules
        ' The grid is filled only when Load reports success; otherwise it keeps just the header
        ' row from InitializeGrid.
        If m_rules.Load() Then
            FillGrid()
        End If


        'date formats
        cboDateFormat.Items.Clear()
        ' .NET custom date format patterns offered for choice; the one chosen is saved as text by
        ' Apply.
        cboDateFormat.Items.Add("M/d/yy")
        cboDateFormat.Items.Add("d/M/yy")
        cboDateFormat.Items.Add("MM/dd/yy")
        cboDateFormat.Items.Add("dd/MM/yy")
        cboDateFormat.Items.Add("MMM dd, yyyy")
        cboDateFormat.Items.Add("dd MMM, yyyy")
        cboDateFormat.Items.Add("ddd, MMM dd, yyyy")
        cboDateFormat.Items.Add("ddd, dd MMM, yyyy")
        cboDateFormat.Items.Add("M/d/yyyy")
        cboDateFormat.Items.Add("d/M/yyyy")
        cboDateFormat.Items.Add("MM/dd/yyyy")
        cboDateFormat.Items.Add("dd/MM/yyyy")

        ' Falls back to MM/dd/yyyy when no format has been saved.
        cboDateFormat.Text = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "DateFormat", "MM/dd/yyyy")

        'time formats
        cboTimeFormat.Items.Clear()
        ' .NET custom time patterns; tt is the AM/PM designator and H or HH gives a 24-hour clock.
        cboTimeFormat.Items.Add("h:mm:ss tt")
        cboTimeFormat.Items.Add("hh:mm:ss tt")
        cboTimeFormat.Items.Add("h:mm tt")
        cboTimeFormat.Items.Add("hh:mm tt")
        cboTimeFormat.Items.Add("H:mm:ss")
        cboTimeFormat.Items.Add("HH:mm:ss")
        cboTimeFormat.Items.Add("H:mm")
        cboTimeFormat.Items.Add("HH:mm")
        ' Falls back to h:mm tt when no format has been saved.
        cboTimeFormat.Text = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "TimeFormat", "h:mm tt")

        ' CBool parses the "True" or "False" text that Apply wrote with CStr.
        chkShowMultiplePromptsWanted.Checked = CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ShowMultiplePromptsWanted", "False"))
        chkShowDomainsOnly.Checked = CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ShowDomainsOnly", "False"))
        chkUserAcknowledgeWanted.Checked = CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "UserAcknowledgeWanted", "False"))
        txtFormsList.Text = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "FormsList", "")
        ' The default "0" means no rule is locked, because Edit and Delete check only counts above
        ' zero.
        txtLockedRules.Text = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "LockedRulesCount", "0")

        ChkEnableReportingLogWanted.Checked = CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingWanted", "False"))
        TxtReportingLogDirectory.Text = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingLogDirectory", "")
        TxtReportingCSVFilePath.Text = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingCSVFilePath", "")

        ' The report date range is not saved; on each load it starts one month back and ends now.
        DateTimePickerStart.Value = Date.Now().AddMonths(-1)
        DateTimePickerEnd.Value = Date.Now()

        ' A settings flag can lock the locked-rules count box.
        If CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "LockedRulesCountDisabled", "False")) Then
            txtLockedRules.Enabled = False
        Else
            txtLockedRules.Enabled = True
        End If


        'Set initializing flag.
        m_initializing = False

        Exit Sub

ErrHandler:     ' Error-handling routine.
        Dim t_string As String = "Error occurred.  " & _
                                 "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, vbOKOnly, "SafeguardSend.LoadValues")
        Exit Sub


    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Handle messages sent to the property page.
    '
    ' Inputs:   
    ' Returns:  
    ' Notes:
    '           
    ' ***********************************************************************************
    Public Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String Implements IModulePropAPI.SendPropMessage

        ' ResetHelpText is the only message acted on: clearing m_lastHotHelp makes the next
        ' mouse-over resend its help. Every message gets "ok".
        If theMessage = "ResetHelpText" Then
            m_lastHotHelp = ""
        End If

        Return "ok"

    End Function

    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Make sure the form gets refreshed when it's visible.
    '
    ' Inputs: 
    ' Returns:  
    ' Notes:    
    ' ***********************************************************************************
    Private Sub UC1_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        Dim t_string As String

        On Error GoTo ErrHandler


        ' Runs each time the page is shown or hidden; only the shown case can reload the rules.
        If Me.Visible Then
            WriteToLog("UC1_VisibleChanged", "Prop is now visible")

            ' The RefreshRulesWanted flag is reset before reloading, so one request causes one
            ' reload.
            If CBool(GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "RefreshRulesWanted", "False")) Then
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "RefreshRulesWanted", "False")

                m_rules = New SafeguardSend.SafeguardSendShared.CRules
                ' The result of Load is not checked here; the grid is rebuilt from whatever the
                ' new collection holds.
                m_rules.Load()

                InitializeGrid()
                FillGrid()

            End If

            'disable this for now:
            C1DockingTabPage3.TabVisible = False
        Else
            ' Hiding the page only writes a log entry.
            WriteToLog("UC1_VisibleChanged", "Prop is now invisible")

        End If

        Exit Sub


ErrHandler:
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        ' The error message uses this handler's name as its title.
        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.VisibleChanged")
        Exit Sub

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Refresh the error state, in case something changed that we should know
    '           about
    ' Inputs:   
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub RefreshErrorState()

        ' Clears the error state, then sends empty help text to the host.
        m_errorState = ""

        HandleMouseMove("")

    End Sub


    ' ***********************************************************************************
    ' Subroutine:   HandleMouseMove
    ' Purpose:      This is used when a mouse movement is trapped.  If the user moves
    '               over a control, use this method to handle is so we never put the HotHelp
    '               to the same text, so we don't end up with Flicker
    ' Inputs:       theControlName - the name of the control in question.
    ' Returns:
    ' Notes:
    '
    ' ***********************************************************************************
    Private Sub HandleMouseMove(ByRef theControlName As String)

        ' Stays empty in the clear path, so the host receives empty help text.
        Dim t_helpText As String = ""

        ' Without a host, nothing is sent and m_lastHotHelp is left unchanged.
        If m_host IsNot Nothing Then

            ' An empty name means clear: the host gets empty text and the remembered control is
            ' forgotten.
            If theControlName = "" Then

                'If this is a test to clear existing help text, then do it, but don't update m_lastHotHelp
                m_lastHotHelp = ""
                m_host.SetHotHelp(t_helpText, m_errorState)

            Else

                ' Sends only when the control changes. Moving over Edit many times sends once;
                ' moving to Delete and back to Edit sends twice more.
                If m_lastHotHelp <> theControlName Then
                    m_lastHotHelp = theControlName

                    'Get the help text.
                    t_helpText = YSUtil_GetHelpForControl(m_helpTexts, theControlName)

                    WriteToLog("HandleMouseMove", "Getting hothelp for " & theControlName)

                    ' The current error state goes to the host along with the help text.
                    m_host.SetHotHelp(t_helpText, m_errorState)

                End If
            End If

        End If


    End Sub

    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Change the text on any controls that get localized text.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub SetControlsWithLocalStrings()


    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Load up the help text strings into the dictionary.
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub LoadHelpText()

        ' Must run after the language strings are loaded; a new dictionary is built on each call.
        m_helpTexts = New Dictionary(Of String, String)

        ' Each button's help text is looked up in the language strings under a fixed key and
        ' stored under the button's name, the key HandleMouseMove passes back.
        m_helpTexts.Add(cmdEmailEdit.Name, YSUtil_GetHelpForControl(m_langStrings, "0"))
        m_helpTexts.Add(cmdEmailDelete.Name, YSUtil_GetHelpForControl(m_langStrings, "2"))
        m_helpTexts.Add(cmdEmailAdd.Name, YSUtil_GetHelpForControl(m_langStrings, "4"))

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Show the hot help for the Edit button
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub cmdEmailEdit_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdEmailEdit.MouseMove

        With cmdEmailEdit
            ' The button name is the key that LoadHelpText stored this help under.
            HandleMouseMove(.Name)
        End With

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Show the hot help for the Delete button
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub cmdEmailDelete_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdEmailDelete.MouseMove

        With cmdEmailDelete
            ' The button name is the key that LoadHelpText stored this help under.
            HandleMouseMove(.Name)
        End With

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Show the hot help for the Add button
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub cmdEmailAdd_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdEmailAdd.MouseMove

        With cmdEmailAdd
            ' The button name is the key that LoadHelpText stored this help under.
            HandleMouseMove(.Name)
        End With

    End Sub


    ' ***********************************************************************************
    ' Subroutine:
    ' Purpose:  Write to the log
    '
    ' Inputs:
    ' Returns:
    ' Notes:    
    ' ***********************************************************************************
    Private Sub WriteToLog(ByVal functionName As String, ByVal msg As String, Optional ByVal forceIt As Boolean = False)

        Dim t_error As String
        Dim t_cLog As CLog

        On Error GoTo ErrHandler

        ' A new CLog is created for each message, tagged with this page's section; forceIt is
        ' passed through unchanged.
        t_cLog = New CLog
        t_cLog.SaveMessage(m_section, functionName, msg, forceIt)
        t_cLog = Nothing

        Exit Sub

ErrHandler:
        t_error = "Error occurred.  " & _
                   "Reason: " & Err.Description

        ' A logging failure is shown as a message box and is not passed back to the caller.
        YSUtil_MsgBox(t_error, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.WriteToLog")
        Exit Sub

    End Sub

    ''' <summary>
    ''' Replaces a path's drive root with the network share the drive maps to, if there is one.
    ''' </summary>
    Public Function ConvertToUncPath(filePath As String) As String

        ' GetPathRoot gives "Z:\" for "Z:\Reports", and removing backslashes leaves "Z:", the form
        ' that Win32_LogicalDisk uses for Caption.
        Dim root As String = System.IO.Path.GetPathRoot(filePath).Replace("\", "")
        ' Stays equal to the root when no mapped drive matches, so local paths come back
        ' unchanged.
        Dim unc As String = root
        Dim t_string As String

        On Error GoTo ErrHandler

        ' Queries WMI for every logical disk; the searcher is disposed when the Using block ends.
        Using searcher As System.Management.ManagementObjectSearcher =
            New System.Management.ManagementObjectSearcher(
                New System.Management.ObjectQuery("select * from Win32_LogicalDisk"))

            ' Stops at the first matching mapped drive.
            For Each lpm As System.Management.ManagementObject In searcher.Get()

                'only check driver type 4
                If lpm.Item("DriveType").ToString() = "4" Then
                    'if the driver matchs the dir, then get the unc path
                    If root = lpm.Item("Caption").ToString() Then
                        unc = lpm.Item("ProviderName").ToString()
                        Exit For
                    End If
                End If
            Next

        End Using

        ' For "Z:\Reports" with Z: mapped to \\host\share, the result is "\\host\share\Reports".
        Return filePath.Replace(root, unc)

ErrHandler:     ' Error-handling routine.
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.ConvertToUncPath")

        ' An empty string is returned after an error is shown.
        Return ""

    End Function

    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click

        Dim t_string As String

        On Error GoTo ErrHandler

        ' Only an accepted dialog with a non-empty folder changes the text box.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            If FolderBrowserDialog1.SelectedPath.Length > 0 Then
                ' The trailing separator is needed because the log path is formed by appending the
                ' file name directly to this directory. Apply stores this text as the
                ' ReportingLogDirectory setting that BtnExportData_Click and BtnClearLog_Click read.
                TxtReportingLogDirectory.Text = ConvertToUncPath(FolderBrowserDialog1.SelectedPath) & "\"
            End If
        End If

        Exit Sub

ErrHandler:     ' Error-handling routine.
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.BtnBrowse_Click")

        Exit Sub

    End Sub

    Private Sub BtnCSVFilePath_Click(sender As Object, e As EventArgs) Handles BtnCSVFilePath.Click

        Dim t_string As String

        On Error GoTo ErrHandler

        ' CheckFileExists is off so the user can name a file that does not exist yet; WriteLogData
        ' creates it at export.
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.CheckFileExists = False
        OpenFileDialog1.Filter = "CSV files (*.CSV)|*.csv"
        OpenFileDialog1.Title = "Create CSV file:"
        ' Suggests a default file name for the CSV output.
        OpenFileDialog1.FileName = "SafeguardSendReporting.csv"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If OpenFileDialog1.FileName.Length > 0 Then
                ' Only fills the text box. Apply saves it, but BtnExportData reads the text box
                ' directly, so export uses the shown path even before Apply.
                TxtReportingCSVFilePath.Text = OpenFileDialog1.FileName
            End If
        End If

        Exit Sub

ErrHandler:     ' Error-handling routine.
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.BtnCSVFilePath_Click")

        Return

    End Sub

    Private Sub BtnExportData_Click(sender As Object, e As EventArgs) Handles BtnExportData.Click

        Dim t_string As String
        Dim logFileStreamReader As System.IO.StreamReader = Nothing

        ' The log path is the saved directory with a fixed file name appended, so the directory
        ' must end with a separator, which BtnBrowse adds. A directory typed in but not yet
        ' applied is not used.
        Dim t_reportingLogPath As String = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingLogDirectory", "") & "SafeguardSendReporting.log"
        ' The status text is cleared at the start and set to "Export Done" at the end, whether or
        ' not a log file existed.
        lblStat.Text = ""

        On Error GoTo ErrHandler

        ' No log file means no CSV is written.
        If System.IO.File.Exists(t_reportingLogPath) Then

            ' Create new DataTable.
            Dim table As DataTable = New DataTable("LogData")

            'Columns creating
            table.Columns.Add("UserName", GetType(System.String))
            ' One Rule<N>TotalViolations column is added per rule, followed by three totals
            ' columns. With 3 rules the table has 8 columns: UserName, Email, Rule1 to Rule3,
            ' RulesTotalViolations, RulesTotalViolationsDeclines and ViolationDetails.
            table.Columns.Add("Email", GetType(System.String))

            For y As Integer = 0 To m_rules.Count - 1 Step 1
                table.Columns.Add("Rule" & (y + 1).ToString & "TotalViolations", GetType(System.String))
            Next

            table.Columns.Add("RulesTotalViolations", GetType(System.String))
            table.Columns.Add("RulesTotalViolationsDeclines", GetType(System.String))
            table.Columns.Add("ViolationDetails", GetType(System.String))

            'Reading the log file
            logFileStreamReader = My.Computer.FileSystem.OpenTextFileReader(t_reportingLogPath)
            ' The first line is read before the loop; each pass reads the next at the bottom.
            Dim logFileStreamReaderLine As String = logFileStreamReader.ReadLine

            Dim strArray() As String, strUserName() As String, strEmail() As String, strViolationDetails() As String

            'Looping through the lines of log file
            Do

                ' Fields as parsed here: 0 is a date; 1, 2, 4, 5 and 6 are key=value pairs for
                ' user name, email, details, violation flag and decline flag; 3 is a rule label
                ' such as "Rule 2". Each value is the piece after the first "=".
                strArray = logFileStreamReaderLine.Split(";")

                'check the date is in selected datetimepicker range then proceed else ignore.
                If IsInDateRange(CDate(strArray(0)), DateTimePickerStart.Value, DateTimePickerEnd.Value) Then

                    ' User name and email identify the aggregated row; values are trimmed before
                    ' use.
                    strUserName = strArray(1).Split("=")
                    strEmail = strArray(2).Split("=")
                    Dim drRows As DataRow() = Nothing

                    If table.Rows.Count <> 0 Then
                        ' Single quotes are doubled for DataTable.Select filter syntax, so a'b
                        ' becomes a''b. No lookup runs while the table is empty.
                        drRows = table.Select("UserName = '" & strUserName(1).Trim.Replace("'", "''") & "'" & "AND Email = '" & strEmail(1).Trim.Replace("'", "''") & "' ")
                    End If

                    ' One output row per user and email pair; later lines for the same pair add to
                    ' its counters instead of adding a row.
                    If drRows IsNot Nothing AndAlso drRows.Length > 0 Then

                        'if username and email exists in the datatable then category as either Safeguated or Violations 
                        Dim drrowAddTotals As DataRow = drRows(0)

                        'update rules Total violation
                        For z As Integer = 0 To m_rules.Count - 1 Step 1

                            strViolationDetails = strArray(5).Split("=")

                            ' A rule's counter rises only when field 3 equals "Rule N" and the
                            ' violation flag value is "True".
                            If strArray(3).Trim = "Rule " & (z + 1).ToString Then
                                If strViolationDetails(1) = "True" Then
                                    Dim currentval As Integer
                                    ' Counters are stored as strings, so each is parsed with CInt,
                                    ' incremented and written back as text.
                                    currentval = CInt(drrowAddTotals("Rule" & (z + 1).ToString & "TotalViolations"))
                                    drrowAddTotals("Rule" & (z + 1).ToString & "TotalViolations") = (currentval + 1).ToString
                                End If
                            End If

                        Next

                        'update total unique violations
                        strViolationDetails = strArray(5).Split("=")
                        ' RulesTotalViolations counts every violating line for the pair, whatever
                        ' rule it names.
                        If strViolationDetails(1) = "True" Then
                            Dim t_currentval As Integer
                            t_currentval = CInt(drrowAddTotals("RulesTotalViolations"))
                            drrowAddTotals("RulesTotalViolations") = (t_currentval + 1).ToString
                        End If

                        'update total unique declines
                        strViolationDetails = strArray(6).Split("=")
                        ' The decline total comes from field 6, counted the same way.
                        If strViolationDetails(1) = "True" Then
                            Dim t_currentval As Integer
                            t_currentval = CInt(drrowAddTotals("RulesTotalViolationsDeclines"))
                            drrowAddTotals("RulesTotalViolationsDeclines") = (t_currentval + 1).ToString
                        End If

                        strViolationDetails = strArray(4).Split("=")

                        Dim strViolationDetailedList As String = CStr(drrowAddTotals("ViolationDetails"))

                        ' Details accumulate with a space between entries; "A" followed by "B"
                        ' becomes "A B".
                        drrowAddTotals("ViolationDetails") = strViolationDetailedList & " " & strViolationDetails(1).Trim

                    Else

                        'each line in log file will be unique username and email if not found then add new row
                        Dim drrowAddNew As DataRow = table.NewRow()
                        ' A new pair gets a fresh row with trimmed user name and email.
                        strUserName = strArray(1).Split("=")
                        drrowAddNew("UserName") = strUserName(1).Trim
                        strEmail = strArray(2).Split("=")
                        drrowAddNew("Email") = strEmail(1).Trim

                        ' set the rule counts for the new row
                        For z As Integer = 0 To m_rules.Count - 1 Step 1
                            strViolationDetails = strArray(5).Split("=")
                            ' Every rule column starts at "0"; the matching rule gets "1" when
                            ' flagged. With 3 rules, field 3 "Rule 2" and flag True, the row holds
                            ' 0, 1, 0.
                            drrowAddNew("Rule" & (z + 1).ToString & "TotalViolations") = "0"
                            If strArray(3).Trim = "Rule " & (z + 1).ToString Then
                                If strViolationDetails(1) = "True" Then
                                    drrowAddNew("Rule" & (z + 1).ToString & "TotalViolations") = "1"
                                Else
                                    drrowAddNew("Rule" & (z + 1).ToString & "TotalViolations") = "0"
                                End If
                            End If
                        Next

                        strViolationDetails = strArray(5).Split("=")
                        ' Here the flag is trimmed before comparing with "True".
                        If strViolationDetails(1).Trim = "True" Then
                            drrowAddNew("RulesTotalViolations") = "1"
                        Else
                            drrowAddNew("RulesTotalViolations") = "0"
                        End If

                        strViolationDetails = strArray(6).Split("=")
                        ' The decline flag starts the decline total at 1 or 0.
                        If strViolationDetails(1).Trim = "True" Then
                            drrowAddNew("RulesTotalViolationsDeclines") = "1"
                        Else
                            drrowAddNew("RulesTotalViolationsDeclines") = "0"
                        End If

                        strViolationDetails = strArray(4).Split("=")

                        ' The first details entry is stored without a leading space.
                        drrowAddNew("ViolationDetails") = strViolationDetails(1).Trim

                        ' The row joins the table only after every column has been set.
                        table.Rows.Add(drrowAddNew)

                    End If

                End If

                ' ReadLine returns Nothing at end of file, which ends the loop.
                logFileStreamReaderLine = logFileStreamReader.ReadLine
            Loop Until logFileStreamReaderLine Is Nothing
            ' The reader is also closed in ErrHandler when parsing fails partway.
            logFileStreamReader.Close()

            'Writing to csv file
            WriteLogData(TxtReportingCSVFilePath.Text, table)

        End If

        ' Set after the If block, so it shows whether or not a CSV was written.
        lblStat.Text = "Export Done"


        Exit Sub

ErrHandler:     ' Error-handling routine.
        ' Releases the log file if the error came after it was opened.
        If logFileStreamReader IsNot Nothing Then logFileStreamReader.Close()
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        ' The error message uses this handler's name as its title.
        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.BtnExportData_Click")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Compares calendar dates only, inclusive at both ends.
    ''' </summary>
    Public Function IsInDateRange(ByVal sDate As DateTime, ByVal startDate As DateTime,
        ByVal endDate As DateTime) As Boolean

        Dim t_string As String

        On Error GoTo ErrHandler

        ' Formatting with the culture's short date pattern and parsing back with CDate drops the
        ' time of day. 31 Mar 15:00 becomes 31 Mar 00:00.
        Dim DTPatt As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

        sDate = CDate(sDate.ToString(DTPatt))
        startDate = CDate(startDate.ToString(DTPatt))
        endDate = CDate(endDate.ToString(DTPatt))

        ' A date on the start day is in range.
        If (DateTime.Compare(sDate, startDate) = 0) _
        Then
            Return True
        ElseIf (DateTime.Compare(sDate, startDate) > 0) _
        Then
            ' A Compare result below 1 means on or before the end day. With range 1 Mar to 31 Mar,
            ' 31 Mar is in and 1 Apr is out.
            If (DateTime.Compare(sDate, endDate) < 1) _
            Then
                Return True
            Else
                Return False
            End If
        Else
            ' Dates before the start day are out of range.
            Return False
        End If

ErrHandler:     ' Error-handling routine.
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.IsInDateRange")
        ' Reported as out of range after an error is shown.
        Return False

    End Function

    ''' <summary>
    ''' Writes the table as CSV: a header of column names, then one line per row, each value passed
    ''' through WriteCSV.
    ''' </summary>
    Public Sub WriteLogData(ByVal datFileName As String, ByVal dt As DataTable)

        'Function to create the csv file

        Dim s As New System.Text.StringBuilder()
        Dim t_string As String

        On Error GoTo ErrHandler

        'Replace any existing file.
        If System.IO.File.Exists(datFileName) _
        Then
            ' Any existing file at the path is deleted before the new content is written.
            System.IO.File.Delete(datFileName)
        End If

        'Add data to string builder.
        For Each col As DataColumn In dt.Columns
            ' Column names are escaped the same way as cell values.
            s.Append(WriteCSV(col.ColumnName.ToString()) & ",")
        Next
        ' Drops the trailing comma, so "UserName,Email," becomes "UserName,Email".
        s.Remove(s.Length - 1, 1)
        s.AppendLine()


        For Each row As DataRow In dt.Rows
            For Each col As DataColumn In dt.Columns
                ' Values are read by column name and converted with ToString.
                s.Append(WriteCSV(row(col.ColumnName).ToString()) & ",")
            Next
            ' Drops the trailing comma of each data line.
            s.Remove(s.Length - 1, 1)
            s.AppendLine()
        Next

        ' Write everything to disk.
        IO.File.WriteAllText(datFileName, s.ToString)

        Exit Sub

ErrHandler:     ' Error-handling routine.
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.WriteLogData")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Quotes a field only when it contains a comma. "a,b" is returned as "a,b" in quotes, a value
    ''' with quotes but no comma comes back unchanged, and a,"b" becomes "a,""b""" with its quotes
    ''' doubled.
    ''' </summary>
    Public Shared Function WriteCSV(input As String) As String

        'Function checks for comma and double quotes.
        'Doubles double quotes.
        'Returns quoted value if it has a comma.
        'Note: can still break if string ends with specific characters.
        Try

            ' Nothing becomes an empty field.
            If input Is Nothing Then
                Return String.Empty
            Else
                Dim containsQuote As Boolean = False
                Dim containsComma As Boolean = False

                ' Loop through each char.
                Dim length As Integer = input.Length
                For i As Integer = 0 To length - 1
                    Dim value As Char = input(i)
                    If value = """"c Then
                        containsQuote = True
                    ElseIf value = ","c Then
                        containsComma = True
                    End If
                    ' Scanning stops once both a quote and a comma have been found.
                    If containsQuote AndAlso containsComma Then
                        Exit For
                    End If
                Next

                ' Double the quotes inside the input field.
                If containsQuote AndAlso containsComma Then
                    input = input.Replace("""", """""")
                End If

                ' Quote entire field if it contains a comma.
                If containsComma Then
                    Return """" & input & """"
                Else
                    Return input
                End If
            End If

        Catch ex As Exception
            ' Any exception is rethrown unchanged to the caller.
            Throw
        End Try

    End Function

    Private Sub TxtReportingCSVFilePath_TextChanged(sender As Object, e As EventArgs) Handles TxtReportingCSVFilePath.TextChanged
        ' Export is enabled only while a CSV path is filled in.
        If TxtReportingCSVFilePath.TextLength <> 0 Then
            BtnExportData.Enabled = True
        Else : BtnExportData.Enabled = False
        End If
    End Sub

    Private Sub BtnClearLog_Click(sender As Object, e As EventArgs) Handles BtnClearLog.Click

        Dim t_string As String

        Dim logbuild As New System.Text.StringBuilder()

        On Error GoTo ErrHandler

        ' Same path rule as export: the saved directory plus the fixed log file name.
        Dim t_reportingLogPath As String = GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ReportingLogDirectory", "") & "SafeguardSendReporting.log"

        If System.IO.File.Exists(t_reportingLogPath) Then

            ' Deletes the whole reporting log without a prompt; a missing file is left alone.
            System.IO.File.Delete(t_reportingLogPath)

        End If

        Exit Sub

ErrHandler:     ' Error-handling routine.
        t_string = "Error occurred.  " & _
                   "Reason: " & Err.Description

        ' The error message uses this handler's name as its title.
        YSUtil_MsgBox(t_string, MsgBoxStyle.OkOnly, "SafeguardSend.UC1.BtnClearLog_Click")

        Exit Sub

    End Sub
End Class
