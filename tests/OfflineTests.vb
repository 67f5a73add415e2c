Imports System.Reflection
Imports System.Net
Imports Microsoft.Win32

' Jobs that need no site: start-up without it, the licence check, Register, the key filters and About.
Public Class OfflineTests
    <Fact>
    Sub WithoutTheSiteTheClockIsReportedUnreachable()
        Dim frm As New Form1()
        ' Starting and at once stopping a listener gives a loopback port where nothing listens, so
        ' pointing the default proxy there makes each request fail instead of reaching the site.
        Dim closed As New Sockets.TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(closed.LocalEndpoint, IPEndPoint).Port)
        closed.Stop()
        ' Starting at True lets the assertion after the call prove that IsConnectionAvailable
        ' itself returned False, not that the value was left at its default.
        Dim connected As Boolean = True
        Assert.Equal({"Unable to reach EBay Time Clock! Please check your Internet Connection."}, Answer(Sub() connected = frm.IsConnectionAvailable()))
        Assert.False(connected)
        ' The status panel ends with a full stop where the message box has an exclamation mark,
        ' and both texts are compared exactly.
        Assert.Equal("Unable to reach EBay Time Clock. Please check your Internet Connection.", frm.StatusBarPanel3.Text)
    End Sub

    <Fact>
    Sub OfficialTimeIsReadBeforePdtWhenNoPstFollows()
        ' Every request through the proxy gets this body, which holds PDT and no PST, so
        ' FindOfficialEbayTime must cut the time at PDT; the expected text keeps its leading and
        ' trailing spaces, showing the cut is not trimmed.
        Using page As New OwnPage("<html><body>The official eBay Time is now:<br> Jul 04, 2026 09:15:00 PDT</body></html>")
            Dim frm As New Form1()
            GetEbayTime.FindOfficialEbayTime(frm)
            Assert.Equal(" Jul 04, 2026 09:15:00 ", frm.txtEbayTime.Text)
        End Using
    End Sub

    <Fact>
    Sub StartUpReportsTheClockWhenTheTimePageHoldsNoTime()
        ' One body lacks the time marker and the other has the marker and PST but no readable
        ' date; both must give the unreachable message before the trial-mode one and leave the
        ' clock timer off.
        For Each body As String In {"<html><body>Service unavailable</body></html>",
                                    "<html><body>The official eBay Time is now:<br> shortly after noon PST</body></html>"}
            ' Both the page and the form are disposed after each body, so the second body gets a
            ' fresh listener and proxy port.
            Using page As New OwnPage(body), frm As New Form1()
                Assert.Equal({"Unable to reach EBay Time Clock! Please check your Internet Connection.", "You are running in TRIAL MODE"}, Answer(Sub() frm.Show()))
                Assert.False(frm.EbayTime.Enabled)
            End Using
        Next
    End Sub

    <Fact>
    Sub LicenceCheckWithoutStoredKeyRunsInTrialMode()
        Dim frm As New Form1()
        ' GenerateKey is called directly, and the trial-mode notice must be the only message box
        ' it opens.
        Dim said As List(Of String) = Answer(Sub() CheckLicense.GenerateKey(frm))
        Assert.Equal({"You are running in TRIAL MODE"}, said)
        ' The licensed path would turn these off.
        Assert.True(frm.Register.Enabled)
        Assert.True(frm.BidOFF.Enabled)
        Assert.True(frm.ToolBar1.Buttons(138).Enabled)
    End Sub

    <Fact>
    Sub RegisterStoresEmailShowsSerialAndRefusesWrongCode()
        ' The handler fills serial from the dialog's own message loop, so it is read only after
        ' the Register click has returned.
        Dim serial As String = Nothing
        Dim main As New Form1()
        Dim said As List(Of String) = Answer(
            Sub() main.Register.PerformClick(),
            Sub(dialog)
                Dim reg As RegistrationForm = CType(dialog, RegistrationForm)
                reg.txtEmailID.Text = "buyer@example.org"
                ' The three clicks run in order: the first must store the address and fill in the
                ' serial, the second submits a sixteen-letter code that must be refused, and the
                ' third must close the dialog so the modal Register click returns.
                reg.Button1.PerformClick()
                serial = reg.txtSerial.Text
                reg.txtUnlockCode.Text = "ABCDEFGHIJKLMNOP"
                reg.Button2.PerformClick()
                reg.Button3.PerformClick()
            End Sub)
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\\EZBidder")
        Assert.Equal("buyer@example.org", key.GetValue("EMailAddress"))
        Assert.Equal(CStr(GHDS2.ShowDriveInfo2("C")), serial)
        Assert.Equal({"Please enter a valid key"}, said)
        ' A refused code must leave no LicenseNumber value under the key.
        Assert.Null(key.GetValue("LicenseNumber"))
    End Sub
End Class

Public Class KeyFilterTests
    ' Raises KeyPress on the box as typing would, and tells whether the form let the key through.
    Private Shared Function Passes(ByVal box As TextBox, ByVal key As Char) As Boolean
        ' Handled starts False and a handler that rejects the key sets it True, which is why
        ' Passes returns its negation.
        Dim e As New KeyPressEventArgs(key)
        ' OnKeyPress is protected, so reflection calls it to raise KeyPress on the box and run the
        ' form's handlers as real typing would.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function

    <Fact>
    Sub NumberBoxesTakeDigitsAndBackspaceOnlyAndMaxBidTakesPoint()
        Dim frm As New Form1()
        ' Each of the five boxes must take a digit and backspace (character 8) and refuse a letter
        ' and the slash, which sits just below "0".
        For Each box As TextBox In {frm.txtItemNumber, frm.txtQuantity, frm.txtMaxBid, frm.txtSnipeMinute, frm.txtSnipeSecond}
            Assert.True(Passes(box, "7"c))
            Assert.True(Passes(box, ChrW(8)))
            Assert.False(Passes(box, "a"c))
            Assert.False(Passes(box, "/"c))
        Next
        ' The decimal point is accepted only by the max bid box.
        Assert.True(Passes(frm.txtMaxBid, "."c))
        Assert.False(Passes(frm.txtQuantity, "."c))
    End Sub

    <Fact>
    Sub AboutOpensAndCloses()
        Dim shown As Form = Nothing
        Dim main As New Form1()
        ' Answer hands the modal About dialog to the handler once, which keeps it and clicks its
        ' button to close it.
        Answer(Sub() main.About.PerformClick(),
               Sub(dialog)
                   shown = dialog
                   CType(dialog, HelpAbout).Button1.PerformClick()
               End Sub)
        Assert.IsType(Of HelpAbout)(shown)
        ' A form shown modally is only hidden when it closes, so IsDisposed being True shows it
        ' was also disposed.
        Assert.True(shown.IsDisposed)
    End Sub
End Class
