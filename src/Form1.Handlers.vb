' Runs the main form of an auction bidding tool that drives an embedded web browser. At load the
' form checks that the site can be reached and opens the sign-in page. It then reads the site
' clock into txtEbayTime and stores the offset from the local clock in TimeDiff. The EbayTime
' timer shows the adjusted site time and repairs bad input. FindEndTime reads the auction end from
' the page text into EndTime and starts the CountDown timer. CountDown_Tick computes the time left
' and, when the snipe is armed, calls BuildBid at the chosen minute and second, which submits the
' bid through the browser.
Imports System.IO
Imports SHDocVw


Imports System.Net


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Connectivity is checked first, and on failure End stops the process at once, so nothing
    ''' below that runs. DisplayTime needs FindOfficialEbayTime to have filled txtEbayTime first.
    ''' The arm and disarm controls start disabled and stay that way until AutoBidOFF or BuildBid
    ''' enables them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddHandler ToolBar1.ButtonClick, AddressOf toolBar1_ButtonClick

        If IsConnectionAvailable() = True Then
            LoadEbayLogin()
            GetEbayTime.FindOfficialEbayTime(Me)
            DisplayTime()
        Else
            MessageBox.Show("Internet Connection Unavailable. Closing Program", "EZBidder", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End
        End If

        ToolBar1.Buttons(137).Enabled = False
        ToolBar1.Buttons(138).Enabled = False
        BidON.Enabled = False
        BidOFF.Enabled = False
        CheckLicense.GenerateKey(Me)

    End Sub
#End Region

    ''' <summary>
    ''' Cases are keyed by each button's position in the Buttons collection, so inserting or moving
    ''' a button in the designer shifts every case. Indices 137, 138 and 140 need at least 141
    ''' buttons, separators included. Exceptions are swallowed silently except in the item lookup,
    ''' which reports its failure.
    ''' </summary>
    Protected Sub toolBar1_ButtonClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case (ToolBar1.Buttons.IndexOf(e.Button))
            Case 1
                Try

                    LoadEbayLogin()

                Catch ex As Exception

                End Try
            Case 2
                Try
                    LoadEbayHome()
                Catch ex As Exception

                End Try
            Case 3
                Try
                    AxWebBrowser1.GoBack()
                Catch ex As Exception

                End Try

            Case 4
                Try
                    AxWebBrowser1.GoForward()
                Catch ex As Exception

                End Try
            Case 5
                Try
                    AxWebBrowser1.Refresh2()
                Catch ex As Exception

                End Try
            Case 6
                Try
                    AxWebBrowser1.Stop()
                Catch ex As Exception

                End Try

            Case 11
                Try
                    LoadItem.GetItemNumber(Me)
                Catch ex As Exception
                    MessageBox.Show("Unable to Locate Item Number", "EZBidder", MessageBoxButtons.OK)
                End Try
            ' Arming and disarming work through button 137's Enabled flag, which CountDown_Tick
            ' reads as the armed state.
            Case 137
                Try

                    AutoBidOn()

                Catch ex As Exception

                End Try
            Case 138
                Try

                    AutoBidOFF()

                Catch ex As Exception

                End Try
            ' Same steps as ResetFields_Click. Stopping CountDown also ends the countdown display
            ' and any pending snipe.
            Case 140
                Try
                    txtItemNumber.Text = ""
                    txtQuantity.Text = "1"
                    txtMaxBid.Text = ""
                    txtSnipeMinute.Text = "00"
                    txtSnipeSecond.Text = "30"
                    CountDown.Stop()
                    StatusBarPanel2.Text = ""
                Catch ex As Exception

                End Try
        End Select
    End Sub 'toolBar1_ButtonClick 

    ''' <summary>
    ''' Any exception from GetResponse, such as a name lookup failure, a timeout or an error status,
    ''' falls into the Catch. TimeError then shows its own box, so a failed startup shows two error
    ''' messages before the program exits.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean

        Dim objUrl As New System.Uri("http://www.ebay.com")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse

        Try

            'Attempt to get response and return True
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True

        Catch ex As Exception

            'Error, exit and return False
            TimeError()
            objWebReq = Nothing
            Return False

        End Try
    End Function 'IsConnectionAvailable

    Function LoadEbayHome()
        Try
            AxWebBrowser1.Navigate2("http://www.ebay.com")
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' TimeDiff is the number of seconds the site clock runs ahead of the local clock. For example,
    ''' a local time of 10:00:00 and a site time of 10:00:05 give 5, and the value is negative when
    ''' the local clock is ahead. EbayTime starts only when a valid date was read.
    ''' </summary>
    Function DisplayTime()

        ' Text that is no date, such as the designer's "txtEbayTime", means the site clock was never
        ' read into the box.
        If Not IsDate(txtEbayTime.Text) Then
            TimeError()
        Else
            CurrentEbayTime = CDate(txtEbayTime.Text)

            TimeDiff = DateDiff(DateInterval.Second, Now, CurrentEbayTime)

            EbayTime.Start()
        End If
    End Function

    ''' <summary>
    ''' The status text also works as a flag. FindEndTime compares StatusBarPanel3 against this
    ''' exact string, and the string survives only while EbayTime is stopped, because each tick
    ''' overwrites that panel. If you change the wording, change it in both places.
    ''' </summary>
    Function TimeError()
        StatusBarPanel3.Text = "Unable to reach EBay Time Clock. Please check your Internet Connection."
        MessageBox.Show("Unable to reach EBay Time Clock! Please check your Internet Connection.", "EZBidder", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
    End Function

    Function FindEndTime()
            If StatusBarPanel3.Text = "Unable to reach EBay Time Clock. Please check your Internet Connection." Then
                MessageBox.Show("Check your Internet Connection and restart this software once you are connected to the Internet", "EZBidder", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Function
            Else

            End If

            Dim EndDate As String

            Dim intLoc As Integer

            ' IndexOf here is case-sensitive, so the page text must contain "end time " in lower
            ' case with its trailing space.
            intLoc = txtAxWebBrowser1.Text.IndexOf("end time ")

            ' Adding 8 lands on the space after "end time", so the 19 characters taken start with
            ' that space. With no marker (IndexOf's -1 becomes 7) or fewer than 19 characters after
            ' it, EndDate stays empty and IsDate rejects it.
            intLoc = intLoc + 8

            If intLoc >= 8 And intLoc + 19 <= txtAxWebBrowser1.Text.Length Then EndDate = txtAxWebBrowser1.Text.Substring(intLoc, 19)

            If IsDate(EndDate) Then

                EndTime = CDate(EndDate)

                txtEndTime.Text = EndTime.ToShortDateString & " " & EndTime.ToShortTimeString

                ' CountDiff is measured against the local clock. CountDown_Tick recomputes the
                ' remaining time from TimeDiff on each tick instead.
                CountDiff = DateDiff(DateInterval.Second, Now, EndTime)

                CountDown.Start()
            Else
                MessageBox.Show("Error in finding the Auctions End Time", "EZBidder", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If
    End Function

    ''' <summary>
    ''' Field text goes into the query unencoded, and the key filters limit it to digits, plus a dot
    ''' for max bid. For example, item 123, quantity 1 and max bid 5.50 give
    ''' "...item=123&amp;quant=1&amp;maxbid=5.50&amp;Mode=1". Re-enabling button 137 disarms the
    ''' snipe, so later ticks cannot bid again. Button 11 and BidON keep the state AutoBidOn left
    ''' them in.
    ''' </summary>
    Function BuildBid() As String
        Dim MakeBid As String
        MakeBid = "http://offer.ebay.com/ws/eBayISAPI.dll?MakeBid&item="
        MakeBid = MakeBid + txtItemNumber.Text
        MakeBid = MakeBid + "&quant="
        MakeBid = MakeBid + txtQuantity.Text
        MakeBid = MakeBid + "&maxbid="
        MakeBid = MakeBid + txtMaxBid.Text
        MakeBid = MakeBid + "&Mode=1"

        ToolBar1.Buttons(137).Enabled = True
        ToolBar1.Buttons(138).Enabled = False
        ToolBar1.Buttons(140).Enabled = True
        txtQuantity.Enabled = True
        txtMaxBid.Enabled = True
        txtSnipeMinute.Enabled = True
        txtSnipeSecond.Enabled = True
        AxWebBrowser1.Navigate2(MakeBid)
        Return MakeBid

    End Function

    Function LoadEbayLogin()
        Try

            AxWebBrowser1.Navigate2("http://signin.ebay.com/ws2/eBayISAPI.dll?SignIn&ssPageName=h:h:sin:US")

        Catch ex As Exception

            MsgBox("got an error")

        End Try
    End Function

    ''' <summary>
    ''' Only item number and max bid are checked for emptiness here. EbayTime_Tick repairs quantity
    ''' and the snipe fields. Disabling button 137 is the arm signal, and the inputs are locked so
    ''' the bid and the snipe time cannot change while it is armed.
    ''' </summary>
    Function AutoBidOn()

        If txtItemNumber.Text = "" Then
            MessageBox.Show("Invalid Item Number", "EZBidder")
        ElseIf txtMaxBid.Text = "" Then
            MessageBox.Show("Please Enter a Max Bid Amount.", "EZBidder")
        Else

            ToolBar1.Buttons(11).Enabled = False

            ToolBar1.Buttons(137).Enabled = False
            ToolBar1.Buttons(138).Enabled = True
            ToolBar1.Buttons(140).Enabled = False
            txtQuantity.Enabled = False
            txtMaxBid.Enabled = False
            txtSnipeMinute.Enabled = False
            txtSnipeSecond.Enabled = False

            BidON.Enabled = False
            BidOFF.Enabled = True

        End If

    End Function

    ''' <summary>
    ''' Reverses each control change AutoBidOn makes. This leaves button 137 enabled, which keeps
    ''' CountDown_Tick from bidding.
    ''' </summary>
    Function AutoBidOFF()
        ToolBar1.Buttons(11).Enabled = True

        ToolBar1.Buttons(137).Enabled = True
        ToolBar1.Buttons(138).Enabled = False
        ToolBar1.Buttons(140).Enabled = True
        txtQuantity.Enabled = True
        txtMaxBid.Enabled = True
        txtSnipeMinute.Enabled = True
        txtSnipeSecond.Enabled = True

        BidON.Enabled = True
        BidOFF.Enabled = False


    End Function

    Private Sub EbayTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EbayTime.Tick
            ' The site time is rebuilt from the local clock on each tick rather than by counting
            ' ticks, so late or skipped ticks never make the shown time drift.
            AdjustedEbayTime = DateAndTime.Now.AddSeconds(CDbl(TimeDiff))

            StatusBarPanel3.Text = "Current Ebay Time & Date, " + AdjustedEbayTime.ToLongDateString + " " + AdjustedEbayTime.ToShortTimeString

            If txtQuantity.Text = "" Then
                ' Each repair sets the field before showing the box. MessageBox.Show runs a modal
                ' message loop in which timer ticks keep arriving, and those ticks then find a
                ' valid value and show no second box.
                txtQuantity.Text = 1
                MessageBox.Show("Invalid Quantity", "EZBidder")
            End If

            If txtSnipeMinute.Text = "" Then
                txtSnipeMinute.Text = "00"
                MessageBox.Show("Enter 0 - 59 Please", "EZBidder")
            End If

            If txtSnipeSecond.Text = "" Then
                txtSnipeSecond.Text = "30"
                MessageBox.Show("Enter 0 - 59 Please", "EZBidder")
            End If

            Dim SnipeMinute As Integer
            ' The implicit conversion relies on the key filters allowing only digits. Only the
            ' upper bound is checked, because digits alone cannot form a negative number.
            SnipeMinute = txtSnipeMinute.Text
            If SnipeMinute > 59 Then
                txtSnipeMinute.Text = "00"
                MessageBox.Show("Invalid number of Minutes", "EZBidder")
            End If

            Dim SnipeSecond As Integer
            SnipeSecond = txtSnipeSecond.Text
            If SnipeSecond > 59 Then
                txtSnipeSecond.Text = "30"
                MessageBox.Show("Invalid Number of Seconds", "EZBidder")
            End If

            StatusBarPanel1.Text = ""
            ' Spins until the browser reports it is complete. DoEvents keeps the form responsive,
            ' so other handlers, CountDown_Tick among them, can run inside this loop.
            Do While AxWebBrowser1.ReadyState <> tagREADYSTATE.READYSTATE_COMPLETE
                StatusBarPanel1.Text = "Loading Web Page..."
                Application.DoEvents()
            Loop


    End Sub

    Private Sub CountDown_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountDown.Tick
        Dim tempDT As DateTime
        Dim tempDays As Object
        tempDT = DateAndTime.Now

        ' tempDT is the estimated site time: local now shifted by TimeDiff.
        tempDT = tempDT.AddSeconds(CDbl(TimeDiff))

        Dim diff As Object
        diff = (DateDiff(DateInterval.Second, tempDT, EndTime))

        tempDays = (DateDiff(DateInterval.Day, tempDT, EndTime))
        Dim tempSpan As DateTime
        ' tempSpan starts at midnight, so after diff seconds are added, its Hour, Minute and
        ' Second give the part of the remaining time below one whole day. For example, diff 3725
        ' reads 1:02:05, and diff 90061 reads 1:01:01 too. The days are shown separately from
        ' tempDays.
        tempSpan = CDate("0:0:0")

        If diff > 0 Then
            tempSpan = tempSpan.AddSeconds(diff)

        Else
            ' Once the end has passed, tempSpan stays at 0:00:00. When tempDays is 0, the
            ' zero-minute, zero-second branch below then shows the ended message.
            CountDown.Stop()
            MsgBox("This Auction Has Ended")
        End If

        If tempDays = 0 Then

            If tempSpan.Hour = 0 Then
                Dim TimeMinute As Integer
                TimeMinute = txtSnipeMinute.Text
                If tempSpan.Minute = TimeMinute Then
                    Dim TimeSecond As Integer
                    TimeSecond = txtSnipeSecond.Text
                    ' The snipe fires only when a tick lands in the exact second where the
                    ' remaining time equals the snipe setting. For example, a setting of 00:30
                    ' with 30 seconds left gives Hour 0, Minute 0, Second 30, so BuildBid runs.
                    ' BuildBid re-enables button 137, so a second tick within the same second does
                    ' not bid twice.
                    If tempSpan.Second = TimeSecond Then
                        ' Fires only while the auction runs and button 137 is disabled, that is,
                        ' while AutoBidOn has armed it.
                        If diff > 0 And Not ToolBar1.Buttons(137).Enabled = True Then
                            BuildBid()
                        End If
                    End If
                End If


                ' A remaining time of 0:00:00 within the last day means the end has been reached,
                ' so the timer is stopped.
                If tempSpan.Minute = 0 Then
                    If tempSpan.Second = 0 Then
                        CountDown.Stop()
                        StatusBarPanel2.Text = "Auction Ends In " + tempDays.ToString + " Days" + " " + tempSpan.Hour.ToString + " Hours " + tempSpan.Minute.ToString + " Minutes and 0 Seconds"
                        StatusBarPanel2.Text = "Auction Has Ended on Item Number " + txtItemNumber.Text

                    Else
                        StatusBarPanel2.Text = "Auction Ends In " + tempDays.ToString + " Days" + " " + tempSpan.Hour.ToString + " Hours " + tempSpan.Minute.ToString + " Minutes and " + tempSpan.Second.ToString + " Seconds"
                    End If
                Else
                    StatusBarPanel2.Text = "Auction Ends In " + tempDays.ToString + " Days" + " " + tempSpan.Hour.ToString + " Hours " + tempSpan.Minute.ToString + " Minutes and " + tempSpan.Second.ToString + " Seconds"
                End If
            Else
                StatusBarPanel2.Text = "Auction Ends In " + tempDays.ToString + " Days" + " " + tempSpan.Hour.ToString + " Hours " + tempSpan.Minute.ToString + " Minutes and " + tempSpan.Second.ToString + " Seconds"
            End If

        Else
            StatusBarPanel2.Text = "Auction Ends In " + tempDays.ToString + " Days" + " " + tempSpan.Hour.ToString + " Hours " + tempSpan.Minute.ToString + " Minutes and " + tempSpan.Second.ToString + " Seconds"
        End If


    End Sub

    ''' <summary>
    ''' End stops the process at once without the usual form closing sequence.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        End
    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About.Click
        Dim HelpAbout As New HelpAbout
        HelpAbout.ShowDialog()
    End Sub

    Private Sub Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Register.Click
        Dim RegistrationForm As New RegistrationForm
        RegistrationForm.ShowDialog()
    End Sub

    Private Sub LoginLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginLogout.Click
        LoadEbayLogin()

    End Sub

    Private Sub EbayHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EbayHome.Click
        LoadEbayHome()

    End Sub

    ''' <summary>
    ''' Unlike the toolbar cases, these browser menu handlers catch nothing, so an exception from
    ''' the control goes uncaught here.
    ''' </summary>
    Private Sub BrowserBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowserBack.Click
        AxWebBrowser1.GoBack()
    End Sub

    Private Sub BrowserForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowserForward.Click
        AxWebBrowser1.GoForward()
    End Sub

    Private Sub BrowserRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowserRefresh.Click
        AxWebBrowser1.Refresh2()
    End Sub

    Private Sub BrowserStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowserStop.Click
        AxWebBrowser1.Stop()
    End Sub

    Private Sub GetItemNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetItemNumber.Click
        LoadItem.GetItemNumber(Me)
    End Sub

    Private Sub BidON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BidON.Click
        Try
            AutoBidOn()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BidOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BidOFF.Click
        Try
            AutoBidOFF()

        Catch ex As Exception

        End Try


    End Sub


    Private Sub ResetFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetFields.Click
        Try
            txtItemNumber.Text = ""
            txtQuantity.Text = "1"
            txtMaxBid.Text = ""
            txtSnipeMinute.Text = "00"
            txtSnipeSecond.Text = "30"
            CountDown.Stop()
            StatusBarPanel2.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtItemNumber_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItemNumber.KeyPress

        ' Chr(47) is '/' and Chr(58) is ':', so the range allows only '0' through '9'. And binds
        ' tighter than Or, which lets backspace through on its own. Every other key, including
        ' minus, is rejected.
        If e.KeyChar > Chr(47) And e.KeyChar < Chr(58) Or e.KeyChar = vbBack Then e.Handled = False Else e.Handled = True


    End Sub

    Private Sub txtQuantity_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuantity.KeyPress

        If e.KeyChar > Chr(47) And e.KeyChar < Chr(58) Or e.KeyChar = vbBack Then e.Handled = False Else e.Handled = True

    End Sub

    Private Sub txtMaxBid_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaxBid.KeyPress

        ' Same filter, but it also accepts '.' for decimal amounts. It does not limit how many
        ' dots are typed.
        If e.KeyChar > Chr(47) And e.KeyChar < Chr(58) Or e.KeyChar = vbBack Or e.KeyChar = "." Then e.Handled = False Else e.Handled = True

    End Sub

    Private Sub txtSnipeMinute_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSnipeMinute.KeyPress

        If e.KeyChar > Chr(47) And e.KeyChar < Chr(58) Or e.KeyChar = vbBack Then e.Handled = False Else e.Handled = True

    End Sub

    Private Sub txtSnipeSecond_KeyPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSnipeSecond.KeyPress

        If e.KeyChar > Chr(47) And e.KeyChar < Chr(58) Or e.KeyChar = vbBack Then e.Handled = False Else e.Handled = True

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub

    Private Sub AxWebBrowser1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxWebBrowser1.Enter

    End Sub

    Private Sub StatusBar1_PanelClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles StatusBar1.PanelClick

    End Sub


End Class
