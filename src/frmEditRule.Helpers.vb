Option Strict Off
Option Explicit On

Imports C1.Win.C1Input
Imports System.IO
Imports ElnetoShared
Imports Outlook = Microsoft.Office.Interop.Outlook

Partial Public Class frmEditRule
    Inherits System.Windows.Forms.Form

#Region "Work Child"
    Private Sub cmdActionHTMLChooseFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdActionHTMLChooseFile.Click
        Dim sPath As String

        On Error GoTo ErrHandler

        sPath = LoadFromFile(txtActionDisplayHTMLPathToFile.Text)
        If sPath <> "" Then
            txtActionDisplayHTMLPathToFile.Text = sPath
        End If

        Exit Sub

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, m_section & ".cmdActionHTMLChooseFile")

    End Sub
    Public Function LoadFromFile(loadPath As String) As String
        Dim settingsPath As String
        Dim result As DialogResult
        Dim retFileName As String
        Dim iLine As Integer

        On Error GoTo ErrHandler

        ' iLine records the last step reached, so the error message can say where the dialog setup
        ' failed.
        iLine = 2
        LoadFromFile = ""
        OpenFileDialog1.Multiselect = False
        settingsPath = GetSetting(CYSUtil.YSUtil_GetAppTitle(), m_section, "MRUPath", "")
        ' A remembered folder wins over the path already in the text box. The file name is cleared
        ' because the dialog is a form field and would otherwise preselect the name from an
        ' earlier pick.
        If settingsPath <> "" Then
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.InitialDirectory = settingsPath
        Else
            WriteToLog("LoadFromFile", "LoadPath: " & loadPath)
            iLine = 6
            OpenFileDialog1.FileName = System.IO.Path.GetFileName(loadPath)
            iLine = 8
            If Trim(loadPath) <> "" Then OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(loadPath)
            iLine = 10
            OpenFileDialog1.DefaultExt = System.IO.Path.GetExtension(loadPath)

        End If
        iLine = 12
        OpenFileDialog1.Title = m_friendlyName
        OpenFileDialog1.Filter = "HTML Files (*.html)|*.html|All Files (*.*)|*.*"
        OpenFileDialog1.CheckFileExists = True
        iLine = 14
        result = OpenFileDialog1.ShowDialog()
        iLine = 16
        If result = System.Windows.Forms.DialogResult.OK Then
            retFileName = OpenFileDialog1.FileName
            settingsPath = System.IO.Path.GetDirectoryName(retFileName)
            ' The folder is saved as soon as OK is pressed, even if the file then proves locked,
            ' so the next pick starts in that folder.
            SaveSetting(CYSUtil.YSUtil_GetAppTitle(), m_section, "MRUPath", settingsPath)
            WriteToLog("LoadFromFile", "Switching mru path to: " & settingsPath)
            ' A locked file returns "", which leaves the caller's text box unchanged.
            If FileInUse(retFileName) Then
                MsgBox("Warning: The file you have chosen is locked.  Close all other applications that may be using the file.", MsgBoxStyle.OkOnly, m_friendlyName)
            Else
                WriteToLog("cmdChooseFiles.Click", "Adding Filename " & retFileName)
                LoadFromFile = retFileName

            End If
        End If

        Exit Function

