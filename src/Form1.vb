' Declares the fields of a Windows Forms window: three embedded Internet Explorer browser
' controls, a toolbar with a long run of buttons, a main menu, a three-panel status bar, labels,
' text boxes, two timers, some Date and String fields, and a Win32 FindWindow import. The
' constructor builds the base form and then calls InitializeComponent, and every control field
' stays Nothing until that call has run. Option Strict Off permits late binding and implicit
' narrowing conversions anywhere in the class, such as text flowing into Date fields. The
' FindWindow alias binds to the ANSI FindWindowA entry point, which returns zero when no top-level
' window matches.
Option Strict Off
Option Explicit On


Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region " Windows Forms Designer generated code "

	''' <summary>
	''' The order here matters: MyBase.New sets up the underlying Form first, and only then can
	''' InitializeComponent create and attach the controls. Any code added to this constructor that
	''' touches a Friend WithEvents field must come after that call, or it will hit a null
	''' reference.
	''' </summary>
	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' A StatusBarPanel shows its text only after it is added to StatusBar1's Panels collection and
	''' ShowPanels is True. Otherwise the status bar displays just its own Text value and ignores
	''' these panels.
	''' </summary>
	Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
	Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
	Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
	Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
	''' <summary>
	''' ToolBarButton has no click event of its own. Presses arrive through ToolBar1's ButtonClick
	''' event, and its e.Button is compared against fields like this one. WithEvents on a button
	''' field therefore exposes only the Disposed event.
	''' </summary>
	Friend WithEvents Home As System.Windows.Forms.ToolBarButton
	''' <summary>
	''' This is an AxHost wrapper around the Internet Explorer WebBrowser ActiveX control. Its
	''' methods go through COM, so they must be called on the UI thread. They also fail with an
	''' invalid-state exception if called before the control's handle has been created.
	''' </summary>
	Friend WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser
	Friend WithEvents Clear As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
	Friend WithEvents SniperOff As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton137 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton136 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton135 As System.Windows.Forms.ToolBarButton
	''' <summary>
	''' Each browser field is a separate control instance with its own document and navigation
	''' history. Back, Forward or Refresh on one of them leaves the other two untouched.
	''' </summary>
	Friend WithEvents AxWebBrowser2 As AxSHDocVw.AxWebBrowser
	Friend WithEvents ToolBarButton134 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton133 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton132 As System.Windows.Forms.ToolBarButton
	Friend WithEvents AxWebBrowser3 As AxSHDocVw.AxWebBrowser
	Friend WithEvents ToolBarButton131 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton130 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton129 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton128 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton127 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton126 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton125 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton124 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton123 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton122 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton121 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton120 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton119 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton118 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton117 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton116 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton115 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton114 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton113 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton112 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton111 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton110 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton109 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton108 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton107 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton106 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton105 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton104 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton103 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton102 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton101 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton100 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton99 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton98 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton97 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton96 As System.Windows.Forms.ToolBarButton
	Friend WithEvents txtAxWebBrowser2 As System.Windows.Forms.TextBox
	''' <summary>
	''' A Windows.Forms.Timer raises Tick on the UI thread through the message loop, so a handler
	''' may update controls directly. Ticks are delayed while that thread is busy, and their
	''' resolution is coarse, in the tens of milliseconds. The timer does nothing until Enabled is
	''' set to True or Start is called.
	''' </summary>
	Friend WithEvents EbayTime As System.Windows.Forms.Timer
	Friend WithEvents txtItemNumber As System.Windows.Forms.TextBox
	Friend WithEvents txtAxWebBrowser1 As System.Windows.Forms.TextBox
	Friend WithEvents ToolBarButton95 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton94 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton93 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton92 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton91 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton90 As System.Windows.Forms.ToolBarButton
	Friend WithEvents txtEndTime As System.Windows.Forms.TextBox
	Friend WithEvents ToolBarButton89 As System.Windows.Forms.ToolBarButton
	''' <summary>
	''' This second timer is independent of the first but shares the same UI thread. A slow Tick
	''' handler on either timer therefore postpones the other's ticks and any repainting.
	''' </summary>
	Friend WithEvents CountDown As System.Windows.Forms.Timer
	''' <summary>
	''' Under Option Strict Off, these text boxes' Text values can be used directly in arithmetic or
	''' assigned to numeric and Date variables. The conversion happens implicitly at that moment,
	''' and text that is not a valid number raises InvalidCastException right there.
	''' </summary>
	Friend WithEvents txtSnipeMinute As System.Windows.Forms.TextBox
	Friend WithEvents txtSnipeSecond As System.Windows.Forms.TextBox
	Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
	Friend WithEvents txtMaxBid As System.Windows.Forms.TextBox
	Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
	Friend WithEvents Login As System.Windows.Forms.ToolBarButton
	Friend WithEvents ToolBarButton88 As System.Windows.Forms.ToolBarButton
	''' <summary>
	''' Unlike the toolbar buttons, each MenuItem raises its own Click event. Handlers can therefore
	''' attach to these fields directly with Handles clauses.
	''' </summary>
	Friend WithEvents About As System.Windows.Forms.MenuItem
	Friend WithEvents Register As System.Windows.Forms.MenuItem
	Friend WithEvents LoginLogout As System.Windows.Forms.MenuItem
	Friend WithEvents EbayHome As System.Windows.Forms.MenuItem
	Friend WithEvents BrowserBack As System.Windows.Forms.MenuItem
	Friend WithEvents BrowserForward As System.Windows.Forms.MenuItem
	Friend WithEvents BrowserRefresh As System.Windows.Forms.MenuItem
	Friend WithEvents BrowserStop As System.Windows.Forms.MenuItem
	Friend WithEvents ToolBarButton87 As System.Windows.Forms.ToolBarButton
	Friend WithEvents GetItemNumber As System.Windows.Forms.MenuItem
	Friend WithEvents ToolBarButton86 As System.Windows.Forms.ToolBarButton
	Friend WithEvents BidON As System.Windows.Forms.MenuItem
	Friend WithEvents BidOFF As System.Windows.Forms.MenuItem
	Friend WithEvents ToolBarButton85 As System.Windows.Forms.ToolBarButton
	Friend WithEvents ResetFields As System.Windows.Forms.MenuItem
    Friend WithEvents lblAlgorithm As System.Windows.Forms.Label
    ''' <summary>
    ''' This toolbar is the single event source for every ToolBarButton field in the class. Its
    ''' ButtonClick passes the pressed button, and the order of its Buttons collection decides the
    ''' on-screen order, not the order in which fields are declared here.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' A MainMenu appears on screen only after it is assigned to the form's Menu property. Until
    ''' then its items cannot be reached by the user.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton84 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' When assigned as ToolBar1's ImageList, this supplies each button's picture by that button's
    ''' ImageIndex. An index outside the list's range shows no image rather than raising an error.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Inside Form1, the name Left refers to this button and hides the form's own Left position
    ''' property. Code that needs the window's horizontal position must use MyBase.Left or
    ''' Me.Location instead.
    ''' </summary>
    Friend WithEvents Left As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Right likewise hides the form's Right property within this class. Read the form's right edge
    ''' through MyBase.Right.
    ''' </summary>
    Friend WithEvents Right As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' This field hides Control.Refresh inside Form1, so Refresh here means the toolbar button.
    ''' Call MyBase.Refresh() to repaint the form itself.
    ''' </summary>
    Friend WithEvents Refresh As System.Windows.Forms.ToolBarButton
    Friend WithEvents Stopp As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GetItem As System.Windows.Forms.ToolBarButton
    Friend WithEvents SniperOn As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton83 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Numbered button fields are declared out of numeric sequence. The number in a name says
    ''' nothing about where the button sits on the toolbar.
    ''' </summary>
    Friend WithEvents ToolBarButton82 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton32 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton34 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton81 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton35 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton36 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton37 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton38 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton39 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton40 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton41 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton42 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton43 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton44 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton45 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton46 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton80 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton47 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton48 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton49 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton50 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton51 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton52 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton53 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton54 As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtEbayTime As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButton55 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton56 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton57 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton79 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton58 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton59 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton60 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton61 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton62 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton63 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton64 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton65 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton66 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton67 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton68 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton69 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton78 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton70 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton71 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton72 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton73 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton74 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton75 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton76 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Removing a button means deleting both this field and every place InitializeComponent adds it
    ''' to ToolBar1. A field left behind stays Nothing, and comparing it against e.Button in
    ''' ButtonClick never matches.
    ''' </summary>
    Friend WithEvents ToolBarButton77 As System.Windows.Forms.ToolBarButton

#End Region

    ''' <summary>
    ''' Only CurrentEbayTime, AdjustedEbayTime and EndTime are Date, because each As clause types
    ''' every name back to the previous As clause. That leaves TimeDiff and CountDiff as String. The
    ''' Date fields start at Date's default value and the Strings at Nothing until assigned. With
    ''' Option Strict Off, assigning a Date or TimeSpan to TimeDiff or CountDiff silently converts
    ''' it to text using the current culture's format.
    ''' </summary>
    Private CurrentEbayTime, AdjustedEbayTime, EndTime As Date, TimeDiff, CountDiff As String

    '================ GET IE and 3X ===========================
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Int32

End Class
