''' <summary>
''' The conditions of one rule. Each condition has a wanted flag (ConditionWanted) and, for most,
''' a value. A new rule starts as the rule editor's designer shows it: nothing wanted, the
''' contains-types "contains", the attachment match "Greater Than Or Equal To", other text "".
''' </summary>
Public Class CConditions

    ''' <summary>
    ''' Members run from 0 to 12. They index m_wanted, and CRules uses their names from ToString as
    ''' storage keys. Renaming a member changes its stored key. ConditionAnySend sizes m_wanted, so
    ''' a member placed after it would fall outside the array.
    ''' </summary>
    Public Enum ConditionEnum
        ConditionHavingDomains = 0
        ConditionNotHavingDomains
        ConditionSendingToMoreThanOneExternalDomain
        ConditionNumberOfRecipients
        ConditionSendingToDistributionLists
        ConditionDomainMatching
        ConditionFromAddressContains
        ConditionSubjectContains
        ConditionBodyContains
        ConditionAttachmentBodiesContain
        ConditionAttachmentNamesContain
        ConditionHasNumberAttachments
        ConditionAnySend
    End Enum

    ' Numbered like the items of the editor's match type list.
    Public Enum AttachmentCountMatchType
        ''' <summary>
        ''' CRules stores this as its integer and reads it back the same way. The numbers must stay
        ''' as they are for saved rules to keep their meaning.
        ''' </summary>
        LessThanOrEqualTo = 0
        EqualTo = 1
        GreaterThanOrEqualTo = 2
    End Enum

    ''' <summary>
    ''' The one default shared by both field initializers below and by ContainsWording. Changing it
    ''' changes new rules and the wording of empty types together.
    ''' </summary>
    Private Const m_defaultContainsType As String = "contains"

    ''' <summary>
    ''' The upper bound ConditionAnySend (12) gives 13 elements, one per ConditionEnum member. All
    ''' start False.
    ''' </summary>
    Private m_wanted(ConditionEnum.ConditionAnySend) As Boolean

    Private m_havingDomains As String = ""
    Private m_notHavingDomains As String = ""
    Private m_userDomains As String = ""
    ''' <summary>
    ''' Starts at 0. If wanted without being set, AsText shows "Act if sending to 0 or more
    ''' recipients".
    ''' </summary>
    Private m_numberOfRecipients As Integer
    Private m_separateDLsWanted As Boolean
    Private m_sendingToDistributionLists As String = ""
    Private m_domainToMatch As String = ""
    Private m_fromAddressContains As String = ""
    Private m_subjectContainsType As String = m_defaultContainsType
    Private m_subjectContains As String = ""
    Private m_bodyContainsType As String = m_defaultContainsType
    Private m_bodyContains As String = ""
    Private m_attachmentContains As String = ""
    Private m_attachmentNameContains As String = ""
    ''' <summary>
    ''' Starts at 0. Together with the GreaterThanOrEqualTo default, an unset wanted condition reads
    ''' "Act if there's Greater Than Or Equal To 0 attachments".
    ''' </summary>
    Private m_hasNumberOfAttachmentsCount As Integer
    Private m_hasAttachmentMatchType As AttachmentCountMatchType = AttachmentCountMatchType.GreaterThanOrEqualTo


    ' Whether the condition takes part in the rule.
    Public Property ConditionWanted(ByVal condition As ConditionEnum) As Boolean
        Get
            ' The enum value is used directly as the array index. A value outside 0 to 12, such as
            ' CType(20, ConditionEnum), raises IndexOutOfRangeException in both get and set.
            Return m_wanted(condition)
        End Get
        Set(ByVal value As Boolean)
            m_wanted(condition) = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as typed. AsText flattens line breaks and tabs through OneLine, but no splitting or
    ''' checking happens here.
    ''' </summary>
    Public Property HavingDomains() As String
        Get
            Return m_havingDomains
        End Get
        Set(ByVal value As String)
            m_havingDomains = value
        End Set
    End Property

    Public Property NotHavingDomains() As String
        Get
            Return m_notHavingDomains
        End Get
        Set(ByVal value As String)
            m_notHavingDomains = value
        End Set
    End Property

    ' The user's own domains, for ConditionSendingToMoreThanOneExternalDomain.
    Public Property UserDomains() As String
        Get
            Return m_userDomains
        End Get
        Set(ByVal value As String)
            m_userDomains = value
        End Set
    End Property

    ''' <summary>
    ''' Shown in AsText as the threshold "N or more". No range check is made, so negative numbers
    ''' are kept too.
    ''' </summary>
    Public Property NumberOfRecipients() As Integer
        Get
            Return m_numberOfRecipients
        End Get
        Set(ByVal value As Integer)
            m_numberOfRecipients = value
        End Set
    End Property

    ' Count each member of a distribution list as a recipient.
    Public Property SeparateDLsWanted() As Boolean
        Get
            Return m_separateDLsWanted
        End Get
        Set(ByVal value As Boolean)
            m_separateDLsWanted = value
        End Set
    End Property

    ''' <summary>
    ''' Text as typed, flattened by OneLine when AsText shows it.
    ''' </summary>
    Public Property SendingToDistributionLists() As String
        Get
            Return m_sendingToDistributionLists
        End Get
        Set(ByVal value As String)
            m_sendingToDistributionLists = value
        End Set
    End Property

    Public Property DomainToMatch() As String
        Get
            Return m_domainToMatch
        End Get
        Set(ByVal value As String)
            m_domainToMatch = value
        End Set
    End Property

    Public Property FromAddressContains() As String
        Get
            Return m_fromAddressContains
        End Get
        Set(ByVal value As String)
            m_fromAddressContains = value
        End Set
    End Property

    ' The editor's combo text: "contains" or "does not contain".
    Public Property SubjectContainsType() As String
        Get
            Return m_subjectContainsType
        End Get
        Set(ByVal value As String)
            m_subjectContainsType = value
        End Set
    End Property

    Public Property SubjectContains() As String
        Get
            Return m_subjectContains
        End Get
        Set(ByVal value As String)
            m_subjectContains = value
        End Set
    End Property

    ' The editor's combo text: "contains" or "does not contain".
    Public Property BodyContainsType() As String
        Get
            Return m_bodyContainsType
        End Get
        Set(ByVal value As String)
            m_bodyContainsType = value
        End Set
    End Property

    Public Property BodyContains() As String
        Get
            Return m_bodyContains
        End Get
        Set(ByVal value As String)
            m_bodyContains = value
        End Set
    End Property

    ' Text searched for in the attachments' bodies.
    Public Property AttachmentContains() As String
        Get
            Return m_attachmentContains
        End Get
        Set(ByVal value As String)
            m_attachmentContains = value
        End Set
    End Property

    Public Property AttachmentNameContains() As String
        Get
            Return m_attachmentNameContains
        End Get
        Set(ByVal value As String)
            m_attachmentNameContains = value
        End Set
    End Property

    Public Property HasNumberOfAttachmentsCount() As Integer
        Get
            Return m_hasNumberOfAttachmentsCount
        End Get
        Set(ByVal value As Integer)
            m_hasNumberOfAttachmentsCount = value
        End Set
    End Property

    ''' <summary>
    ''' CRules reads this back from any stored integer, so values outside 0 to 2 can arrive here.
    ''' MatchTypeWording handles those.
    ''' </summary>
    Public Property HasAttachmentMatchType() As AttachmentCountMatchType
        Get
            Return m_hasAttachmentMatchType
        End Get
        Set(ByVal value As AttachmentCountMatchType)
            m_hasAttachmentMatchType = value
        End Set
    End Property


    ' ***********************************************************************************
    ' Function: AsText
    ' Purpose:  One line per wanted condition, in the rule editor's wording, joined with vbCrLf.
    ' Notes:    Used for the grid's Conditions column and the log. Returns "" when nothing is
    '           wanted.
    ' ***********************************************************************************
    Public Function AsText() As String

        ' Lines follow ConditionEnum order whatever order the flags were set in. Each condition is
        ' listed only when its flag is set.
        Dim t_lines As New List(Of String)
        Dim t_line As String

        If ConditionWanted(ConditionEnum.ConditionHavingDomains) Then
            t_lines.Add("Act if sending to any recipients having these email addresses/domains: " & OneLine(m_havingDomains))
        End If
        If ConditionWanted(ConditionEnum.ConditionNotHavingDomains) Then
            t_lines.Add("Act if sending to any recipients not having these email addresses/domains: " & OneLine(m_notHavingDomains))
        End If
        If ConditionWanted(ConditionEnum.ConditionSendingToMoreThanOneExternalDomain) Then
            t_lines.Add("Act if sending to more than one external domain; My domains: " & OneLine(m_userDomains))
        End If
        If ConditionWanted(ConditionEnum.ConditionNumberOfRecipients) Then
            ' The integer is turned into text by &. For example, 10 gives "Act if sending to 10 or
            ' more recipients".
            t_line = "Act if sending to " & m_numberOfRecipients & " or more recipients"
            ' SeparateDLsWanted only shows when this condition is wanted. With it set, 10 becomes
            ' "Act if sending to 10 or more recipients (distribution lists counted as individual
            ' recipients)".
            If m_separateDLsWanted Then t_line = t_line & " (distribution lists counted as individual recipients)"
            t_lines.Add(t_line)
        End If
        If ConditionWanted(ConditionEnum.ConditionSendingToDistributionLists) Then
            t_lines.Add("Act if sending to any of these distribution lists: " & OneLine(m_sendingToDistributionLists))
        End If
        If ConditionWanted(ConditionEnum.ConditionDomainMatching) Then
            ' DomainToMatch is only shown here. UserDomains goes with the external-domain line
            ' above, even though both hold the user's domains.
            t_lines.Add("Act if the From address domain does not match the To address domains; My domains to match: " & OneLine(m_domainToMatch))
        End If
        If ConditionWanted(ConditionEnum.ConditionFromAddressContains) Then
            t_lines.Add("Act if the From address contains: " & OneLine(m_fromAddressContains))
        End If
        If ConditionWanted(ConditionEnum.ConditionSubjectContains) Then
            ' For example, type "does not contain" with text "draft" gives "Act if the Subject
            ' does not contain: draft". An empty type reads "contains".
            t_lines.Add("Act if the Subject " & ContainsWording(m_subjectContainsType) & ": " & OneLine(m_subjectContains))
        End If
        If ConditionWanted(ConditionEnum.ConditionBodyContains) Then
            t_lines.Add("Act if the Body " & ContainsWording(m_bodyContainsType) & ": " & OneLine(m_bodyContains))
        End If
        If ConditionWanted(ConditionEnum.ConditionAttachmentBodiesContain) Then
            t_lines.Add("Act if the Attachment bodies contain: " & OneLine(m_attachmentContains))
        End If
        If ConditionWanted(ConditionEnum.ConditionAttachmentNamesContain) Then
            t_lines.Add("Act if the Attachment names contain: " & OneLine(m_attachmentNameContains))
        End If
        If ConditionWanted(ConditionEnum.ConditionHasNumberAttachments) Then
            ' For example, EqualTo with a count of 2 gives "Act if there's Equals 2 attachments".
            ' The count is joined by & with no number formatting.
            t_lines.Add("Act if there's " & MatchTypeWording(m_hasAttachmentMatchType) & " " & m_hasNumberOfAttachmentsCount & " attachments")
        End If
        If ConditionWanted(ConditionEnum.ConditionAnySend) Then
            t_lines.Add("Act on any send")
        End If

        ' Gives "" when no flag is set, because String.Join on an empty list returns "".
        Return String.Join(vbCrLf, t_lines)

    End Function


    ' An empty type reads as the editor's default, "contains".
    Private Shared Function ContainsWording(ByVal containsType As String) As String

        ' Nothing, "" or spaces give "contains". Otherwise the value is only trimmed, so " does
        ' not contain " becomes "does not contain". Text that is neither choice is shown
        ' unchanged.
        If containsType Is Nothing OrElse containsType.Trim() = "" Then Return m_defaultContainsType
        Return containsType.Trim()

    End Function


    ' The wording of the editor's match type list.
    Private Shared Function MatchTypeWording(ByVal matchType As AttachmentCountMatchType) As String

        ' Each case returns the editor's list wording, so the three named values cover every item
        ' the list holds.
        Select Case matchType
            Case AttachmentCountMatchType.LessThanOrEqualTo
                Return "Less Than Or Equal To"
            Case AttachmentCountMatchType.EqualTo
                Return "Equals"
            Case AttachmentCountMatchType.GreaterThanOrEqualTo
                Return "Greater Than Or Equal To"
            ' For example, a stored 5 gives "match type 5", and AsText then reads "Act if there's
            ' match type 5 3 attachments" for a count of 3.
            Case Else
                ' Only a value the editor never offers gets here; show it as it is.
                Return "match type " & CInt(matchType)
        End Select

    End Function


    ' Keeps a value on one line: line breaks and tabs (the grid's column separator) become spaces.
    Friend Shared Function OneLine(ByVal value As String) As String

        ' Nothing becomes "", so callers can join the result without a null check.
        If value Is Nothing Then Return ""
        ' vbCrLf is replaced before vbCr and vbLf, so a CR-LF pair becomes one space, not two. For
        ' example, "a" & vbCrLf & "b" gives "a b". Friend scope lets CActions share it.
        Return value.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")

    End Function

End Class
