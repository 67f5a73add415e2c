' Stand-in for Windows' scripting runtime (Scripting.FileSystemObject), which the program makes with
' CreateObject to read the disk's volume serial. There is no COM here: CreateObject finds this class by
' its full name. One fixed drive holds every path; its serial is a stable number read from this
' machine's /etc/machine-id.
Imports System.IO

Namespace Scripting
    Public Class FileSystemObject
        Public Function GetAbsolutePathName(ByVal path As String) As String
            Return path
        End Function

        Public Function GetDriveName(ByVal path As String) As String
            Return "C:"
        End Function

        Public Function GetDrive(ByVal name As String) As Drive
            Return New Drive()
        End Function
    End Class

    Public Class Drive
        Public ReadOnly Property DriveType As Integer = 2

        Public ReadOnly Property SerialNumber As Integer
            Get
                Dim id As String = File.ReadAllText("/etc/machine-id").Trim()
                Return Convert.ToInt32(id.Substring(0, 7), 16)
            End Get
        End Property
    End Class
End Namespace
