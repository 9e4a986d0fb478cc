''' <summary>
''' Writes debugging lines to section & ".log" in the temp folder, when the section's
''' LoggingWanted setting is True or the caller forces it.
''' </summary>
Public Class CLog

    ' ***********************************************************************************
    ' Subroutine: SaveMessage
    ' Purpose:    Append one dated line for the message.
    ' Notes:      A log line that can't be written (file locked, no access) is dropped, so
    '             logging never stops the caller.
    ' ***********************************************************************************
    Public Sub SaveMessage(ByVal section As String, ByVal functionName As String, ByVal msg As String, ByVal forceIt As Boolean)

        Dim t_wanted As Boolean = False
        Dim t_line As String

        If Not forceIt Then
            ' An unreadable value counts as False rather than raising an error.
            Boolean.TryParse(GetSetting(CYSUtil.YSUtil_GetAppTitle(), section, "LoggingWanted", "False"), t_wanted)
            If Not t_wanted Then Exit Sub
        End If

        t_line = Format(Now, "yyyy-MM-dd HH:mm:ss") & vbTab & functionName & vbTab & msg & vbCrLf

        Try
            System.IO.File.AppendAllText(System.IO.Path.Combine(System.IO.Path.GetTempPath(), section & ".log"), t_line)
        Catch ex As System.IO.IOException
        Catch ex As UnauthorizedAccessException
        End Try

    End Sub

End Class
