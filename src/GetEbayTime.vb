''' <summary>
''' Loads the auction site's official time page into a silent browser control on the main form and
''' copies the page markup into a text box. It then puts the 23 characters just before the first
''' "PST" after the time marker into txtEbayTime. Any exception from that scan switches to a second
''' scan for "PDT".
''' </summary>
Module GetEbayTime
    Function FindOfficialEbayTime(ByVal frm As Form1)
        Dim ebayAddress As String = "http://cgi1.ebay.com/aw-cgi/eBayISAPI.dll?TimeShow"

        frm.AxWebBrowser2.Silent = True
        frm.AxWebBrowser2.Navigate(ebayAddress)
        frm.AxWebBrowser2.Navigate2(ebayAddress)

        ' The loop handles window messages until the page finishes loading, so other form events
        ' can run while this call waits.
        While (frm.AxWebBrowser2.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE)
            Application.DoEvents()
        End While

        frm.txtAxWebBrowser2.Text = frm.AxWebBrowser2.Document.all(0).outerhtml 'what you see in browser

        Dim pst As Integer
        pst = frm.txtAxWebBrowser2.Text.IndexOf("The official eBay Time is now:")
        Try
            While frm.txtAxWebBrowser2.Text.Substring(pst, 3) <> "PST"
                pst += 1
            End While
            ' If "PST" starts at index 500, characters 477 through 499 become the time text.
            pst -= 23
            frm.txtEbayTime.Text = frm.txtAxWebBrowser2.Text.Substring(pst, 23)
        Catch ex As Exception
            pst = frm.txtAxWebBrowser2.Text.IndexOf("The official eBay Time is now:")
            ' With no marker, or no PDT after it, txtEbayTime keeps its text, and DisplayTime reports
            ' that the clock could not be read.
            If pst = -1 OrElse frm.txtAxWebBrowser2.Text.IndexOf("PDT", pst) = -1 Then Exit Function
            While frm.txtAxWebBrowser2.Text.Substring(pst, 3) <> "PDT"
                pst += 1
            End While
            pst -= 23
            frm.txtEbayTime.Text = frm.txtAxWebBrowser2.Text.Substring(pst, 23)
        End Try

    End Function
End Module
