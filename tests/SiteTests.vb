Imports System.Net
Imports System.Reflection
Imports System.Text.RegularExpressions

' Jobs that run through the auction site's replacement, on Form1 as the program starts it.
Public Class SiteTests
    Inherits StartedForm

    ''' <summary>
    ''' Navigating to this prefix followed by an item number loads that item's page from the
    ''' replacement site.
    ''' </summary>
    Const ItemPage As String = "http://cgi.ebay.com/ws/eBayISAPI.dll?ViewItem&item="

    <Fact>
    Sub StartUpShowsSignInSiteClockAndTrialMode()
        ' StartUp holds the messages from Form.Show; the trial-mode notice is the only one, so the
        ' clock page was read without error.
        Assert.Equal({"You are running in TRIAL MODE"}, StartUp)
        Assert.Contains("Sign in", Page())
        ' The clock must show Pacific time from at most five seconds before this moment.
        Dim pacific As Date = TimeZoneInfo.ConvertTimeBySystemTimeZoneId(Date.UtcNow, "America/Los_Angeles")
        Assert.InRange(CDate(Form.txtEbayTime.Text), pacific.AddSeconds(-5), pacific)
        ' A one-second wait lets the clock timer tick and write the status panel.
        Wait(1)
        Assert.StartsWith("Current Ebay Time & Date, " & pacific.ToLongDateString(), Form.StatusBarPanel3.Text)
        Assert.True(Form.EbayTime.Enabled)
        Assert.False(Form.ToolBar1.Buttons(137).Enabled)
        Assert.False(Form.BidON.Enabled)
        Assert.True(Form.Register.Enabled)
    End Sub

    <Fact>
    Sub ClockTickResetsInvalidFields()
        ' Empty quantity, 75 minutes and empty seconds are each out of range; the wait ends once a
        ' clock tick has refilled the seconds box.
        Form.txtQuantity.Text = ""
        Form.txtSnipeMinute.Text = "75"
        Form.txtSnipeSecond.Text = ""
        Dim said As List(Of String) = Answer(Sub() Wait(3, Function() Form.txtSnipeSecond.Text <> ""))
        Assert.Equal("1", Form.txtQuantity.Text)
        Assert.Equal("00", Form.txtSnipeMinute.Text)
        Assert.Equal("30", Form.txtSnipeSecond.Text)
        ' A tick can run again while an earlier tick's message is open, so the order may vary.
        Assert.Equal({"Enter 0 - 59 Please", "Invalid Quantity", "Invalid number of Minutes"}, said.OrderBy(Function(m) m, StringComparer.Ordinal))
        Form.txtSnipeSecond.Text = "60"
        ' 60 is one past the 0 to 59 range, so a tick resets it to 30 and shows its own message.
        Assert.Equal({"Invalid Number of Seconds"}, Answer(Sub() Wait(3, Function() Form.txtSnipeSecond.Text = "30")))
    End Sub

    <Fact>
    Sub BrowserButtonsAndMenuMoveBetweenPages()
        ' Click raises the toolbar's ButtonClick as a mouse click would; each step is checked only
        ' by the page it ends on.
        Click(2)
        Assert.Contains("Open items", Page())
        Click(1)
        Assert.Contains("Sign in", Page())
        Click(3)
        Assert.Contains("Open items", Page())
        Click(4)
        Assert.Contains("Sign in", Page())
        Click(5)
        Click(6)
        Assert.Contains("Sign in", Page())
        Form.EbayHome.PerformClick()
        Assert.Contains("Open items", Page())
        Form.BrowserBack.PerformClick()
        Assert.Contains("Sign in", Page())
        Form.BrowserForward.PerformClick()
        Form.BrowserRefresh.PerformClick()
        Form.BrowserStop.PerformClick()
        Assert.Contains("Open items", Page())
        Form.LoginLogout.PerformClick()
        Assert.Contains("Sign in", Page())
    End Sub

    <Fact>
    Sub GrabItemNumberReadsItemAndEndAndStartsCountdown()
        ' Button 11 reads the item number from the shown item page; the end time must parse as a
        ' date and the countdown timer must start.
        Form.AxWebBrowser1.Navigate2(ItemPage & "2005")
        Click(11)
        Assert.Equal("2005", Form.txtItemNumber.Text)
        Assert.True(IsDate(Form.txtEndTime.Text))
        Assert.True(Form.CountDown.Enabled)
        ' The home page holds no item number, so the grab reports it and leaves the box empty.
        Form.LoadEbayHome()
        Form.txtItemNumber.Text = ""
        Assert.Equal({"Unable to Locate Item Number"}, Answer(Sub() Form.GetItemNumber.PerformClick()))
        Assert.Equal("", Form.txtItemNumber.Text)
    End Sub

    <Fact>
    Sub CountdownShowsTimeLeftAndEndedAuction()
        ' Each pair is an item and its whole days, hours and minutes left; the pattern [1-5]?[0-9]
        ' accepts any seconds from 0 to 59, since they change before the check.
        For Each item As String() In {({"2003", "1 Days 2 Hours 29 Minutes"}), ({"2002", "0 Days 3 Hours 29 Minutes"}), ({"2005", "0 Days 0 Hours 9 Minutes"})}
            Form.AxWebBrowser1.Navigate2(ItemPage & item(0))
            Click(11)
            Wait(0.5)
            Assert.Matches("^Auction Ends In " & item(1) & " and [1-5]?[0-9] Seconds$", Form.StatusBarPanel2.Text)
        Next
        Form.AxWebBrowser1.Navigate2(ItemPage & "2004")
        Dim said As List(Of String) = Answer(
            Sub()
                Click(11)
                ' Item 2004 has already ended, so the countdown shows one message and turns itself
                ' off, which ends the wait.
                Wait(2, Function() Not Form.CountDown.Enabled)
            End Sub)
        Assert.Equal({"This Auction Has Ended"}, said)
        Assert.Equal("Auction Has Ended on Item Number 2004", Form.StatusBarPanel2.Text)
    End Sub

    <Fact>
    Sub AutoBidChecksFieldsThenLocksAndUnlocksThem()
        Form.txtItemNumber.Text = ""
        ' The item number is checked before the max bid, so each empty field gives its own single
        ' message.
        Assert.Equal({"Invalid Item Number"}, Answer(Sub() Form.AutoBidOn()))
        Form.txtItemNumber.Text = "2005"
        Assert.Equal({"Please Enter a Max Bid Amount."}, Answer(Sub() Form.AutoBidOn()))
        Form.txtMaxBid.Text = "15"
        Form.AutoBidOn()
        Assert.False(Form.txtMaxBid.Enabled)
        Assert.False(Form.ToolBar1.Buttons(137).Enabled)
        Assert.True(Form.BidOFF.Enabled)
        ' Button 138 turns auto-bid off, enabling the max bid box and button 137 again and
        ' disabling BidOFF.
        Click(138)
        Assert.True(Form.txtMaxBid.Enabled)
        Assert.True(Form.ToolBar1.Buttons(137).Enabled)
        Assert.False(Form.BidOFF.Enabled)
    End Sub

    <Fact>
    Sub SnipeBidsOnceAtChosenTimeThenCountdownEnds()
        Form.AxWebBrowser1.Navigate2(ItemPage & "2001")
        Click(11)
        Form.txtQuantity.Text = "2"
        Form.txtMaxBid.Text = "7.50"
        Form.txtSnipeSecond.Text = "4"
        Form.AutoBidOn()
        ' With the snipe time at 4 seconds, the wait of up to 15 seconds covers the bid and the
        ' end of item 2001.
        Dim said As List(Of String) = Answer(Sub() Wait(15, Function() Not Form.CountDown.Enabled))
        ' OutputDataReceived passes Nothing when the site's output ends, so those lines are
        ' dropped and exactly one bid line must remain.
        Assert.Equal({"Bid taken: item 2001, quantity 2, maximum bid US $7.50"}, Site.Console.Where(Function(l) l IsNot Nothing))
        Assert.Contains("Bid taken: item 2001", Page())
        Assert.True(Form.ToolBar1.Buttons(137).Enabled)
        Assert.Equal({"This Auction Has Ended"}, said)
        Assert.Equal("Auction Has Ended on Item Number 2001", Form.StatusBarPanel2.Text)
    End Sub

    <Fact>
    Sub ResetFieldsFromToolbarAndMenu()
        ' The toolbar button and the menu item must reset the same way, so the same steps run for
        ' each.
        For Each reset As Action In {Sub() Click(140), Sub() Form.ResetFields.PerformClick()}
            Form.AxWebBrowser1.Navigate2(ItemPage & "2005")
            Click(11)
            Form.txtQuantity.Text = "3"
            Form.txtMaxBid.Text = "20"
            Form.txtSnipeMinute.Text = "1"
            Form.txtSnipeSecond.Text = "5"
            ' A short wait lets the timers tick with the filled fields before the reset.
            Wait(0.3)
            reset()
            ' The reset gives quantity 1, minute 00 and second 30, the same values a clock tick
            ' restores, and empties the other boxes and the countdown panel.
            Assert.Equal({"", "1", "", "00", "30", ""}, {Form.txtItemNumber.Text, Form.txtQuantity.Text, Form.txtMaxBid.Text, Form.txtSnipeMinute.Text, Form.txtSnipeSecond.Text, Form.StatusBarPanel2.Text})
            Assert.False(Form.CountDown.Enabled)
        Next
    End Sub
End Class
