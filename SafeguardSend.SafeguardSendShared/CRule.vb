''' <summary>
''' One rule: its number, the conditions that must all hold and the actions taken then.
''' </summary>
Public Class CRule

    Private m_ruleId As Integer
    Private m_conditions As New CConditions
    Private m_actions As New CActions


    ' The rule's number; CRules keeps it equal to the rule's position, counted from 1.
    Public Property RuleId() As Integer
        Get
            Return m_ruleId
        End Get
        Set(ByVal value As Integer)
            m_ruleId = value
        End Set
    End Property


    Public ReadOnly Property Conditions() As CConditions
        Get
            Return m_conditions
        End Get
    End Property


    Public ReadOnly Property Actions() As CActions
        Get
            Return m_actions
        End Get
    End Property

End Class
