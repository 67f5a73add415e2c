' Stand-in for Internet Explorer's ActiveX browser (AxSHDocVw.AxWebBrowser and SHDocVw.tagREADYSTATE),
' a host that does not exist here. It has only the members the program calls: it fetches each address
' over HTTP with WebRequest (so the default proxy applies), keeps the page's text as its document, and
' shows the address in a box (type one and press Enter to go there) with the page's text under it.
' It renders nothing.
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Namespace SHDocVw
    Public Enum tagREADYSTATE
        READYSTATE_UNINITIALIZED = 0
        READYSTATE_LOADING = 1
        READYSTATE_LOADED = 2
        READYSTATE_INTERACTIVE = 3
        READYSTATE_COMPLETE = 4
    End Enum
End Namespace

Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Address As New TextBox()
        Private ReadOnly Page As New TextBox()
        Private ReadOnly History As New List(Of String)
        Private Position As Integer = -1
        Private Markup As String = ""

        Public Property OcxState As AxHost.State
        Public Property Silent As Boolean
        Public ReadOnly Property ReadyState As SHDocVw.tagREADYSTATE = SHDocVw.tagREADYSTATE.READYSTATE_COMPLETE

        ' Read late-bound as Document.all(0).outerhtml: element 0 is the whole page.
        Public ReadOnly Property Document As Object
            Get
                Return New PageDocument(Markup)
            End Get
        End Property

        Public Sub New()
            Page.Multiline = True
            Page.ReadOnly = True
            Page.ScrollBars = ScrollBars.Both
            Page.Dock = DockStyle.Fill
            Address.Dock = DockStyle.Top
            AddHandler Address.KeyDown, AddressOf Address_KeyDown
            Controls.Add(Page)
            Controls.Add(Address)
        End Sub

        Public Sub Navigate(ByVal URL As String)
            If Position < History.Count - 1 Then History.RemoveRange(Position + 1, History.Count - Position - 1)
            History.Add(URL)
            Position = History.Count - 1
            Load()
        End Sub

        Public Sub Navigate2(ByVal URL As String)
            Navigate(URL)
        End Sub

        Public Sub GoBack()
            If Position > 0 Then Position -= 1 : Load()
        End Sub

        Public Sub GoForward()
            If Position < History.Count - 1 Then Position += 1 : Load()
        End Sub

        Public Sub Refresh2()
            If Position >= 0 Then Load()
        End Sub

        ' A fetch ends before Navigate returns, so there is nothing left to stop.
        Public Sub [Stop]()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub Load()
            Dim url As String = History(Position)
            Try
                Using response As WebResponse = WebRequest.Create(url).GetResponse()
                    Markup = ReadAll(response)
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Markup = ReadAll(ex.Response)
            Catch ex As Exception
                Markup = "<html><body>Cannot open " & url & ": " & ex.Message & "</body></html>"
            End Try
            Address.Text = url
            Page.Text = Markup.Replace(vbLf, vbCrLf)
        End Sub

        Private Shared Function ReadAll(ByVal response As WebResponse) As String
            Using reader As New StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        End Function

        Private Sub Address_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                Navigate(Address.Text)
            End If
        End Sub
    End Class

    Public Class PageDocument
        Private ReadOnly Markup As String

        Public Sub New(ByVal markup As String)
            Me.Markup = markup
        End Sub

        Public Function all(ByVal index As Integer) As PageElement
            Return New PageElement(Markup)
        End Function
    End Class

    Public Class PageElement
        Public ReadOnly Property outerHTML As String

        Public Sub New(ByVal markup As String)
            outerHTML = markup
        End Sub
    End Class
End Namespace
