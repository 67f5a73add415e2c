Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Answers the program's dialogs the way a person would, and lets its timers run.
Friend Module Dialogs
    ' Runs the action; each message box it opens is closed, as its OK button would, and its text kept;
    ' each other dialog is handed once to answerDialog, from the dialog's own message loop.
    Function Answer(ByVal action As Action, Optional ByVal answerDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.GetType().Name = "MessageBoxForm" Then
                        said.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.Close()
                    ElseIf f.Modal AndAlso answerDialog IsNot Nothing AndAlso seen.Add(f) Then
                        f.BeginInvoke(Sub() answerDialog(f))
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return said
    End Function

    ' Lets the window's messages and timers run until the condition holds or the time is up.
    Sub Wait(ByVal seconds As Double, Optional ByVal condition As Func(Of Boolean) = Nothing)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until (condition IsNot Nothing AndAlso condition()) OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub
End Module

' The auction site's replacement, started on a free loopback port with the tests' items; the
' default proxy points the program at it, as http_proxy does when the program runs.
Friend Class Site
    Implements IDisposable

    Private ReadOnly Server As Process
    Friend ReadOnly Console As New List(Of String)

    Sub New()
        Dim here As String = Path.GetDirectoryName(GetType(Site).Assembly.Location)
        Server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(here, "AuctionSite.exe") & """ 0 """ & Path.Combine(here, "test-items.txt") & """") With
                               {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim listening As New ManualResetEvent(False)
        AddHandler Server.OutputDataReceived,
            Sub(s, e)
                SyncLock Console
                    Console.Add(e.Data)
                End SyncLock
                listening.Set()
            End Sub
        Server.BeginOutputReadLine()
        listening.WaitOne(10000)
        ' The first line is "listening on http://127.0.0.1:PORT/".
        Dim port As Integer = CInt(Console(0).Split(":"c)(2).TrimEnd("/"c))
        Console.Clear()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
    End Sub
End Class

' A page of the test's own, answered at every address through the default proxy.
Friend Class OwnPage
    Implements IDisposable

    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

    Sub New(ByVal body As String)
        Listener.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(Listener.LocalEndpoint, IPEndPoint).Port)
        Dim answer As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & vbCrLf & body)
        Dim serve As New Thread(
            Sub()
                Try
                    Do
                        Using client As TcpClient = Listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                            Dim reader As New StreamReader(stream)
                            Do While reader.ReadLine() <> ""
                            Loop
                            stream.Write(answer, 0, answer.Length)
                        End Using
                    Loop
                Catch ex As SocketException
                End Try
            End Sub)
        serve.IsBackground = True
        serve.Start()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class

' Form1 started as the program starts it, with the site up; its start-up dialogs answered.
Public MustInherit Class StartedForm
    Implements IDisposable

    Friend ReadOnly Site As New Site()
    Friend ReadOnly Form As Form1
    Friend ReadOnly StartUp As List(Of String)

    Sub New()
        Try
            Form = New Form1()
            StartUp = Answer(Sub() Form.Show())
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Friend Function Page() As String
        Return CStr(Form.AxWebBrowser1.Document.all(0).outerhtml)
    End Function

    Friend Sub Click(ByVal index As Integer)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Form.ToolBar1, {New ToolBarButtonClickEventArgs(Form.ToolBar1.Buttons(index))})
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then
            Form.EbayTime.Stop()
            Form.CountDown.Stop()
            Form.Dispose()
        End If
        Site.Dispose()
    End Sub
End Class
