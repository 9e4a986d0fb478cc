''' <summary>
''' Helpers shared by the property pages and their forms. Every member is Shared, so callers can
''' write CYSUtil.YSUtil_MsgBox(...) or import the class and call YSUtil_MsgBox(...) directly.
''' </summary>
Public Class CYSUtil

    ' The one application name that GetSetting and SaveSetting use for every setting.
    Private Const m_appTitle As String = "Safeguard Send"

    ' The light blue that the designer files use for form and group backgrounds.
    Private Shared ReadOnly m_themeColor As Color = Color.FromArgb(234, 241, 250)


    ' ***********************************************************************************
    ' Function: YSUtil_MsgBox
    ' Purpose:  Show a message and return the button the user chose.
    ' Notes:    Callers pass vbOKOnly or MsgBoxStyle values.
    ' ***********************************************************************************
    Public Shared Function YSUtil_MsgBox(ByVal prompt As String, ByVal buttons As MsgBoxStyle, ByVal title As String) As MsgBoxResult

        Return MsgBox(prompt, buttons, title)

    End Function


    ' ***********************************************************************************
    ' Function: YSUtil_GetAppTitle
    ' Purpose:  The application name under which all settings are kept.
    ' ***********************************************************************************
    Public Shared Function YSUtil_GetAppTitle() As String

        Return m_appTitle

    End Function


    ' ***********************************************************************************
    ' Subroutine: YSUtil_SetTheme
    ' Purpose:    Give the control the program's background colour.
    ' ***********************************************************************************
    Public Shared Sub YSUtil_SetTheme(ByVal theControl As Control)

        If theControl IsNot Nothing Then theControl.BackColor = m_themeColor

    End Sub


    ' ***********************************************************************************
    ' Subroutine: YSUtil_CenterForm
    ' Purpose:    Centre the form on the working area of the screen it is on.
    ' ***********************************************************************************
    Public Shared Sub YSUtil_CenterForm(ByVal theForm As Form)

        If theForm Is Nothing Then Exit Sub

        Dim t_area As Rectangle = Screen.FromControl(theForm).WorkingArea

        ' Manual keeps Windows from placing the form somewhere else when it is first shown.
        theForm.StartPosition = FormStartPosition.Manual
        theForm.Location = New Point(t_area.Left + (t_area.Width - theForm.Width) \ 2,
                                     t_area.Top + (t_area.Height - theForm.Height) \ 2)

    End Sub


    ' ***********************************************************************************
    ' Subroutine: YSUtil_LoadLanguageStrings
    ' Purpose:    Make a new dictionary and fill it from the section's language file.
    ' Notes:      The file is section & ".lng" beside the program, one key=text per line. Only
    '             the first "=" splits, so the text may hold more. Blank lines and lines
    '             without "=" are skipped; a later line wins over an earlier one with the same
    '             key. A missing file leaves the dictionary empty.
    ' ***********************************************************************************
    Public Shared Sub YSUtil_LoadLanguageStrings(ByRef strings As Dictionary(Of String, String), ByVal section As String)

        Dim t_path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, section & ".lng")
        Dim t_line As String
        Dim t_pos As Integer

        strings = New Dictionary(Of String, String)

        If Not System.IO.File.Exists(t_path) Then Exit Sub

        For Each t_line In System.IO.File.ReadAllLines(t_path)
            t_pos = t_line.IndexOf("="c)
            If t_pos > 0 Then
                strings(t_line.Substring(0, t_pos).Trim()) = t_line.Substring(t_pos + 1)
            End If
        Next

    End Sub


    ' ***********************************************************************************
    ' Function: YSUtil_GetHelpForControl
    ' Purpose:  The text stored under the key, or "" when there is none.
    ' ***********************************************************************************
    Public Shared Function YSUtil_GetHelpForControl(ByVal strings As Dictionary(Of String, String), ByVal key As String) As String

        Dim t_text As String = Nothing

        If strings Is Nothing OrElse key Is Nothing Then Return ""

        If strings.TryGetValue(key, t_text) Then Return t_text

        Return ""

    End Function

End Class
