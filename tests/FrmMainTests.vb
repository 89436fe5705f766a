''' <summary>
''' Drives FrmMain as a user would and checks its three browsers, its source list, its history
''' buttons, its dialog links, its tray toggle and its blinking link. Each test gets a new form from
''' the constructor, which shows it and runs Settle so that Load's pages have finished before any
''' assertion; Dispose closes it afterwards. Addresses are read through Harness.Address and
''' LocalPage. Dialogs are caught by DialogPage, which reads and closes the FrmLanveVel it finds
''' after 300 ms. The timer advances only through Tick, so each assertion sees a known tick count.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly frm As New FrmMain()

    ''' <summary>The tests tick the timer themselves, so it is kept from ticking on its own.</summary>
    Public Sub New()
        ' Integer.MaxValue milliseconds is more than 24 days, so no tick of the timer's own
        ' arrives during a run.
        frm.Timer1.Interval = Integer.MaxValue
        frm.Show()
        Settle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub Load_SelectsTheFirstSourceAndPointsTheThreeBrowsersAtTheirPages()
        Assert.Equal(0, frm.ComboBox1.SelectedIndex)
        Assert.Equal("http://www.sjc.com.vn/chart/mini.php", Address(frm.WebBrowser_Charter))
        Assert.Equal(LocalPage("LanveVelPrice01.htm"), Address(frm.WebBrowser_GoldPrice))
        Assert.Equal(LocalPage("LanveVelPrice_chatzoho.html"), Address(frm.WebBrowser_chatzoho))
    End Sub

    <Fact>
    Public Sub SourceList_LoadsEachPageAndShowsTheSidePanelsOnlyForTheFirst()
        ' Each page's position in this array is the ComboBox index expected to load it.
        Dim aPages As String() = {LocalPage("LanveVelPrice01.htm"), LocalPage("LanveVelPrice03.htm"), "http://203.0.113.10/sjc/",
                                  "http://btmc.com.vn/", "http://www.kimlinh.com/Default.aspx", "http://phuquy.com.vn/", "http://pnj.vn/",
                                  "http://sacombank-sbj.com/", "http://www.doji.vn/", "http://www.gold.org/"}
        ' Walking down from the last index ends on 0, so the first entry is also checked after a
        ' real change; setting 0 first would raise no change, because Load has already selected
        ' it.
        For i As Integer = aPages.Length - 1 To 0 Step -1
            frm.ComboBox1.SelectedIndex = i
            Settle()
            Assert.Equal(aPages(i), Address(frm.WebBrowser_GoldPrice))
            Assert.Equal(i = 0, frm.WebBrowser_Charter.Visible)
            Assert.Equal(i = 0, frm.WebBrowser_chatzoho.Visible)
        Next
    End Sub

    <Fact>
    Public Sub SourceList_RoundTripFromTheFirstPageRestoresThePriceBrowsersWidth()
        Dim nWidth As Integer = frm.WebBrowser_GoldPrice.Width
        frm.ComboBox1.SelectedIndex = 3
        Dim nWide As Integer = frm.WebBrowser_GoldPrice.Width
        ' Hiding the side panel gives the price browser that panel's width plus a 10-pixel gap,
        ' for example 400 + 200 + 10 = 610.
        Assert.Equal(nWidth + frm.WebBrowser_chatzoho.Width + 10, nWide)
        frm.ComboBox1.SelectedIndex = 1
        ' Moving between two entries that are not the first leaves the width alone, so the extra
        ' width is not added a second time.
        Assert.Equal(nWide, frm.WebBrowser_GoldPrice.Width)
        frm.ComboBox1.SelectedIndex = 0
        Assert.Equal(nWidth, frm.WebBrowser_GoldPrice.Width)
    End Sub

    <Fact>
    Public Sub LoadingPicture_ShowsWhenAPageIsChosenAndHidesWhenItHasLoaded()
        frm.ComboBox1.SelectedIndex = 5
        ' This is checked before Settle, so choosing an entry has to show the picture at once,
        ' before the page has loaded.
        Assert.True(frm.PicLoading.Visible)
        Settle()
        Assert.False(frm.PicLoading.Visible)
    End Sub

    <Fact>
    Public Sub BackAndForward_WalkTheHistoryAndAreEnabledOnlyWhenAStepExists()
        frm.ComboBox1.SelectedIndex = 3
        Settle()
        frm.CmdBack.PerformClick()
        Settle()
        Assert.Equal(LocalPage("LanveVelPrice01.htm"), Address(frm.WebBrowser_GoldPrice))
        Assert.True(frm.CmdBack.Enabled)
        Assert.True(frm.CmdForward.Enabled)
        frm.CmdForward.PerformClick()
        Settle()
        Assert.Equal("http://btmc.com.vn/", Address(frm.WebBrowser_GoldPrice))
        ' The newest entry has no step forward.
        Assert.False(frm.CmdForward.Enabled)
        ' Load's two pages and the chosen one make three, so two steps back reach the first.
        frm.CmdBack.PerformClick()
        frm.CmdBack.PerformClick()
        ' No Settle between the clicks: the engine changes the history index and raises
        ' CanGoBackChanged at once, before the page loads, so the button state is already current.
        Assert.False(frm.CmdBack.Enabled)
    End Sub

    <Fact>
    Public Sub Home_GoesToTheHomePage()
        frm.CmdHome.PerformClick()
        Settle()
        Assert.Equal("http://lanvevel.example/", Address(frm.WebBrowser_GoldPrice))
    End Sub

    <Fact>
    Public Sub ToolbarLink_OpensTheDialogOnTheHomePage()
        Assert.Equal("http://www.goldtools.example/", DialogPage(AddressOf frm.TbrWebsitehivi.PerformClick))
    End Sub

    <Fact>
    Public Sub Download_OpensTheDialogOnTheDownloadArticle()
        Assert.Equal("http://goldtools.example/index.php?option=com_content&view=article&id=65:tool-xem-gia-vang-trc-tuyn-&catid=4:download&Itemid=8",
                     DialogPage(AddressOf frm.CmdDownload.PerformClick))
    End Sub

    <Fact>
    Public Sub Hide_HidesTheWindowAndTheTrayDoubleClickTogglesIt()
        HideAndTray(frm, frm.CmdHide, frm.sysMonTray)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        frm.BtnCancel.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Blink_AlternatesGreenAndYellowThenRestsWhiteAndStops()
        ' Odd ticks set green and even ticks yellow for 20 ticks; the 21st sets white and stops
        ' the timer.
        For n As Integer = 1 To 20
            Tick(frm.Timer1, 1)
            Assert.Equal(If(n Mod 2 = 1, Color.Green, Color.Yellow), frm.TbrWebsitehivi.ForeColor)
        Next
        Tick(frm.Timer1, 1)
        Assert.Equal(Color.White, frm.TbrWebsitehivi.ForeColor)
        Assert.False(frm.Timer1.Enabled)
    End Sub
End Class

Public Class FrmLanveVelTests
    <Fact>
    Public Sub AnUnknownLinkTypeLeavesTheDialogWithoutAPage()
        Using frm As New FrmLanveVel("4")
            frm.Show()
            Settle()
            Assert.Null(frm.WebBrowser1.Url)
        End Using
    End Sub
End Class
