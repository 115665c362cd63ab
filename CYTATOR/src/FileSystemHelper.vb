''' <summary>Drives and mount points for DirectoryTreeview.</summary>
Public NotInheritable Class FileSystemHelper
    Public Shared Function GetDriveList() As String()
        Return Environment.GetLogicalDrives()
    End Function
End Class
