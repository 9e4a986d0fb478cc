''' <summary>
''' The actions of one rule, taken when all its conditions hold. A new rule has no action wanted,
''' empty text and CC as the copy type.
''' </summary>
Public Class CActions

    ''' <summary>
    ''' Each Wanted flag below only decides whether AsText lists its action. The style and text
    ''' fields keep their values while their flag is False, and CRules stores and reloads every
    ''' field either way.
    ''' </summary>
    Private m_displayPromptWanted As Boolean
    Private m_displayStyleWanted As String = ""
    Private m_displayGridStyleWanted As String = ""
    ''' <summary>
    ''' With no initializer this starts at 0, which is MsgBoxStyle.OKOnly. DisplayButtonDefault
    ''' likewise starts at 0, which is DefaultButton1.
    ''' </summary>
    Private m_displayButtons As MsgBoxStyle
    Private m_displayButtonDefault As MsgBoxStyle
    Private m_displayPromptText As String = ""
    Private m_displayHTMLPromptFile As String = ""
    Private m_ccBccWanted As Boolean
    ''' <summary>
    ''' AsText writes every value other than olBCC as "CC", so this default and any unexpected
    ''' stored number both read as CC.
    ''' </summary>
    Private m_ccBcc As Redemption.rdoMailRecipientType = Redemption.rdoMailRecipientType.olCC
    Private m_ccBccRecipients As String = ""
    Private m_addTextToSubjectWanted As Boolean
    ''' <summary>
    ''' Left empty, AsText words it as Prepend. The same holds for the body style below, which reads
    ''' as Top.
    ''' </summary>
    Private m_addTextToSubjectStyle As String = ""
    Private m_addTextToSubject As String = ""
    Private m_addTextToBodyWanted As Boolean
    Private m_addTextToBodyStyle As String = ""
    Private m_addTextToBody As String = ""
    Private m_stopMessageWanted As Boolean


    Public Property DisplayPromptWanted() As Boolean
        Get
            Return m_displayPromptWanted
        End Get
        Set(ByVal value As Boolean)
            m_displayPromptWanted = value
        End Set
    End Property

    ' The prompt style's name as the editor lists it: Standard, Simple, Grid, HTML or Basic.
    Public Property DisplayStyleWanted() As String
        Get
            Return m_displayStyleWanted
        End Get
        Set(ByVal value As String)
            m_displayStyleWanted = value
        End Set
    End Property

    ''' <summary>
    ''' AsText does not show this field; CRules only stores and reloads it with the rest.
    ''' </summary>
    Public Property DisplayGridStyleWanted() As String
        Get
            Return m_displayGridStyleWanted
        End Get
        Set(ByVal value As String)
            m_displayGridStyleWanted = value
        End Set
    End Property

    ' The prompt's button set, e.g. MsgBoxStyle.YesNo.
    Public Property DisplayButtons() As MsgBoxStyle
        Get
            Return m_displayButtons
        End Get
        Set(ByVal value As MsgBoxStyle)
            m_displayButtons = value
        End Set
    End Property

    ' The prompt's default button, e.g. MsgBoxStyle.DefaultButton2.
    Public Property DisplayButtonDefault() As MsgBoxStyle
        Get
            Return m_displayButtonDefault
        End Get
        Set(ByVal value As MsgBoxStyle)
            m_displayButtonDefault = value
        End Set
    End Property

    ''' <summary>
    ''' AsText does not show the prompt text itself, only the prompt's style.
    ''' </summary>
    Public Property DisplayPromptText() As String
        Get
            Return m_displayPromptText
        End Get
        Set(ByVal value As String)
            m_displayPromptText = value
        End Set
    End Property

    ' The HTML template's path, for the HTML style.
    Public Property DisplayHTMLPromptFile() As String
        Get
            Return m_displayHTMLPromptFile
        End Get
        Set(ByVal value As String)
            m_displayHTMLPromptFile = value
        End Set
    End Property

    Public Property CCBCCWanted() As Boolean
        Get
            Return m_ccBccWanted
        End Get
        Set(ByVal value As Boolean)
            m_ccBccWanted = value
        End Set
    End Property

    ' olCC or olBCC.
    Public Property CCBCC() As Redemption.rdoMailRecipientType
        Get
            Return m_ccBcc
        End Get
        Set(ByVal value As Redemption.rdoMailRecipientType)
            m_ccBcc = value
        End Set
    End Property

    ''' <summary>
    ''' Kept exactly as typed, line breaks included. Only AsText flattens it onto one line.
    ''' </summary>
    Public Property CCBCCRecipients() As String
        Get
            Return m_ccBccRecipients
        End Get
        Set(ByVal value As String)
            m_ccBccRecipients = value
        End Set
    End Property

    Public Property AddTextToSubjectWanted() As Boolean
        Get
            Return m_addTextToSubjectWanted
        End Get
        Set(ByVal value As Boolean)
            m_addTextToSubjectWanted = value
        End Set
    End Property

    ' Prepend, Append or Substitute.
    Public Property AddTextToSubjectStyle() As String
        Get
            Return m_addTextToSubjectStyle
        End Get
        Set(ByVal value As String)
            m_addTextToSubjectStyle = value
        End Set
    End Property

    Public Property AddTextToSubject() As String
        Get
            Return m_addTextToSubject
        End Get
        Set(ByVal value As String)
            m_addTextToSubject = value
        End Set
    End Property

    Public Property AddTextToBodyWanted() As Boolean
        Get
            Return m_addTextToBodyWanted
        End Get
        Set(ByVal value As Boolean)
            m_addTextToBodyWanted = value
        End Set
    End Property

    ' Top or Bottom.
    Public Property AddTextToBodyStyle() As String
        Get
            Return m_addTextToBodyStyle
        End Get
        Set(ByVal value As String)
            m_addTextToBodyStyle = value
        End Set
    End Property

    Public Property AddTextToBody() As String
        Get
            Return m_addTextToBody
        End Get
        Set(ByVal value As String)
            m_addTextToBody = value
        End Set
    End Property

    ''' <summary>
    ''' When True, AsText adds its line last, after every other wanted action.
    ''' </summary>
    Public Property StopMessageWanted() As Boolean
        Get
            Return m_stopMessageWanted
        End Get
        Set(ByVal value As Boolean)
            m_stopMessageWanted = value
        End Set
    End Property


    ' ***********************************************************************************
    ' Function: AsText
    ' Purpose:  One line per wanted action, in the rule editor's wording, joined with vbCrLf.
    ' Notes:    Used for the grid's Actions column and the log. Empty styles read as the
    '           editor's defaults (Basic, Prepend, Top). Returns "" when nothing is wanted.
    ' ***********************************************************************************
    Public Function AsText() As String

        ' Lines are added in a fixed order: prompt, copy, subject, body, stop. The order in which
        ' the flags were set makes no difference.
        Dim t_lines As New List(Of String)

        If m_displayPromptWanted Then
            t_lines.Add("Display a " & Wording(m_displayStyleWanted, "Basic") & " warning prompt")
        End If
        If m_ccBccWanted Then
            t_lines.Add(If(m_ccBcc = Redemption.rdoMailRecipientType.olBCC, "BCC", "CC") &
                        " these recipients: " & CConditions.OneLine(m_ccBccRecipients))
        End If
        If m_addTextToSubjectWanted Then
            ' For example, an empty style with text "[SECURE]" gives "Prepend this text to the
            ' Subject: [SECURE]".
            t_lines.Add(Wording(m_addTextToSubjectStyle, "Prepend") & " this text to the Subject: " & CConditions.OneLine(m_addTextToSubject))
        End If
        If m_addTextToBodyWanted Then
            ' For example, style "Bottom" with text "Confidential" gives "Add this text to the
            ' Bottom of the email: Confidential".
            t_lines.Add("Add this text to the " & Wording(m_addTextToBodyStyle, "Top") & " of the email: " & CConditions.OneLine(m_addTextToBody))
        End If
        If m_stopMessageWanted Then
            t_lines.Add("Do not allow the message to be sent")
        End If

        ' Joining an empty list gives "". With only the prompt (style "Grid") and the stop wanted,
        ' the result is "Display a Grid warning prompt" & vbCrLf & "Do not allow the message to be
        ' sent".
        Return String.Join(vbCrLf, t_lines)

    End Function


    ' The stored style on one line, or the editor's default when it is empty.
    Private Shared Function Wording(ByVal value As String, ByVal defaultValue As String) As String

        ' OneLine runs before Trim. A value holding only line breaks or tabs therefore becomes
        ' spaces, then "", and so takes the default. Nothing also ends as "" because OneLine
        ' returns "" for it.
        value = CConditions.OneLine(value).Trim()
        If value = "" Then Return defaultValue
        Return value

    End Function

End Class
