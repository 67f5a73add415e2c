''' <summary>
''' Builds a key from the current user's stored email address, the C drive's volume serial and the
''' text of the main form's algorithm label, then compares it with the license number stored in the
''' same registry key. A match switches the main form's toolbar and bid controls out of trial mode;
''' otherwise a trial-mode message is shown. The email is written by GHDS.ShowDriveInfo, and the
''' drive serial comes from GHDS2.ShowDriveInfo2.
''' </summary>
Module CheckLicense
    Public Function GenerateKey(ByVal frm As Form1) As String
        Dim tempKey As Integer
        Dim tempKeyString As String
        Dim DiskSN As Integer
        Dim CPUSN As String
        Dim HexSN As String
        Dim CompleteSerialKey As String
        Dim RStart, RLen As Integer
        Dim mEmailID As String
        Dim DefaultSerialNumber As String
        Dim RegDisplay As String
        Dim HDKey As String

        Dim Ekey1 As Integer
        Dim Akey As Microsoft.Win32.RegistryKey = _
           Microsoft.Win32.Registry.CurrentUser.OpenSubKey _
           ("Software\\EZBidder", False)
        ' If the registry key does not exist, Akey is Nothing and GetValue throws, so the empty
        ' Catch leaves mEmailID empty and Ekey1 stays 0.
        mEmailID = ""
        Try
            mEmailID = Akey.GetValue("EMailAddress", "").ToString
        Catch bug As Exception

        End Try

        RegDisplay = frm.lblAlgorithm.Text
        RLen = Len(mEmailID)
        Ekey1 = 0
        ' Ekey1 is the sum of the character codes of the email address; for example, "ab" gives 97
        ' + 98 = 195.
        For RStart = 1 To RLen
            CPUSN = Mid(mEmailID, RStart, 1)
            tempKey = 0
            tempKey = Asc(CPUSN)
            Ekey1 += tempKey
        Next RStart

        ' The serial is summed through its decimal text, so "123" adds 49 + 50 + 51 = 150 to
        ' DiskSN, not 123.
        CompleteSerialKey = GHDS2.ShowDriveInfo2("C")
        RLen = Len(CompleteSerialKey)
        For RStart = 1 To RLen
            CPUSN = Mid(CompleteSerialKey, RStart, 1)
            tempKey = 0
            tempKey = Asc(CPUSN)
            DiskSN += tempKey
        Next RStart

        ' Each label character becomes two letters: its code plus both sums, cut to the last two
        ' hex digits, with each digit mapped 0-9 to A-J and A-F to K-P. For example, 'A' (65) with
        ' sums 300 and 500 gives 865, which is 361 in hex, so "61" becomes "GB".
        For RStart = 1 To RegDisplay.Length
            tempKey = 0
            Dim j As Integer
            CPUSN = Mid(RegDisplay, RStart, 1)
            tempKey = Asc(CPUSN)
            tempKey = tempKey + Ekey1 + DiskSN
            HexSN = Hex(tempKey).Substring(Hex(tempKey).Length - 2)
            For j = 1 To 2
                Dim temp As String
                temp = Mid(HexSN, j, 1)

                Select Case temp
                    Case "0"
                        HDKey += "A"
                    Case "1"
                        HDKey += "B"
                    Case "2"
                        HDKey += "C"
                    Case "3"
                        HDKey += "D"
                    Case "4"
                        HDKey += "E"
                    Case "5"
                        HDKey += "F"
                    Case "6"
                        HDKey += "G"
                    Case "7"
                        HDKey += "H"
                    Case "8"
                        HDKey += "I"
                    Case "9"
                        HDKey += "J"
                    Case "A"
                        HDKey += "K"
                    Case "B"
                        HDKey += "L"
                    Case "C"
                        HDKey += "M"
                    Case "D"
                        HDKey += "N"
                    Case "E"
                        HDKey += "O"
                    Case "F"
                        HDKey += "P"
                End Select
            Next
        Next RStart

        '*************************************************************
        DefaultSerialNumber = "0"
        Try
            DefaultSerialNumber = Akey.GetValue("LicenseNumber", "").ToString
        Catch bug2 As Exception

        End Try

        ' HDKey holds only the letters A-P, so the "0" kept when the registry read throws can
        ' never match.
        If DefaultSerialNumber = HDKey Then
            ' On a match, these controls are set to their licensed state; otherwise, they keep
            ' whatever state they already had.
            frm.ToolBar1.Buttons(137).Enabled = True
            frm.ToolBar1.Buttons(138).Enabled = False
            frm.BidON.Enabled = True
            frm.BidOFF.Enabled = False
            frm.Register.Enabled = False

        Else
            MsgBox("You are running in TRIAL MODE")
        End If


    End Function
End Module
