' Stand-in for Microsoft Outlook's object model (Microsoft.Office.Interop.Outlook), which can't be
' had here. Only the members that the property page and the rule editor call are present.

Namespace Microsoft.Office.Interop.Outlook

    Public Class Application

        Private m_namespace As [NameSpace]

        ' Gives the application's one MAPI namespace, the same object on every call.
        Public Function GetNamespace(type As String) As [NameSpace]
            If m_namespace Is Nothing Then m_namespace = New [NameSpace]()
            Return m_namespace
        End Function

    End Class

    Public Class [NameSpace]

        Private ReadOnly m_mapiObject As New Object()

        ' The MAPI session, which Redemption's RDOSession takes over through its own MAPIOBJECT.
        Public ReadOnly Property MAPIOBJECT As Object
            Get
                Return m_mapiObject
            End Get
        End Property

    End Class

End Namespace
