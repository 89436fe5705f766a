''' <summary>
''' Drives FrmThuonghieu through its tree of sites, its collapse button and its timed notice, and
''' also through the link, download, tray and exit controls it shares with the main window. The
''' constructor replaces images 2 and 3 of the ImageList with solid red and solid blue, so
''' CollapseImage can tell which one the button shows by sampling its centre pixel. It then shows
''' the form and settles so that the first site has loaded. The timer is parked and stepped with
''' Tick, and Dispose closes the form after each test.
''' </summary>
Public Class FrmThuonghieuTests
    Implements IDisposable

    Private ReadOnly frm As New FrmThuonghieu()

    ''' <summary>
    ''' The collapse images are blank, so images 2 and 3 are told apart by a colour. The tests tick the
    ''' timer themselves, so it is kept from ticking on its own.
    ''' </summary>
    Public Sub New()
        frm.Timer1.Interval = Integer.MaxValue
        ' This is set before Show, because Load puts image 2 on the button and a later swap would
        ' not reach the image already there.
        frm.ImageList1.Images.Item(2) = Filled(Color.Red)
        frm.ImageList1.Images.Item(3) = Filled(Color.Blue)
        frm.Show()
        Settle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    Private Shared Function Filled(ByVal oColor As Color) As Bitmap
        Dim bmp As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(oColor)
        End Using
        Return bmp
    End Function

    Private Function CollapseImage() As Color
        ' Pixel (8, 8) is the centre of the 16x16 fills. GetPixel returns an unnamed colour, so
        ' the tests compare ToArgb values and not Color values, which would not equal the named
        ' Color.Red.
        Return Color.FromArgb(CType(frm.CmdLeftAndRight.Image, Bitmap).GetPixel(8, 8).ToArgb())
    End Function

    <Fact>
    Public Sub Load_OpensTheFirstSiteStartsTheNoticeAndShowsImage2()
        Assert.Equal("http://tragiavang.com/", Address(frm.WebBrowser1))
        Assert.True(frm.Timer1.Enabled)
        Assert.Equal(Color.Red.ToArgb(), CollapseImage().ToArgb())
    End Sub

    <Fact>
    Public Sub Tree_EachNodeLoadsItsPageAndTheLastOpensArticle64()
        frm.TreeView1.SelectedNode = frm.TreeView1.Nodes(1)
        Settle()
        Assert.Equal(LocalPage("LanveVelPrice01.htm"), Address(frm.WebBrowser1))
        frm.TreeView1.SelectedNode = frm.TreeView1.Nodes(2)
        Settle()
        Assert.Equal(LocalPage("LanveVelPrice02.htm"), Address(frm.WebBrowser1))
        frm.TreeView1.SelectedNode = frm.TreeView1.Nodes(5)
        Settle()
        Assert.Equal("http://btmc.com.vn/", Address(frm.WebBrowser1))
        ' Node 10 opens the dialog instead of navigating WebBrowser1.
        Assert.Equal("http://goldtools.example/index.php?option=com_content&view=article&id=64&Itemid=125",
                     DialogPage(Sub() frm.TreeView1.SelectedNode = frm.TreeView1.Nodes(10)))
    End Sub

    <Fact>
    Public Sub Tree_FirstNodeReArmsTheFinishedNotice()
        ' Twenty-one ticks run the notice to its end, which stops the timer.
        Tick(frm.Timer1, 21)
        Assert.False(frm.Timer1.Enabled)
        ' Moving away first makes the choice of node 0 a real change of selection.
        frm.TreeView1.SelectedNode = frm.TreeView1.Nodes(3)
        frm.TreeView1.SelectedNode = frm.TreeView1.Nodes(0)
        Assert.True(frm.Timer1.Enabled)
        ' Two ticks are needed, because the first tick leaves the label empty.
        Tick(frm.Timer1, 2)
        Assert.StartsWith("   Đợi 5 đến 10 giây", frm.lblNote.Text)
    End Sub

    <Fact>
    Public Sub Collapse_NarrowsTheTreeAndWidensTheBrowserThenRestoresBoth()
        Dim nBrowser As Integer = frm.WebBrowser1.Width
        frm.CmdLeftAndRight.PerformClick()
        Assert.Equal(25, frm.TreeView1.Width)
        ' The tree gives up 158 pixels (183 down to 25), yet the browser gains 166, 8 more than
        ' the tree lost.
        Assert.Equal(nBrowser + 166, frm.WebBrowser1.Width)
        Assert.Equal(Color.Blue.ToArgb(), CollapseImage().ToArgb())
        frm.CmdLeftAndRight.PerformClick()
        Assert.Equal(183, frm.TreeView1.Width)
        Assert.Equal(nBrowser, frm.WebBrowser1.Width)
        Assert.Equal(Color.Red.ToArgb(), CollapseImage().ToArgb())
    End Sub

    <Fact>
    Public Sub Notice_ShowsAtTheSecondTickBlinksAndClearsAfterTheTwentieth()
        ' Tick 1 sets green and leaves the text empty, tick 2 shows the text in yellow, ticks 3 to
        ' 20 keep it, and tick 21 clears it and stops the timer.
        Tick(frm.Timer1, 1)
        Assert.True(String.IsNullOrEmpty(frm.lblNote.Text))
        Assert.Equal(Color.Green, frm.lblNote.ForeColor)
        Tick(frm.Timer1, 1)
        Assert.Equal("   Đợi 5 đến 10 giây để hệ thống tải dữ liệu từ website chính thức: tragiavang.com", frm.lblNote.Text)
        Assert.Equal(Color.Yellow, frm.lblNote.ForeColor)
        Tick(frm.Timer1, 18)
        Assert.NotEqual("", frm.lblNote.Text)
        Tick(frm.Timer1, 1)
        Assert.Equal("", frm.lblNote.Text)
        Assert.False(frm.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub LinkDownloadHideTrayAndExit_WorkAsInTheMainWindow()
        Assert.Equal("http://www.goldtools.example/", DialogPage(AddressOf frm.TbrWebsitehivi.PerformClick))
        Assert.StartsWith("http://goldtools.example/index.php?option=com_content&view=article&id=65:", DialogPage(AddressOf frm.CmdDownload.PerformClick))
        HideAndTray(frm, frm.CmdHide, frm.sysMonTray)
        ' HideAndTray leaves the form hidden, so it is shown again before Exit is clicked.
        frm.Show()
        frm.BtnCancel.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub
End Class
