''' <summary>
''' The stored list of rules, in order. The rules live with the page's other settings (GetSetting
''' and SaveSetting, section "SafeguardSend"): "RuleCount", then each field of rule N under
''' "RuleN.Field", e.g. "Rule1.HavingDomains" or "Rule1.ConditionAnySend". Rules are numbered by
''' position from 1, and Remove renumbers the ones left.
''' </summary>
Public Class CRules

    Private Const m_section As String = "SafeguardSend"
    Private Const m_countKey As String = "RuleCount"

    Private m_rules As New List(Of CRule)


    ' The rule at the position, counted from 0.
    Default Public ReadOnly Property Item(ByVal index As Integer) As CRule
        Get
            Return m_rules(index)
        End Get
    End Property


    Public ReadOnly Property Count() As Integer
        Get
            Return m_rules.Count
        End Get
    End Property


    ' Adds the rule at the end. Its RuleId is left as the caller set it (Count + 1 in the page).
    Public Sub Add(ByVal rule As CRule)

        m_rules.Add(rule)

    End Sub


    ' The rule with this RuleId, or Nothing when there is none.
    Public Function Find(ByVal ruleId As Integer) As CRule

        Dim t_rule As CRule

        For Each t_rule In m_rules
            If t_rule.RuleId = ruleId Then Return t_rule
        Next

        Return Nothing

    End Function


    ' Removes the rule with this RuleId, if there is one, and numbers the rest 1..Count again.
    Public Sub Remove(ByVal ruleId As Integer)

        Dim t_rule As CRule = Find(ruleId)
        Dim i As Integer

        If t_rule Is Nothing Then Exit Sub

        m_rules.Remove(t_rule)

        For i = 0 To m_rules.Count - 1
            m_rules(i).RuleId = i + 1
        Next

    End Sub


    ' ***********************************************************************************
    ' Function: Load
    ' Purpose:  Replace the list with the stored rules.
    ' Returns:  True when at least one stored rule was read.
    ' Notes:    A stored value that can't be read as its type gets the new-rule default.
    ' ***********************************************************************************
    Public Function Load() As Boolean

        Dim t_count As Integer = ToInteger(GetSetting(AppTitle(), m_section, m_countKey, "0"), 0)
        Dim i As Integer

        m_rules.Clear()

        For i = 1 To t_count
            m_rules.Add(ReadRule(i))
        Next

        Return m_rules.Count > 0

    End Function


    ' ***********************************************************************************
    ' Subroutine: Save
    ' Purpose:    Store every rule and the count, and remove the keys of rules that were
    '             stored before but are now past the count.
    ' Notes:      Only rule keys are touched; the section holds the page's other settings too.
    ' ***********************************************************************************
    Public Sub Save()

        Dim t_oldCount As Integer = ToInteger(GetSetting(AppTitle(), m_section, m_countKey, "0"), 0)
        Dim t_pair As KeyValuePair(Of String, String)
        Dim t_key As String
        Dim i As Integer

        For i = 1 To m_rules.Count
            For Each t_pair In RuleValues(m_rules(i - 1))
                SaveSetting(AppTitle(), m_section, KeyName(i, t_pair.Key), t_pair.Value)
            Next
        Next

        SaveSetting(AppTitle(), m_section, m_countKey, CStr(m_rules.Count))

        For i = m_rules.Count + 1 To t_oldCount
            ' A new rule's values give the full list of key names.
            For Each t_key In RuleValues(New CRule).Keys
                Try
                    DeleteSetting(AppTitle(), m_section, KeyName(i, t_key))
                Catch ex As ArgumentException
                    ' DeleteSetting throws when the key isn't there; nothing to remove then.
                End Try
            Next
        Next

    End Sub


    ' Every stored field of a rule, by key name (without the "RuleN." part).
    Private Shared Function RuleValues(ByVal rule As CRule) As Dictionary(Of String, String)

        Dim t_values As New Dictionary(Of String, String)
        Dim t_condition As CConditions.ConditionEnum

        t_values("RuleId") = CStr(rule.RuleId)

        With rule.Conditions
            For Each t_condition In [Enum].GetValues(GetType(CConditions.ConditionEnum))
                t_values(t_condition.ToString()) = CStr(.ConditionWanted(t_condition))
            Next
            t_values("HavingDomains") = .HavingDomains
            t_values("NotHavingDomains") = .NotHavingDomains
            t_values("UserDomains") = .UserDomains
            t_values("NumberOfRecipients") = CStr(.NumberOfRecipients)
            t_values("SeparateDLsWanted") = CStr(.SeparateDLsWanted)
            t_values("SendingToDistributionLists") = .SendingToDistributionLists
            t_values("DomainToMatch") = .DomainToMatch
            t_values("FromAddressContains") = .FromAddressContains
            t_values("SubjectContainsType") = .SubjectContainsType
            t_values("SubjectContains") = .SubjectContains
            t_values("BodyContainsType") = .BodyContainsType
            t_values("BodyContains") = .BodyContains
            t_values("AttachmentContains") = .AttachmentContains
            t_values("AttachmentNameContains") = .AttachmentNameContains
            t_values("HasNumberOfAttachmentsCount") = CStr(.HasNumberOfAttachmentsCount)
            t_values("HasAttachmentMatchType") = CStr(CInt(.HasAttachmentMatchType))
        End With

        With rule.Actions
            t_values("DisplayPromptWanted") = CStr(.DisplayPromptWanted)
            t_values("DisplayStyleWanted") = .DisplayStyleWanted
            t_values("DisplayGridStyleWanted") = .DisplayGridStyleWanted
            t_values("DisplayButtons") = CStr(CInt(.DisplayButtons))
            t_values("DisplayButtonDefault") = CStr(CInt(.DisplayButtonDefault))
            t_values("DisplayPromptText") = .DisplayPromptText
            t_values("DisplayHTMLPromptFile") = .DisplayHTMLPromptFile
            t_values("CCBCCWanted") = CStr(.CCBCCWanted)
            t_values("CCBCC") = CStr(CInt(.CCBCC))
            t_values("CCBCCRecipients") = .CCBCCRecipients
            t_values("AddTextToSubjectWanted") = CStr(.AddTextToSubjectWanted)
            t_values("AddTextToSubjectStyle") = .AddTextToSubjectStyle
            t_values("AddTextToSubject") = .AddTextToSubject
            t_values("AddTextToBodyWanted") = CStr(.AddTextToBodyWanted)
            t_values("AddTextToBodyStyle") = .AddTextToBodyStyle
            t_values("AddTextToBody") = .AddTextToBody
            t_values("StopMessageWanted") = CStr(.StopMessageWanted)
        End With

        Return t_values

    End Function


    ' Reads stored rule number ruleNumber; a missing key keeps the new-rule default.
    Private Shared Function ReadRule(ByVal ruleNumber As Integer) As CRule

        Dim t_rule As New CRule
        Dim t_condition As CConditions.ConditionEnum

        t_rule.RuleId = ToInteger(Fetch(ruleNumber, "RuleId", CStr(ruleNumber)), ruleNumber)

        With t_rule.Conditions
            For Each t_condition In [Enum].GetValues(GetType(CConditions.ConditionEnum))
                .ConditionWanted(t_condition) = ToBoolean(Fetch(ruleNumber, t_condition.ToString(), "False"))
            Next
            .HavingDomains = Fetch(ruleNumber, "HavingDomains", .HavingDomains)
            .NotHavingDomains = Fetch(ruleNumber, "NotHavingDomains", .NotHavingDomains)
            .UserDomains = Fetch(ruleNumber, "UserDomains", .UserDomains)
            .NumberOfRecipients = ToInteger(Fetch(ruleNumber, "NumberOfRecipients", ""), .NumberOfRecipients)
            .SeparateDLsWanted = ToBoolean(Fetch(ruleNumber, "SeparateDLsWanted", "False"))
            .SendingToDistributionLists = Fetch(ruleNumber, "SendingToDistributionLists", .SendingToDistributionLists)
            .DomainToMatch = Fetch(ruleNumber, "DomainToMatch", .DomainToMatch)
            .FromAddressContains = Fetch(ruleNumber, "FromAddressContains", .FromAddressContains)
            .SubjectContainsType = Fetch(ruleNumber, "SubjectContainsType", .SubjectContainsType)
            .SubjectContains = Fetch(ruleNumber, "SubjectContains", .SubjectContains)
            .BodyContainsType = Fetch(ruleNumber, "BodyContainsType", .BodyContainsType)
            .BodyContains = Fetch(ruleNumber, "BodyContains", .BodyContains)
            .AttachmentContains = Fetch(ruleNumber, "AttachmentContains", .AttachmentContains)
            .AttachmentNameContains = Fetch(ruleNumber, "AttachmentNameContains", .AttachmentNameContains)
            .HasNumberOfAttachmentsCount = ToInteger(Fetch(ruleNumber, "HasNumberOfAttachmentsCount", ""), .HasNumberOfAttachmentsCount)
            .HasAttachmentMatchType = ToInteger(Fetch(ruleNumber, "HasAttachmentMatchType", ""), .HasAttachmentMatchType)
        End With

        With t_rule.Actions
            .DisplayPromptWanted = ToBoolean(Fetch(ruleNumber, "DisplayPromptWanted", "False"))
            .DisplayStyleWanted = Fetch(ruleNumber, "DisplayStyleWanted", .DisplayStyleWanted)
            .DisplayGridStyleWanted = Fetch(ruleNumber, "DisplayGridStyleWanted", .DisplayGridStyleWanted)
            .DisplayButtons = ToInteger(Fetch(ruleNumber, "DisplayButtons", ""), .DisplayButtons)
            .DisplayButtonDefault = ToInteger(Fetch(ruleNumber, "DisplayButtonDefault", ""), .DisplayButtonDefault)
            .DisplayPromptText = Fetch(ruleNumber, "DisplayPromptText", .DisplayPromptText)
            .DisplayHTMLPromptFile = Fetch(ruleNumber, "DisplayHTMLPromptFile", .DisplayHTMLPromptFile)
            .CCBCCWanted = ToBoolean(Fetch(ruleNumber, "CCBCCWanted", "False"))
            .CCBCC = ToInteger(Fetch(ruleNumber, "CCBCC", ""), .CCBCC)
            .CCBCCRecipients = Fetch(ruleNumber, "CCBCCRecipients", .CCBCCRecipients)
            .AddTextToSubjectWanted = ToBoolean(Fetch(ruleNumber, "AddTextToSubjectWanted", "False"))
            .AddTextToSubjectStyle = Fetch(ruleNumber, "AddTextToSubjectStyle", .AddTextToSubjectStyle)
            .AddTextToSubject = Fetch(ruleNumber, "AddTextToSubject", .AddTextToSubject)
            .AddTextToBodyWanted = ToBoolean(Fetch(ruleNumber, "AddTextToBodyWanted", "False"))
            .AddTextToBodyStyle = Fetch(ruleNumber, "AddTextToBodyStyle", .AddTextToBodyStyle)
            .AddTextToBody = Fetch(ruleNumber, "AddTextToBody", .AddTextToBody)
            .StopMessageWanted = ToBoolean(Fetch(ruleNumber, "StopMessageWanted", "False"))
        End With

        Return t_rule

    End Function


    Private Shared Function AppTitle() As String
        Return ElnetoShared.CYSUtil.YSUtil_GetAppTitle()
    End Function

    Private Shared Function KeyName(ByVal ruleNumber As Integer, ByVal field As String) As String
        Return "Rule" & CStr(ruleNumber) & "." & field
    End Function

    Private Shared Function Fetch(ByVal ruleNumber As Integer, ByVal field As String, ByVal defaultValue As String) As String
        Return GetSetting(AppTitle(), m_section, KeyName(ruleNumber, field), defaultValue)
    End Function

    Private Shared Function ToInteger(ByVal value As String, ByVal defaultValue As Integer) As Integer
        Dim t_number As Integer
        If Integer.TryParse(value, t_number) Then Return t_number
        Return defaultValue
    End Function

    Private Shared Function ToBoolean(ByVal value As String) As Boolean
        Dim t_flag As Boolean
        Boolean.TryParse(value, t_flag)
        Return t_flag
    End Function

End Class
