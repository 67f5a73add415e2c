Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.Login = New System.Windows.Forms.ToolBarButton()
        Me.Home = New System.Windows.Forms.ToolBarButton()
        Me.Left = New System.Windows.Forms.ToolBarButton()
        Me.Right = New System.Windows.Forms.ToolBarButton()
        Me.Refresh = New System.Windows.Forms.ToolBarButton()
        Me.Stopp = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton()
        Me.GetItem = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton32 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton33 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton34 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton35 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton36 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton37 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton38 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton39 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton40 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton41 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton42 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton43 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton44 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton45 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton46 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton47 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton48 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton49 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton50 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton51 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton52 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton53 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton54 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton55 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton56 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton57 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton58 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton59 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton60 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton61 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton62 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton63 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton64 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton65 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton66 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton67 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton68 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton69 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton70 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton71 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton72 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton73 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton74 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton75 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton76 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton77 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton78 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton79 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton80 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton81 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton82 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton83 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton84 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton85 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton86 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton87 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton88 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton89 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton90 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton91 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton92 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton93 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton94 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton95 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton96 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton97 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton98 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton99 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton100 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton101 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton102 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton103 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton104 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton105 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton106 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton107 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton108 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton109 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton110 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton111 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton112 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton113 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton114 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton115 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton116 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton117 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton118 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton119 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton120 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton121 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton122 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton123 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton124 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton125 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton126 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton127 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton128 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton129 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton130 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton131 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton132 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton133 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton134 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton135 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton136 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton137 = New System.Windows.Forms.ToolBarButton()
        Me.SniperOn = New System.Windows.Forms.ToolBarButton()
        Me.SniperOff = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.Clear = New System.Windows.Forms.ToolBarButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.LoginLogout = New System.Windows.Forms.MenuItem()
        Me.EbayHome = New System.Windows.Forms.MenuItem()
        Me.BrowserBack = New System.Windows.Forms.MenuItem()
        Me.BrowserForward = New System.Windows.Forms.MenuItem()
        Me.BrowserRefresh = New System.Windows.Forms.MenuItem()
        Me.BrowserStop = New System.Windows.Forms.MenuItem()
        Me.GetItemNumber = New System.Windows.Forms.MenuItem()
        Me.BidON = New System.Windows.Forms.MenuItem()
        Me.BidOFF = New System.Windows.Forms.MenuItem()
        Me.ResetFields = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Register = New System.Windows.Forms.MenuItem()
        Me.About = New System.Windows.Forms.MenuItem()
        Me.txtItemNumber = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMaxBid = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSnipeMinute = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSnipeSecond = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AxWebBrowser1 = New AxSHDocVw.AxWebBrowser()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.txtEbayTime = New System.Windows.Forms.TextBox()
        Me.AxWebBrowser2 = New AxSHDocVw.AxWebBrowser()
        Me.AxWebBrowser3 = New AxSHDocVw.AxWebBrowser()
        Me.txtAxWebBrowser2 = New System.Windows.Forms.TextBox()
        Me.EbayTime = New System.Windows.Forms.Timer(Me.components)
        Me.txtAxWebBrowser1 = New System.Windows.Forms.TextBox()
        Me.txtEndTime = New System.Windows.Forms.TextBox()
        Me.CountDown = New System.Windows.Forms.Timer(Me.components)
        Me.lblAlgorithm = New System.Windows.Forms.Label()
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWebBrowser2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWebBrowser3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolBar1
        '
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.Login, Me.Home, Me.Left, Me.Right, Me.Refresh, Me.Stopp, Me.ToolBarButton3, Me.ToolBarButton10, Me.ToolBarButton11, Me.ToolBarButton12, Me.GetItem, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton15, Me.ToolBarButton16, Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton19, Me.ToolBarButton20, Me.ToolBarButton21, Me.ToolBarButton22, Me.ToolBarButton23, Me.ToolBarButton25, Me.ToolBarButton24, Me.ToolBarButton26, Me.ToolBarButton27, Me.ToolBarButton28, Me.ToolBarButton29, Me.ToolBarButton30, Me.ToolBarButton31, Me.ToolBarButton32, Me.ToolBarButton33, Me.ToolBarButton34, Me.ToolBarButton35, Me.ToolBarButton36, Me.ToolBarButton37, Me.ToolBarButton38, Me.ToolBarButton39, Me.ToolBarButton40, Me.ToolBarButton41, Me.ToolBarButton42, Me.ToolBarButton43, Me.ToolBarButton44, Me.ToolBarButton45, Me.ToolBarButton46, Me.ToolBarButton47, Me.ToolBarButton48, Me.ToolBarButton49, Me.ToolBarButton50, Me.ToolBarButton51, Me.ToolBarButton52, Me.ToolBarButton53, Me.ToolBarButton54, Me.ToolBarButton55, Me.ToolBarButton56, Me.ToolBarButton57, Me.ToolBarButton58, Me.ToolBarButton59, Me.ToolBarButton60, Me.ToolBarButton61, Me.ToolBarButton62, Me.ToolBarButton63, Me.ToolBarButton64, Me.ToolBarButton65, Me.ToolBarButton66, Me.ToolBarButton67, Me.ToolBarButton68, Me.ToolBarButton69, Me.ToolBarButton70, Me.ToolBarButton71, Me.ToolBarButton72, Me.ToolBarButton73, Me.ToolBarButton74, Me.ToolBarButton75, Me.ToolBarButton76, Me.ToolBarButton77, Me.ToolBarButton78, Me.ToolBarButton79, Me.ToolBarButton80, Me.ToolBarButton81, Me.ToolBarButton82, Me.ToolBarButton83, Me.ToolBarButton84, Me.ToolBarButton85, Me.ToolBarButton86, Me.ToolBarButton87, Me.ToolBarButton88, Me.ToolBarButton89, Me.ToolBarButton90, Me.ToolBarButton91, Me.ToolBarButton92, Me.ToolBarButton93, Me.ToolBarButton94, Me.ToolBarButton95, Me.ToolBarButton96, Me.ToolBarButton97, Me.ToolBarButton98, Me.ToolBarButton99, Me.ToolBarButton100, Me.ToolBarButton101, Me.ToolBarButton102, Me.ToolBarButton103, Me.ToolBarButton104, Me.ToolBarButton105, Me.ToolBarButton106, Me.ToolBarButton107, Me.ToolBarButton108, Me.ToolBarButton109, Me.ToolBarButton110, Me.ToolBarButton111, Me.ToolBarButton112, Me.ToolBarButton113, Me.ToolBarButton114, Me.ToolBarButton115, Me.ToolBarButton116, Me.ToolBarButton117, Me.ToolBarButton118, Me.ToolBarButton119, Me.ToolBarButton120, Me.ToolBarButton121, Me.ToolBarButton122, Me.ToolBarButton123, Me.ToolBarButton124, Me.ToolBarButton125, Me.ToolBarButton126, Me.ToolBarButton127, Me.ToolBarButton128, Me.ToolBarButton129, Me.ToolBarButton130, Me.ToolBarButton131, Me.ToolBarButton132, Me.ToolBarButton133, Me.ToolBarButton134, Me.ToolBarButton135, Me.ToolBarButton136, Me.ToolBarButton137, Me.SniperOn, Me.SniperOff, Me.ToolBarButton4, Me.Clear})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(776, 28)
        Me.ToolBar1.TabIndex = 1
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Login
        '
        Me.Login.ImageIndex = 8
        Me.Login.ToolTipText = "Ebay Login/Logout"
        '
        'Home
        '
        Me.Home.ImageIndex = 0
        Me.Home.ToolTipText = "www.ebay.com"
        '
        'Left
        '
        Me.Left.ImageIndex = 1
        Me.Left.ToolTipText = "Left"
        '
        'Right
        '
        Me.Right.ImageIndex = 2
        Me.Right.ToolTipText = "Right"
        '
        'Refresh
        '
        Me.Refresh.ImageIndex = 11
        Me.Refresh.ToolTipText = "Refresh"
        '
        'Stopp
        '
        Me.Stopp.ImageIndex = 4
        Me.Stopp.ToolTipText = "Stop"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'GetItem
        '
        Me.GetItem.ImageIndex = 9
        Me.GetItem.ToolTipText = "Grab Item Number"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton25
        '
        Me.ToolBarButton25.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton26
        '
        Me.ToolBarButton26.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton27
        '
        Me.ToolBarButton27.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton29
        '
        Me.ToolBarButton29.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton30
        '
        Me.ToolBarButton30.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton31
        '
        Me.ToolBarButton31.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton32
        '
        Me.ToolBarButton32.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton33
        '
        Me.ToolBarButton33.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton34
        '
        Me.ToolBarButton34.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton35
        '
        Me.ToolBarButton35.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton36
        '
        Me.ToolBarButton36.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton37
        '
        Me.ToolBarButton37.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton38
        '
        Me.ToolBarButton38.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton39
        '
        Me.ToolBarButton39.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton40
        '
        Me.ToolBarButton40.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton41
        '
        Me.ToolBarButton41.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton42
        '
        Me.ToolBarButton42.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton43
        '
        Me.ToolBarButton43.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton44
        '
        Me.ToolBarButton44.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton45
        '
        Me.ToolBarButton45.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton46
        '
        Me.ToolBarButton46.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton47
        '
        Me.ToolBarButton47.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton48
        '
        Me.ToolBarButton48.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton49
        '
        Me.ToolBarButton49.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton50
        '
        Me.ToolBarButton50.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton51
        '
        Me.ToolBarButton51.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton52
        '
        Me.ToolBarButton52.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton53
        '
        Me.ToolBarButton53.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton54
        '
        Me.ToolBarButton54.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton55
        '
        Me.ToolBarButton55.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton56
        '
        Me.ToolBarButton56.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton57
        '
        Me.ToolBarButton57.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton58
        '
        Me.ToolBarButton58.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton59
        '
        Me.ToolBarButton59.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton60
        '
        Me.ToolBarButton60.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton61
        '
        Me.ToolBarButton61.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton62
        '
        Me.ToolBarButton62.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton63
        '
        Me.ToolBarButton63.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton64
        '
        Me.ToolBarButton64.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton65
        '
        Me.ToolBarButton65.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton66
        '
        Me.ToolBarButton66.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton67
        '
        Me.ToolBarButton67.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton68
        '
        Me.ToolBarButton68.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton69
        '
        Me.ToolBarButton69.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton70
        '
        Me.ToolBarButton70.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton71
        '
        Me.ToolBarButton71.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton72
        '
        Me.ToolBarButton72.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton73
        '
        Me.ToolBarButton73.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton74
        '
        Me.ToolBarButton74.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton75
        '
        Me.ToolBarButton75.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton76
        '
        Me.ToolBarButton76.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton77
        '
        Me.ToolBarButton77.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton78
        '
        Me.ToolBarButton78.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton79
        '
        Me.ToolBarButton79.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton80
        '
        Me.ToolBarButton80.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton81
        '
        Me.ToolBarButton81.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton82
        '
        Me.ToolBarButton82.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton83
        '
        Me.ToolBarButton83.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton84
        '
        Me.ToolBarButton84.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton85
        '
        Me.ToolBarButton85.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton86
        '
        Me.ToolBarButton86.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton87
        '
        Me.ToolBarButton87.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton88
        '
        Me.ToolBarButton88.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton89
        '
        Me.ToolBarButton89.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton90
        '
        Me.ToolBarButton90.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton91
        '
        Me.ToolBarButton91.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton92
        '
        Me.ToolBarButton92.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton93
        '
        Me.ToolBarButton93.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton94
        '
        Me.ToolBarButton94.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton95
        '
        Me.ToolBarButton95.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton96
        '
        Me.ToolBarButton96.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton97
        '
        Me.ToolBarButton97.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton98
        '
        Me.ToolBarButton98.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton99
        '
        Me.ToolBarButton99.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton100
        '
        Me.ToolBarButton100.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton101
        '
        Me.ToolBarButton101.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton102
        '
        Me.ToolBarButton102.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton103
        '
        Me.ToolBarButton103.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton104
        '
        Me.ToolBarButton104.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton105
        '
        Me.ToolBarButton105.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton106
        '
        Me.ToolBarButton106.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton107
        '
        Me.ToolBarButton107.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton108
        '
        Me.ToolBarButton108.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton109
        '
        Me.ToolBarButton109.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton110
        '
        Me.ToolBarButton110.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton111
        '
        Me.ToolBarButton111.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton112
        '
        Me.ToolBarButton112.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton113
        '
        Me.ToolBarButton113.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton114
        '
        Me.ToolBarButton114.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton115
        '
        Me.ToolBarButton115.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton116
        '
        Me.ToolBarButton116.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton117
        '
        Me.ToolBarButton117.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton118
        '
        Me.ToolBarButton118.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton119
        '
        Me.ToolBarButton119.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton120
        '
        Me.ToolBarButton120.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton121
        '
        Me.ToolBarButton121.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton122
        '
        Me.ToolBarButton122.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton123
        '
        Me.ToolBarButton123.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton124
        '
        Me.ToolBarButton124.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton125
        '
        Me.ToolBarButton125.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton126
        '
        Me.ToolBarButton126.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton127
        '
        Me.ToolBarButton127.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton128
        '
        Me.ToolBarButton128.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton129
        '
        Me.ToolBarButton129.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton130
        '
        Me.ToolBarButton130.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton131
        '
        Me.ToolBarButton131.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton132
        '
        Me.ToolBarButton132.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton133
        '
        Me.ToolBarButton133.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton134
        '
        Me.ToolBarButton134.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton135
        '
        Me.ToolBarButton135.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton136
        '
        Me.ToolBarButton136.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton137
        '
        Me.ToolBarButton137.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'SniperOn
        '
        Me.SniperOn.ImageIndex = 6
        Me.SniperOn.ToolTipText = "Enable Auto Bidder"
        '
        'SniperOff
        '
        Me.SniperOff.ImageIndex = 7
        Me.SniperOff.ToolTipText = "Disable Auto Bidder"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Clear
        '
        Me.Clear.ImageIndex = 12
        Me.Clear.ToolTipText = "Clear All"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.LoginLogout, Me.EbayHome, Me.BrowserBack, Me.BrowserForward, Me.BrowserRefresh, Me.BrowserStop, Me.GetItemNumber, Me.BidON, Me.BidOFF, Me.ResetFields})
        Me.MenuItem2.Text = "Tools"
        '
        'LoginLogout
        '
        Me.LoginLogout.Index = 0
        Me.LoginLogout.Text = "Ebay Login / Logout"
        '
        'EbayHome
        '
        Me.EbayHome.Index = 1
        Me.EbayHome.Text = "Ebay Home Page"
        '
        'BrowserBack
        '
        Me.BrowserBack.Index = 2
        Me.BrowserBack.Text = "Browser Back"
        '
        'BrowserForward
        '
        Me.BrowserForward.Index = 3
        Me.BrowserForward.Text = "Browser Forward"
        '
        'BrowserRefresh
        '
        Me.BrowserRefresh.Index = 4
        Me.BrowserRefresh.Text = "Refresh"
        '
        'BrowserStop
        '
        Me.BrowserStop.Index = 5
        Me.BrowserStop.Text = "Stop"
        '
        'GetItemNumber
        '
        Me.GetItemNumber.Index = 6
        Me.GetItemNumber.Text = "Get Item Number"
        '
        'BidON
        '
        Me.BidON.Index = 7
        Me.BidON.Text = "Turn Auto Bid ON"
        '
        'BidOFF
        '
        Me.BidOFF.Index = 8
        Me.BidOFF.Text = "Turn Auto Bid OFF"
        '
        'ResetFields
        '
        Me.ResetFields.Index = 9
        Me.ResetFields.Text = "Reset Fields"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Register, Me.About})
        Me.MenuItem3.Text = "Help"
        '
        'Register
        '
        Me.Register.Index = 0
        Me.Register.Text = "Register"
        '
        'About
        '
        Me.About.Index = 1
        Me.About.Text = "About"
        '
        'txtItemNumber
        '
        Me.txtItemNumber.Enabled = False
        Me.txtItemNumber.Location = New System.Drawing.Point(192, 8)
        Me.txtItemNumber.Name = "txtItemNumber"
        Me.txtItemNumber.Size = New System.Drawing.Size(96, 20)
        Me.txtItemNumber.TabIndex = 8
        Me.txtItemNumber.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(304, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Quantity"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(352, 8)
        Me.txtQuantity.MaxLength = 2
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(32, 20)
        Me.txtQuantity.TabIndex = 10
        Me.txtQuantity.Text = "1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(384, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "MaxBid"
        '
        'txtMaxBid
        '
        Me.txtMaxBid.Location = New System.Drawing.Point(424, 8)
        Me.txtMaxBid.Name = "txtMaxBid"
        Me.txtMaxBid.Size = New System.Drawing.Size(80, 20)
        Me.txtMaxBid.TabIndex = 12
        Me.txtMaxBid.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(520, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "SnipeTime"
        '
        'txtSnipeMinute
        '
        Me.txtSnipeMinute.Location = New System.Drawing.Point(600, 8)
        Me.txtSnipeMinute.MaxLength = 2
        Me.txtSnipeMinute.Name = "txtSnipeMinute"
        Me.txtSnipeMinute.Size = New System.Drawing.Size(24, 20)
        Me.txtSnipeMinute.TabIndex = 14
        Me.txtSnipeMinute.Text = "00"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(576, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Min"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(624, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = ":"
        '
        'txtSnipeSecond
        '
        Me.txtSnipeSecond.Location = New System.Drawing.Point(632, 8)
        Me.txtSnipeSecond.MaxLength = 2
        Me.txtSnipeSecond.Name = "txtSnipeSecond"
        Me.txtSnipeSecond.Size = New System.Drawing.Size(24, 20)
        Me.txtSnipeSecond.TabIndex = 17
        Me.txtSnipeSecond.Text = "30"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(656, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Sec"
        '
        'AxWebBrowser1
        '
        Me.AxWebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWebBrowser1.Enabled = True
        Me.AxWebBrowser1.Location = New System.Drawing.Point(0, 28)
        Me.AxWebBrowser1.OcxState = CType(resources.GetObject("AxWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser1.Size = New System.Drawing.Size(776, 397)
        Me.AxWebBrowser1.TabIndex = 19
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 425)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(776, 24)
        Me.StatusBar1.TabIndex = 20
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Width = 125
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Width = 350
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Width = 1000
        '
        'txtEbayTime
        '
        Me.txtEbayTime.Location = New System.Drawing.Point(8, 192)
        Me.txtEbayTime.Name = "txtEbayTime"
        Me.txtEbayTime.Size = New System.Drawing.Size(744, 20)
        Me.txtEbayTime.TabIndex = 21
        Me.txtEbayTime.Text = "txtEbayTime"
        '
        'AxWebBrowser2
        '
        Me.AxWebBrowser2.Enabled = True
        Me.AxWebBrowser2.Location = New System.Drawing.Point(8, 40)
        Me.AxWebBrowser2.OcxState = CType(resources.GetObject("AxWebBrowser2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser2.Size = New System.Drawing.Size(160, 88)
        Me.AxWebBrowser2.TabIndex = 22
        '
        'AxWebBrowser3
        '
        Me.AxWebBrowser3.Enabled = True
        Me.AxWebBrowser3.Location = New System.Drawing.Point(176, 40)
        Me.AxWebBrowser3.OcxState = CType(resources.GetObject("AxWebBrowser3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser3.Size = New System.Drawing.Size(152, 88)
        Me.AxWebBrowser3.TabIndex = 23
        '
        'txtAxWebBrowser2
        '
        Me.txtAxWebBrowser2.Location = New System.Drawing.Point(8, 328)
        Me.txtAxWebBrowser2.Name = "txtAxWebBrowser2"
        Me.txtAxWebBrowser2.Size = New System.Drawing.Size(744, 20)
        Me.txtAxWebBrowser2.TabIndex = 24
        Me.txtAxWebBrowser2.Text = "txtAxWebBrowser2"
        '
        'txtAxWebBrowser1
        '
        Me.txtAxWebBrowser1.Location = New System.Drawing.Point(8, 352)
        Me.txtAxWebBrowser1.Name = "txtAxWebBrowser1"
        Me.txtAxWebBrowser1.Size = New System.Drawing.Size(744, 20)
        Me.txtAxWebBrowser1.TabIndex = 25
        Me.txtAxWebBrowser1.Text = "txtAxWebBrowser1"
        '
        'txtEndTime
        '
        Me.txtEndTime.Location = New System.Drawing.Point(8, 376)
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Size = New System.Drawing.Size(744, 20)
        Me.txtEndTime.TabIndex = 26
        Me.txtEndTime.Text = "txtEndTime"
        '
        'lblAlgorithm
        '
        Me.lblAlgorithm.Location = New System.Drawing.Point(8, 408)
        Me.lblAlgorithm.Name = "lblAlgorithm"
        Me.lblAlgorithm.Size = New System.Drawing.Size(72, 16)
        Me.lblAlgorithm.TabIndex = 27
        Me.lblAlgorithm.Text = ";MUTANTX"
        Me.lblAlgorithm.Visible = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(776, 449)
        Me.Controls.Add(Me.AxWebBrowser1)
        Me.Controls.Add(Me.txtEndTime)
        Me.Controls.Add(Me.txtAxWebBrowser1)
        Me.Controls.Add(Me.txtAxWebBrowser2)
        Me.Controls.Add(Me.txtEbayTime)
        Me.Controls.Add(Me.txtSnipeSecond)
        Me.Controls.Add(Me.txtSnipeMinute)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.txtMaxBid)
        Me.Controls.Add(Me.txtItemNumber)
        Me.Controls.Add(Me.AxWebBrowser3)
        Me.Controls.Add(Me.AxWebBrowser2)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.lblAlgorithm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "EZBidder"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWebBrowser2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWebBrowser3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
