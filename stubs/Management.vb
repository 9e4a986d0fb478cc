' Stand-in for WMI (System.Management), whose searcher throws NotImplementedException under Mono.
' It answers only "select * from Win32_LogicalDisk", from this machine's drives; any other query
' gives an empty result.

Namespace System.Management

    Public Class ObjectQuery

        Public Sub New(queryText As String)
            Me.QueryText = queryText
        End Sub

        Friend ReadOnly Property QueryText As String

    End Class

    ' One WMI object: its properties are read by name.
    Public Class ManagementObject

        Private ReadOnly m_properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(properties As Dictionary(Of String, Object))
            For Each pair As KeyValuePair(Of String, Object) In properties
                m_properties.Add(pair.Key, pair.Value)
            Next
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return m_properties(propertyName)
            End Get
        End Property

    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly m_query As ObjectQuery

        Public Sub New(query As ObjectQuery)
            m_query = query
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            Dim words() As String = m_query.QueryText.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If String.Join(" ", words).ToLowerInvariant() = "select * from win32_logicaldisk" Then Return LogicalDisks()
            Return New List(Of ManagementObject)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ' One object per drive. Caption is the drive's name without its separator, as the caller
        ' makes it from Path.GetPathRoot ("C:\" gives "C:", "/" stays "/", "/mnt/x/" gives "/mnt/x").
        ' DriveType is the Win32 number. ProviderName is, for a network drive, the source it is
        ' mounted from ("" for other drives).
        Private Shared Function LogicalDisks() As List(Of ManagementObject)
            Dim disks As New List(Of ManagementObject)
            For Each drive As DriveInfo In DriveInfo.GetDrives()
                Dim caption As String = drive.Name.Replace("\", "")
                If caption.Length > 1 AndAlso caption.EndsWith("/") Then caption = caption.TrimEnd("/"c)
                Dim properties As New Dictionary(Of String, Object)
                properties("Caption") = caption
                properties("DriveType") = Win32DriveType(drive.DriveType)
                properties("ProviderName") = If(drive.DriveType = DriveType.Network, NetworkSource(drive.Name), "")
                disks.Add(New ManagementObject(properties))
            Next
            Return disks
        End Function

        Private Shared Function Win32DriveType(type As DriveType) As UInteger
            Select Case type
                Case DriveType.Removable : Return 2
                Case DriveType.Fixed : Return 3
                Case DriveType.Network : Return 4
                Case DriveType.CDRom : Return 5
                Case DriveType.Ram : Return 6
                Case Else : Return 0
            End Select
        End Function

        ' The device /proc/mounts gives for the mount point, else the drive's name.
        Private Shared Function NetworkSource(driveName As String) As String
            Dim mountPoint As String = If(driveName.Length > 1, driveName.TrimEnd("/"c), driveName)
            Try
                For Each line As String In File.ReadAllLines("/proc/mounts")
                    Dim fields() As String = line.Split(" "c)
                    If fields.Length > 1 AndAlso fields(1).Replace("\040", " ") = mountPoint Then
                        Return fields(0).Replace("\040", " ")
                    End If
                Next
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
            Return driveName
        End Function

    End Class

End Namespace
