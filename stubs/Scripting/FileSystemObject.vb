' Stand-in for the Windows "Scripting.FileSystemObject" COM object, which Linux does not have.
' It holds only what Module1.GetHddID/GetHddID2 call. Every drive letter stands for the root
' folder "/", and a drive's serial number is read from this machine's id (/etc/machine-id).
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    Public Function GetAbsolutePathName(ByVal pathSpec As String) As String
        Return pathSpec
    End Function

    ' "C:\" and "C:" give "C:".
    Public Function GetDriveName(ByVal pathSpec As String) As String
        Return pathSpec.Substring(0, pathSpec.IndexOf(":"c) + 1)
    End Function

    Public Function GetDrive(ByVal driveSpec As String) As Drive
        Return New Drive()
    End Function

End Class

Public Class Drive

    ' The first eight hex digits of the machine id, as a number.
    Public ReadOnly Property SerialNumber As Long
        Get
            Dim id As String = System.IO.File.ReadAllText("/etc/machine-id").Trim()
            Return Convert.ToInt64(id.Substring(0, 8), 16)
        End Get
    End Property

End Class
