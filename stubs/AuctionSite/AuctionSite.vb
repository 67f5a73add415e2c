' Replacement for the auction site that the program talks to, which cannot be had here. A console
' program serving HTTP on 127.0.0.1; the program reaches it by http_proxy, so each request carries the
' site's full address. It answers the home, sign-in, official time, item and bid pages from its own
' items and the bids it has taken. Usage: AuctionSite [port, 0 for a free one] [items file]
' Items file: one item a line, number|title|starting bid|seconds from start to its end.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module AuctionSite
    Private Class Item
        Public Number As String
        Public Title As String
        Public HighBid As Decimal
        Public Bids As Integer
        Public EndsUtc As Date
    End Class

    Private ReadOnly Items As New List(Of Item)
    Private ReadOnly Pacific As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById("America/Los_Angeles")
    Private ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 0)
        Dim file As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "items.txt"))
        Dim started As Date = Date.UtcNow
        For Each line As String In System.IO.File.ReadAllLines(file)
            Dim f As String() = line.Split("|"c)
            If f.Length < 4 Then Continue For
            Items.Add(New Item With {.Number = f(0), .Title = f(1), .HighBid = Decimal.Parse(f(2), Invariant),
                                     .EndsUtc = started.AddSeconds(Double.Parse(f(3), Invariant))})
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/")
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim requestLine As String() = (reader.ReadLine() & "").Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim status As Integer = 200
                Dim body As Byte() = Encoding.UTF8.GetBytes(If(requestLine.Length < 3, Page("Bad request", ""), Answer(requestLine(1), status)))
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & " " & CType(status, HttpStatusCode).ToString() & vbCrLf &
                    "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

    ' The address is the full one a proxy request names, or a path when the site is asked directly.
    Private Function Answer(ByVal rawUrl As String, ByRef status As Integer) As String
        Dim url As New Uri(New Uri("http://www.ebay.com/"), rawUrl)
        Dim query As String() = url.Query.TrimStart("?"c).Split("&"c)
        Dim args As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each pair As String In query
            Dim eq As Integer = pair.IndexOf("="c)
            If eq > 0 Then args(pair.Substring(0, eq)) = Uri.UnescapeDataString(pair.Substring(eq + 1))
        Next
        If url.AbsolutePath.EndsWith("/eBayISAPI.dll", StringComparison.OrdinalIgnoreCase) Then
            Select Case query(0)
                ' The sign-in form has no action, so submitting it sends a query that starts with
                ' userid=. No case matches that query, so the request ends in a 404 and no one is
                ' signed in, unlike the real site.
                Case "SignIn" : Return Page("Sign in", "<form>User ID <input name=""userid""><br>Password <input type=""password"" name=""pass""><br><input type=""submit"" value=""Sign in""></form>")
                Case "TimeShow" : Return TimeShow()
                Case "ViewItem" : Return ViewItem(Find(args), status)
                Case "MakeBid" : Return MakeBid(Find(args), args, status)
            End Select
        ElseIf url.Host = "www.ebay.com" AndAlso url.AbsolutePath = "/" Then
            Return Home()
        End If
        status = 404
        Return Page("Not found", "No page at " & WebUtility.HtmlEncode(url.ToString()))
    End Function

    Private Function Find(ByVal args As Dictionary(Of String, String)) As Item
        Dim number As String = Nothing
        args.TryGetValue("item", number)
        Return Items.Find(Function(i) i.Number = number)
    End Function

    Private Function Home() As String
        Dim list As New StringBuilder("<p>Open items:</p><ul>")
        For Each i As Item In Items
            If i.EndsUtc <= Date.UtcNow Then Continue For
            Dim address As String = "http://cgi.ebay.com/ws/eBayISAPI.dll?ViewItem&item=" & i.Number
            list.Append("<li><a href=""" & address & """>" & WebUtility.HtmlEncode(i.Title) & "</a> " & address & "</li>")
        Next
        Return Page("Home", list.Append("</ul>").ToString())
    End Function

    Private Function TimeShow() As String
        Dim now As Date = Date.UtcNow
        Return Page("Official time", "The official eBay Time is now:<br>" & PacificTime(now, " MMM dd, yyyy HH:mm:ss "))
    End Function

    ' The Pacific time of an instant in the given format, followed by PST or PDT as that date falls.
    Private Function PacificTime(ByVal utc As Date, ByVal format As String) As String
        Dim local As Date = TimeZoneInfo.ConvertTimeFromUtc(utc, Pacific)
        Return local.ToString(format, Invariant) & If(Pacific.IsDaylightSavingTime(local), "PDT", "PST")
    End Function

    Private Function ViewItem(ByVal i As Item, ByRef status As Integer) As String
        If i Is Nothing Then
            status = 404
            Return Page("Unknown item", "There is no such item.")
        End If
        Return Page(WebUtility.HtmlEncode(i.Title), "<p>Item number: " & i.Number & "</p><h1>" & WebUtility.HtmlEncode(i.Title) & "</h1>" &
                    "<p>Current bid: US $" & i.HighBid.ToString("0.00", Invariant) & " (" & i.Bids & " bids)</p>" &
                    "<p>" & If(i.EndsUtc <= Date.UtcNow, "Ended", "Ends") & ": end time" & PacificTime(i.EndsUtc, " MMM-dd-yy HH:mm:ss ") & "</p>")
    End Function

    ''' <summary>
    ''' The bid is taken without any sign-in or session, which the real site requires before
    ''' bidding. It needs only a valid quantity, an open item and a maximum above the current bid.
    ''' </summary>
    Private Function MakeBid(ByVal i As Item, ByVal args As Dictionary(Of String, String), ByRef status As Integer) As String
        Dim maxBid As Decimal
        Dim quantity As Integer
        Dim given As String = Nothing
        Dim refusal As String = Nothing
        If Not args.TryGetValue("quant", given) OrElse Not Integer.TryParse(given, NumberStyles.None, Invariant, quantity) OrElse quantity < 1 Then
            refusal = "the quantity must be a whole number from 1."
        ElseIf i Is Nothing Then
            refusal = "there is no such item."
        ElseIf i.EndsUtc <= Date.UtcNow Then
            refusal = "this auction has ended."
        ElseIf Not args.TryGetValue("maxbid", given) OrElse Not Decimal.TryParse(given, NumberStyles.Number, Invariant, maxBid) Then
            refusal = "no maximum bid was given."
        ElseIf maxBid <= i.HighBid Then
            refusal = "the maximum bid must be above the current bid of US $" & i.HighBid.ToString("0.00", Invariant) & "."
        End If
        If refusal IsNot Nothing Then
            status = 400
            Return Page("Bid refused", "Bid refused: " & refusal)
        End If
        i.HighBid = maxBid
        i.Bids += 1
        Dim taken As String = "item " & i.Number & ", quantity " & quantity & ", maximum bid US $" & maxBid.ToString("0.00", Invariant)
        Console.WriteLine("Bid taken: " & taken)
        Return Page("Bid confirmed", "Bid taken: " & taken & ". You are the high bidder.")
    End Function

    Private Function Page(ByVal title As String, ByVal body As String) As String
        Return "<html><head><title>" & title & "</title></head><body>" & body & "</body></html>"
    End Function
End Module
