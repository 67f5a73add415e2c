' Builds an unlock key from the registry-stored email address, the string returned for drive C:\
' and the name label on the registration form, then checks it against the stored license and the
' typed code. The email and drive string are each reduced to a sum of character codes, and every
' name character is offset by both sums and turned into two letters. A typed match is written to
' the registry under LicenseNumber, so a later call takes the first branch.
Imports Microsoft.Win32

Module KeyGen
    Public Function GenerateKey(ByVal frm As RegistrationForm) As String
        Dim sChar As String
        Dim iasc As Integer
        Dim Encoded As String
        Dim UnlockKey As String
        Dim dkey As RegistryKey
        ' The key is opened read-only. If it is absent, the GetValue calls below throw, the
        ' exception is swallowed and the defaults remain.
        dkey = Registry.CurrentUser.OpenSubKey("Software\\EZBidder", False)
        Dim DefaultEmail As String
        DefaultEmail = ""
        Try
            DefaultEmail = dkey.GetValue("EMailAddress", "").ToString()
        Catch ex As Exception

        End Try
        ' Shows the user the email that the key is computed from.
        frm.txtEmailID.Text = DefaultEmail
        Dim fullname As String = frm.Label13.Text
        Dim longkey As String
        Dim intlenkey As Integer
        intlenkey = Len(DefaultEmail)
        Dim NameKey As Integer
        NameKey = 0
        Dim i As Integer
        ' Sums the character codes of the email. For example, "ab" gives 97+98=195, and an empty
        ' email leaves 0.
        For i = 1 To intlenkey
            sChar = Mid(DefaultEmail, i, 1)
            iasc = 0
            iasc = Asc(sChar)
            NameKey = NameKey + iasc
        Next
        longkey = GHDS2.ShowDriveInfo2("C:\")

        intlenkey = Len(longkey)
        Dim HDDkey As Integer
        HDDkey = 0
        ' Applies the same summing to the drive string, so a different string on another machine
        ' gives a different key.
        For i = 1 To intlenkey
            sChar = Mid(longkey, i, 1)
            iasc = 0
            iasc = Asc(sChar)
            HDDkey = HDDkey + iasc
        Next

        intlenkey = fullname.Length
        For i = 1 To intlenkey
            sChar = Mid(fullname, i, 1)
            iasc = 0
            iasc = Asc(sChar)
            ' Worked example: "J" (74) with NameKey 195 and HDDkey 300 gives 569, which is hex
            ' 239.
            iasc = iasc + NameKey + HDDkey
            ' Keeps only the last two hex digits, so 239 becomes "39".
            Encoded = Hex(iasc).Substring(Hex(iasc).Length - 2)
            Dim j As Integer
            For j = 1 To 2
                Dim HexDigit As String = Mid(Encoded, j, 1)
                ' Maps hex digits 0-F onto letters A-P, so "39" becomes "DJ". Each name character
                ' therefore adds two letters to the key.
                If HexDigit = "0" Then
                    UnlockKey = UnlockKey & "A"
                ElseIf HexDigit = "1" Then
                    UnlockKey = UnlockKey & "B"
                ElseIf HexDigit = "2" Then
                    UnlockKey = UnlockKey & "C"
                ElseIf HexDigit = "3" Then
                    UnlockKey = UnlockKey & "D"
                ElseIf HexDigit = "4" Then
                    UnlockKey = UnlockKey & "E"
                ElseIf HexDigit = "5" Then
                    UnlockKey = UnlockKey & "F"
                ElseIf HexDigit = "6" Then
                    UnlockKey = UnlockKey & "G"
                ElseIf HexDigit = "7" Then
                    UnlockKey = UnlockKey & "H"
                ElseIf HexDigit = "8" Then
                    UnlockKey = UnlockKey & "I"
                ElseIf HexDigit = "9" Then
                    UnlockKey = UnlockKey & "J"
                ElseIf HexDigit = "A" Then
                    UnlockKey = UnlockKey & "K"
                ElseIf HexDigit = "B" Then
                    UnlockKey = UnlockKey & "L"
                ElseIf HexDigit = "C" Then
                    UnlockKey = UnlockKey & "M"
                ElseIf HexDigit = "D" Then
                    UnlockKey = UnlockKey & "N"
                ElseIf HexDigit = "E" Then
                    UnlockKey = UnlockKey & "O"
                ElseIf HexDigit = "F" Then
                    UnlockKey = UnlockKey & "P"
                End If
            Next
        Next
        Dim LickCode As String = "0"
        Dim FormObj As Form1
        Try
            LickCode = dkey.GetValue("LicenseNumber", "").ToString()
        Catch ex As Exception

        End Try
        ' A stored license equal to the computed key takes precedence over whatever was typed.
        If LickCode = UnlockKey Then
            MessageBox.Show("Already Unlocked. Please restart the application so the AUTO Bid feature gets enabled", "EZBidder", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf frm.txtUnlockCode.Text = UnlockKey Then
            MessageBox.Show("Sucessful Registration, Please restart the application so the AUTO Bid feature gets enabled", "EZBidder Registration", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim TempdKey As RegistryKey
            ' CreateSubKey returns a writable key and creates it if needed, unlike the read-only
            ' handle above.
            TempdKey = Registry.CurrentUser.CreateSubKey("Software\\EZBidder")
            TempdKey.SetValue("LicenseNumber", frm.txtUnlockCode.Text)
        Else
            FormObj = New Form1
            FormObj.Register.Enabled = False
            MessageBox.Show("Please enter a valid key", "License Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Function
End Module
