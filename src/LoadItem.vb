''' <summary>
''' Waits for the embedded browser page to finish loading and copies its HTML into a text box. It
''' then takes the text after "Item number: " up to the next tag as the item number, and calls
''' FindEndTime on the form.
''' </summary>
Module LoadItem

    Public Function GetItemNumber(ByVal frm As Form1)
        ' Pumps messages until the page reports READYSTATE_COMPLETE, so it is fully loaded before
        ' reading.
        Do While frm.AxWebBrowser1.ReadyState <> SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE
            Application.DoEvents()
        Loop
        frm.txtAxWebBrowser1.Text = frm.AxWebBrowser1.Document.all(0).outerhtml
        Dim ItemNumStart As Integer
        Dim ItemNumLength As Integer
        ItemNumStart = frm.txtAxWebBrowser1.Text.IndexOf("Item number: ")
        If ItemNumStart > 0 Then
            ' Skips the 13 characters of "Item number: " itself.
            ItemNumStart = ItemNumStart + 13
            Do While frm.txtAxWebBrowser1.Text.Substring(ItemNumStart, 1) <> "<"
                ItemNumStart = ItemNumStart + 1
                ItemNumLength = ItemNumLength + 1
            Loop
            ' Subtracting the length from the advanced index steps back to where the number began.
            frm.txtItemNumber.Text = frm.txtAxWebBrowser1.Text.Substring(ItemNumStart - ItemNumLength, ItemNumLength)
            frm.FindEndTime()
        Else
            MessageBox.Show("Unable to Locate Item Number", "EZBidder", MessageBoxButtons.OK)
        End If
    End Function

End Module
