' Returns the volume serial of the drive that holds a given path, read through the COM
' FileSystemObject. CheckLicense passes "C" and adds up the characters of the result. Unlike GHDS,
' it touches no form or registry.
Imports Microsoft.Win32
Module GHDS2
    Public Function ShowDriveInfo2(ByVal drvpath As String)
        Dim FSO, drv, DriveTypes, serial As Object
        FSO = CreateObject("Scripting.FileSystemObject")

        drv = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(drvpath)))

        Select Case drv.DriveType
            Case 0 : DriveTypes = "Unknown"
            Case 1 : DriveTypes = "Removable"
            Case 2 : DriveTypes = "Fixed"
            Case 3 : DriveTypes = "Network"
            Case 4 : DriveTypes = "CD-ROM"
            Case 5 : DriveTypes = "RAM Disk"
        End Select

        serial = drv.SerialNumber
        Return serial
    End Function
End Module