ErrHandler:
        ' Any error also returns "", so the text box keeps its old value.
        LoadFromFile = ""
        CYSUtil.YSUtil_MsgBox("Error occurred at line " & CStr(iLine) & ".  Reason: " & Err.Description, MsgBoxStyle.OkOnly, m_section & ".frmLoadList.LoadFromFile")

    End Function
    Private Function FileInUse(ByVal sFile As String) As Boolean
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Check to see if a file is can be opened and written to, indicating it is not locked by another app

        FileInUse = False 'Assume not in use
        ' A missing file counts as not in use. Opening with FileShare.None fails while any other
        ' process holds the file, and any exception, including access denied, is read as "in use".
        If System.IO.File.Exists(sFile) Then
            Try
                Using inputStream As New FileStream(sFile, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                End Using
            Catch

                FileInUse = True
            End Try
        End If

    End Function
    Sub YSUtil_RightAlignment(ByVal leftControl As System.Windows.Forms.Control, ByVal rightControl As System.Windows.Forms.Control, Optional ByVal rightRightControl As System.Windows.Forms.Control = Nothing, Optional ByVal suggestedRightControl As System.Windows.Forms.Control = Nothing)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Purpose:   Given a left control and a right control, make sure that the right
        '           control does not overlap the left control
        '
        'Accepts:   leftControl: The control that sits to the left of the rightControl
        '           rightControl: The control that sits to the right of the leftControl
        '           rightRightControl: If another control, such as a button, sits right
        '                        ie to the right of the rightControl, then specify it so
        '                        it can move as the rightControl moves
        '           suggestedRightControl: Meaning if you want to move the right control
        '                   but then reduce its width, as this procedure dictates must happen
        '                       to make everything fit into the leftControl's parent,
        '                       then the reduction in width should end at or before the
        '                       suggestedRightControl, but the right control should be
        '                       moved at least to the right of the leftControl2
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim iMin As Integer
        Dim iInc As Integer
        Dim iParentRight As Integer
        Dim iControlWidth As Integer
        Dim iNewWidth As Integer

        On Error GoTo ErrHandler

        'first see if the right control currently overlaps the left control
        iMin = leftControl.Location.X + leftControl.Width
        ' A right control at X 0 or less is never moved.
        If rightControl.Location.X > 0 Then
            If iMin > rightControl.Location.X Then
                ' Keep the old X so the same shift can be applied to rightRightControl.
                iInc = rightControl.Location.X
                'Move the right control to be the same point as just to the right of the left control's right edge
                rightControl.Location = New Drawing.Point(leftControl.Location.X + leftControl.Width + 2, rightControl.Location.Y)
                'if there is a control to the right of the rightControl, then move it along with the right control
                If Not rightRightControl Is Nothing Then
                    ' The shift is the new X minus the old X.
                    iNewWidth = rightControl.Location.X - iInc
                    rightRightControl.Location = New Drawing.Point(rightRightControl.Location.X + iNewWidth, rightRightControl.Location.Y)
                End If

                If rightRightControl Is Nothing Then
                    'get the width of the rightControl
                    iControlWidth = rightControl.Width
                Else
                    'if right-right control, then get the combined widths of the right and rightRight controls
                    iControlWidth = rightControl.Width + rightRightControl.Width
                End If

                'now see if the new right control will move beyond the right side of its parent
                iParentRight = rightControl.Parent.Right

                ' The check uses the combined width when rightRightControl is given, so both
                ' controls must fit inside the parent's right edge.
                If rightControl.Location.X + iControlWidth > iParentRight Then 'must try to shrink down the right control's width
                    If Not suggestedRightControl Is Nothing Then
                        'the points for right and suggested right should be trying to line up
                        iInc = (rightControl.Location.X + iControlWidth) - suggestedRightControl.Right
                        iNewWidth = rightControl.Width - iInc
                    Else
                        'if no suggestedRightControl, assume you can go right up to the parent's edge
                        iInc = (rightControl.Location.X + iControlWidth) - iParentRight
                        ' With no suggested control, the width is cut to end 6 pixels inside the
                        ' parent's right edge.
                        iNewWidth = rightControl.Width - iInc - 6 'leave a few pixels
                    End If


                    rightControl.Width = iNewWidth
                    If Not rightRightControl Is Nothing Then
                        ' rightRightControl moves left by the same amount the width shrank, so it
                        ' stays next to the right control.
                        rightRightControl.Location = New Drawing.Point(rightRightControl.Location.X - iInc, rightRightControl.Location.Y)
                    End If
                Else
                    ' Even when everything fits, the width is lined up with suggestedRightControl.
                    ' A negative iInc therefore widens the control.
                    If Not suggestedRightControl Is Nothing Then
                        iInc = (rightControl.Location.X + iControlWidth) - suggestedRightControl.Right
                        iNewWidth = rightControl.Width - iInc
                        rightControl.Width = iNewWidth
                    End If
                End If
            End If
        End If


        Exit Sub


ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, m_section & ".RightAlignment")

    End Sub
    Private Sub WriteToLog(functionName As String, msg As String, Optional forceIt As Boolean = False)
        Dim objLog As CLog

        objLog = New CLog
        objLog.SaveMessage(m_section, functionName, msg, forceIt)

        objLog = Nothing

    End Sub
    Private Sub txtConditionHavingDomains_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtConditionHavingDomains.Validating
        ' A single "@" anywhere in the field skips wildcarding for the whole field, so full
        ' addresses are kept exact. e.Cancel is never set, so focus always leaves the field.
        If Not txtConditionHavingDomains.Text.Contains("@") Then
            AddWildcards(txtConditionHavingDomains)
        End If

    End Sub
    Private Sub txtConditionNotHavingDomains_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtConditionNotHavingDomains.Validating
        If Not txtConditionNotHavingDomains.Text.Contains("@") Then
            AddWildcards(txtConditionNotHavingDomains)
        End If

    End Sub
    Private Sub txtConditionUserDomains_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtConditionUserDomains.Validating
        If Not txtConditionUserDomains.Text.Contains("@") Then
            AddWildcards(txtConditionUserDomains)
        End If

    End Sub
    Private Sub txtConditionDomainToMatch_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtConditionDomainToMatch.Validating
        If Not txtConditionDomainToMatch.Text.Contains("@") Then
            AddWildcards(txtConditionDomainToMatch)
        End If

    End Sub
    ''' <summary>
    ''' Each phrase gets a leading "*" and, unless frontOnly is set, a trailing "*". For example,
    ''' acme.com becomes *acme.com*. Existing stars are not doubled, so running this again leaves
    ''' the text the same.
    ''' </summary>
    Private Sub AddWildcards(myControl As Windows.Forms.TextBox, Optional frontOnly As Boolean = False)
        Dim iCount As Integer
        Dim myKeywords As CKeywords
        Dim myWord As String
        Dim newWord As String

        On Error GoTo ErrHandler

        ' Empty text is left as is.
        If myControl.Text <> "" Then
            newWord = ""
            myKeywords = New CKeywords
            myKeywords.KeywordList = myControl.Text
            For iCount = 0 To myKeywords.PhraseCount - 1
                myWord = myKeywords.PhraseItem(iCount)
                ' Phrases containing a double quote are copied unchanged, so quoted entries get no
                ' wildcards.
                If Not myWord.Contains("""") Then
                    If Not myWord.StartsWith("*") Then
                        myWord = "*" & myWord
                    End If
                    If Not frontOnly Then
                        If Not myWord.EndsWith("*") Then
                            myWord = myWord & "*"
                        End If
                    End If
                End If
                ' Phrases are always rejoined with "; ", whatever separator the user typed.
                If newWord <> "" Then
                    newWord = newWord & "; "
                End If
                newWord = newWord & myWord
            Next

            myControl.Text = newWord

        End If

        Exit Sub

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, m_section & ".AddWildcards")

    End Sub
    Private Sub btnActionCCBCCSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnActionCCBCCSelect.Click
        Dim sType As String
        Dim sRecipients As String

        sType = cboActionCCBCC.Text
        sRecipients = txtActionCCBCCRecipients.Text
        sRecipients = GetRecipients(sRecipients, sType)
        ' An empty result leaves the box unchanged. This happens on Cancel, on an error, or when
        ' no one is chosen, so the dialog cannot clear this field.
        If sRecipients <> "" Then
            txtActionCCBCCRecipients.Text = sRecipients
        End If

    End Sub
    Private Function GetRecipients(myRecipients As String, myRecipientType As String) As String
        Dim objRDOSession As Redemption.RDOSession
        Dim objKeywords As CKeywords
        Dim iCount As Integer
        Dim myEntry As String
        Dim objRDOSNDlg As Redemption.RDOSelectNamesDialog
        Dim objRDOContact As Redemption.RDORecipient
        Dim objRDORecips As Redemption.RDORecipients = Nothing
        Dim bReturn As Boolean
        Dim myName As String

        On Error GoTo ErrHandler

        ' The Redemption session reuses Outlook's MAPI session through MAPIOBJECT, so
        ' m_olNamespace must be set before this runs. Otherwise the error handler reports the
        ' failure.
        objRDOSession = CreateObject("SSOutlook.SSRDOSession")
        objRDOSession.MAPIOBJECT = m_olNamespace.MAPIOBJECT
        objRDOSNDlg = objRDOSession.GetSelectNamesDialog()
        ' Any type other than "CC", including an empty combo, opens the dialog on the BCC
        ' selector.
        If myRecipientType = "CC" Then
            objRDOSNDlg.ActiveRecipientSelector = Redemption.rdoMailRecipientType.olCC
        Else
            objRDOSNDlg.ActiveRecipientSelector = Redemption.rdoMailRecipientType.olBCC
        End If
        objRDOSNDlg.NumberOfRecipientSelectors = 2
        objRDOSNDlg.AllowMultipleSelection = True
        objRDOSNDlg.SetDefaultDisplayMode(Redemption.rdoDefaultSelectNamesDisplayMode.olDefaultMail)
        objRDOSNDlg.ForceResolution = False

        objRDORecips = objRDOSNDlg.Recipients

        objKeywords = New CKeywords
        ' The current entries are preloaded so the dialog shows the existing recipients.
        objKeywords.KeywordList = myRecipients
        For iCount = 0 To objKeywords.PhraseCount - 1
            myEntry = objKeywords.PhraseItem(iCount)

            objRDOContact = objRDORecips.Add(myEntry)
        Next

        objRDOSNDlg.Recipients = objRDORecips

        ' Display returns True only for OK. On Cancel myName stays "" and that is what is
        ' returned.
        bReturn = objRDOSNDlg.Display()
        myName = ""
        If bReturn Then
            'bReturn is true for OK button and false for Cancel
            objRDORecips = objRDOSNDlg.Recipients
            For iCount = 1 To objRDORecips.Count
                If iCount > 1 Then
                    myName = myName & "; "
                End If
                objRDOContact = objRDORecips.Item(iCount)
                ' Display names are collected, not addresses, and joined with "; " to match the
                ' format AddWildcards writes.
                myName = myName & objRDOContact.Name
            Next
        End If
        GetRecipients = myName

        objRDORecips = Nothing
        objRDOSNDlg = Nothing
        objRDOSession = Nothing

        Exit Function

ErrHandler:
        CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, m_section & ".frmRuleEdit.GetRecipients")

    End Function
#End Region

    Public Delegate Sub AllDoneEventHandler(ByRef results As MsgBoxResult)
  End Class
