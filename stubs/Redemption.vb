' Stand-in for the Redemption library (its RDO session and select-names dialog), which can't be
' had here. Only the members that the rule editor calls are present.

Namespace Redemption

    ' The recipient types, numbered as Outlook numbers them.
    Public Enum rdoMailRecipientType
        olOriginator = 0
        olTo = 1
        olCC = 2
        olBCC = 3
    End Enum

    Public Enum rdoDefaultSelectNamesDisplayMode
        olDefaultMail = 1
    End Enum

    ' Made by CreateObject("SSOutlook.SSRDOSession").
    <System.Runtime.InteropServices.ProgId("SSOutlook.SSRDOSession")>
    Public Class RDOSession

        Public Sub New()
        End Sub

        ' The MAPI session taken over from Outlook's namespace.
        Public Property MAPIOBJECT As Object

        Public Function GetSelectNamesDialog() As RDOSelectNamesDialog
            Return New RDOSelectNamesDialog()
        End Function

    End Class

    Public Class RDORecipient

        Public Property Name As String

    End Class

    ' The recipients, counted from 1.
    Public Class RDORecipients

        Private ReadOnly m_items As New List(Of RDORecipient)

        Public Function Add(name As String) As RDORecipient
            Dim recipient As New RDORecipient()
            recipient.Name = name
            m_items.Add(recipient)
            Return recipient
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As RDORecipient
            Get
                Return m_items(index - 1)
            End Get
        End Property

    End Class

    ' Display shows a small modal window titled "Select Names" (form name frmSelectNames) whose
    ' box txtRecipients lists the recipients one a line for the user to edit, with the buttons
    ' cmdOk and cmdCancel. The other settings are kept only.
    Public Class RDOSelectNamesDialog

        Public Property ActiveRecipientSelector As rdoMailRecipientType
        Public Property NumberOfRecipientSelectors As Integer
        Public Property AllowMultipleSelection As Boolean
        Public Property ForceResolution As Boolean
        Public Property Recipients As New RDORecipients()

        ' The window always lists mail recipients, so the mode changes nothing.
        Public Sub SetDefaultDisplayMode(mode As rdoDefaultSelectNamesDisplayMode)
        End Sub

        ' True on OK, with Recipients made anew from the box's non-empty lines; False on Cancel.
        Public Function Display() As Boolean
            Using dialog As New Form(), txtRecipients As New TextBox(), cmdOk As New Button(), cmdCancel As New Button()
                dialog.Name = "frmSelectNames"
                dialog.Text = "Select Names"
                dialog.FormBorderStyle = FormBorderStyle.FixedDialog
                dialog.MinimizeBox = False
                dialog.MaximizeBox = False
                dialog.ShowInTaskbar = False
                dialog.StartPosition = FormStartPosition.CenterParent
                dialog.ClientSize = New Size(320, 220)

                txtRecipients.Name = "txtRecipients"
                txtRecipients.Multiline = True
                txtRecipients.AcceptsReturn = True
                txtRecipients.ScrollBars = ScrollBars.Vertical
                txtRecipients.Location = New Point(10, 10)
                txtRecipients.Size = New Size(300, 164)
                Dim names As New List(Of String)
                For i As Integer = 1 To Recipients.Count
                    names.Add(Recipients.Item(i).Name)
                Next
                txtRecipients.Text = String.Join(vbCrLf, names)

                cmdOk.Name = "cmdOk"
                cmdOk.Text = "OK"
                cmdOk.DialogResult = DialogResult.OK
                cmdOk.Location = New Point(154, 184)
                cmdOk.Size = New Size(75, 25)

                cmdCancel.Name = "cmdCancel"
                cmdCancel.Text = "Cancel"
                cmdCancel.DialogResult = DialogResult.Cancel
                cmdCancel.Location = New Point(235, 184)
                cmdCancel.Size = New Size(75, 25)

                dialog.Controls.AddRange(New Control() {txtRecipients, cmdOk, cmdCancel})
                dialog.CancelButton = cmdCancel

                If dialog.ShowDialog() <> DialogResult.OK Then Return False

                Recipients = New RDORecipients()
                For Each line As String In txtRecipients.Lines
                    If line.Trim() <> "" Then Recipients.Add(line.Trim())
                Next
                Return True
            End Using
        End Function

    End Class

End Namespace
