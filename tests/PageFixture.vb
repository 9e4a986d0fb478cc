Imports ElnetoInterfaceEngine
Imports SafeguardSend.SafeguardSendShared

''' <summary>
''' What the tests share: a host that records what the page tells it, the page made and shown as
''' the host program does it, rules stored through CRules, and the answering of dialogs. Every
''' test starts and ends with no stored setting.
''' </summary>
Public MustInherit Class PageFixture
    Implements IDisposable

    Public Const Section As String = "SafeguardSend"

    ' The host's part, late-bound from UC1.
    Public Class TestHost
        Private Class HostEngine
            Implements IEngineAPI
        End Class

        Public ReadOnly Property engine As IEngineAPI = New HostEngine
        Public ReadOnly Property OutlookApplication As New Microsoft.Office.Interop.Outlook.Application
        Public StatusChanges As Integer
        Public ReadOnly HotHelp As New List(Of String)

        Public Sub OnStatusChange()
            StatusChanges += 1
        End Sub

        Public Sub SetHotHelp(helpText As String, errorState As String)
            HotHelp.Add(helpText)
        End Sub
    End Class

    Protected ReadOnly Host As New TestHost
    Private m_window As Form
    Private m_page As IModulePropAPI

    Protected Sub New()
        ClearSettings()
    End Sub

    ' Makes the page by its ProgId, hands it the host, shows it and enables it.
    Protected Function OpenPage() As UC1
        m_page = CType(CreateObject("UC1_NET.UC1"), IModulePropAPI)
        m_page.SetHost(Host)
        m_window = New Form With {.ClientSize = New Size(480, 400)}
        m_window.Controls.Add(CType(m_page, Control))
        m_window.Show()
        m_page.Enabled = True
        Application.DoEvents()
        Return CType(m_page, UC1)
    End Function

    Protected ReadOnly Property Page As IModulePropAPI
        Get
            Return m_page
        End Get
    End Property

    ' The rule editor the page has open, if any.
    Protected Shared Function Editor() As frmEditRule
        Return Application.OpenForms.OfType(Of frmEditRule)().FirstOrDefault()
    End Function

    Protected Shared Function StoreRules(ParamArray subjects() As String) As CRules
        Dim t_rules As New CRules
        For Each t_subject As String In subjects
            Dim t_rule As New CRule With {.RuleId = t_rules.Count + 1}
            t_rule.Conditions.ConditionWanted(CConditions.ConditionEnum.ConditionSubjectContains) = True
            t_rule.Conditions.SubjectContains = t_subject
            t_rule.Actions.StopMessageWanted = True
            t_rules.Add(t_rule)
        Next
        t_rules.Save()
        Return t_rules
    End Function

    Protected Shared Function StoredRules() As CRules
        Dim t_rules As New CRules
        t_rules.Load()
        Return t_rules
    End Function

    Protected Shared Sub Store(key As String, value As String)
        SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), Section, key, value)
    End Sub

    Protected Shared Function Stored(key As String) As String
        Return GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), Section, key, Nothing)
    End Function

    ' Runs the action while a timer answers every modal window it opens: a message box is closed
    ' and its text kept; any other window goes to answerWindow. Returns the messages' texts.
    Protected Shared Function Answering(action As Action, Optional answerWindow As Action(Of Form) = Nothing) As List(Of String)
        Dim t_messages As New List(Of String)
        Using t_timer As New Timer With {.Interval = 100}
            AddHandler t_timer.Tick,
                Sub()
                    For Each t_form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Not t_form.Modal Then Continue For
                        If t_form.GetType().Name = "MessageBoxForm" Then
                            t_messages.Add(CStr(t_form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(t_form)))
                            t_form.Close()
                        ElseIf answerWindow IsNot Nothing Then
                            answerWindow(t_form)
                        End If
                    Next
                End Sub
            t_timer.Start()
            action()
            t_timer.Stop()
        End Using
        Return t_messages
    End Function

    ' Presses the dialog's button that shows this text.
    Protected Shared Sub Press(dialog As Control, text As String)
        For Each t_child As Control In dialog.Controls
            If TypeOf t_child Is Button AndAlso t_child.Text = text Then
                CType(t_child, Button).PerformClick()
                Return
            End If
            Press(t_child, text)
        Next
    End Sub

    ' Calls a control's protected On... method, as a user's move, key or click would.
    Protected Shared Sub Raise(target As Control, onMethod As String, e As EventArgs)
        Dim t_method As MethodInfo = Nothing
        Dim t_type As Type = target.GetType()
        While t_method Is Nothing
            t_method = t_type.GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            t_type = t_type.BaseType
        End While
        t_method.Invoke(target, {e})
    End Sub

    Private Shared Sub ClearSettings()
        Try
            DeleteSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle())
        Catch ex As ArgumentException
        End Try
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each t_form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            t_form.Close()
        Next
        m_window?.Dispose()
        ClearSettings()
    End Sub

End Class
