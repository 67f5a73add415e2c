' Finds the drive that holds a path through the COM FileSystemObject, shows its volume serial on
' the registration form and returns that serial. It also saves the form's email address in the
' current user's registry key, where CheckLicense reads it.
Imports Microsoft.Win32
Module GHDS
    Public Function ShowDriveInfo(ByVal frm As RegistrationForm, ByVal drvpath As String)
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
        frm.txtSerial.Text = drv.serialnumber
        ' CreateSubKey opens the key or creates it, so the write also works on first run.
        Dim Akey As Microsoft.Win32.RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\EZBidder")
        Akey.SetValue("EMailAddress", frm.txtEmailID.Text)

        Return serial
    End Function
End Module
