' Holds the edited rule and Outlook namespace in properties over private fields, and reacts when
' the display-style combo box closes by logging the choice, showing the matching style tab and
' supplying a default HTML file path when needed.
Imports SafeguardSend
Imports ElnetoShared

Partial Public Class frmEditRule
    Inherits System.Windows.Forms.Form

#Region " Properties "
    Public Property Rule() As SafeguardSend.SafeguardSendShared.CRule
        Get
            Return Me.m_rule
        End Get
        Set(value As SafeguardSend.SafeguardSendShared.CRule)
            Me.m_rule = value
        End Set
    End Property

    Public Property OlNamespace() As Microsoft.Office.Interop.Outlook.NameSpace
        Get
            Return Me.m_olNamespace
        End Get
        Set(value As Microsoft.Office.Interop.Outlook.NameSpace)
            Me.m_olNamespace = value
        End Set
    End Property

#End Region

#Region "Close event fixers"


    Private Sub cboActionDisplayStyleWanted_Close(sender As Object, e As EventArgs) Handles cboActionDisplayStyleWanted.Close
        WriteToLog("cboActionDisplayStyleWanted", "Close Event; Setting to " & CStr(cboActionDisplayStyleWanted.SelectedIndex), False)

        ' The tab page is chosen by the combo's index, so both lists must keep the same order.
        dockingTabStyles.SelectedIndex = cboActionDisplayStyleWanted.SelectedIndex

        ' The index is compared to the EDisplayStyle value, so the combo order must follow the
        ' enum.
        If cboActionDisplayStyleWanted.SelectedIndex = CInt(SafeguardSendShared.EDisplayStyle.HTML) Then
            ' Only an empty box gets the default path, so a path already entered is kept.
            If Me.txtActionDisplayHTMLPathToFile.Text = "" Then
                'Set the default path 
                Me.txtActionDisplayHTMLPathToFile.Text = My.Application.Info.DirectoryPath & "\WarningContents-SafeguardSend.html"
            End If
        End If

    End Sub


#End Region
End Class
