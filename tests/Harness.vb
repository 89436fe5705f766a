Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The websites' stand-in, started once on the port that http_proxy names and serving a folder that
''' the tests write pages into, and the ways a test drives the forms as a user would.
''' </summary>
Module Harness
    Private ReadOnly sSites As String = StartSites()

    Private Function StartSites() As String
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "midenix-sites-" & Process.GetCurrentProcess().Id)
        SiteStandIn.Start(sFolder, New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port)
        Return sFolder
    End Function

    Public Sub WritePage(ByVal sHost As String, ByVal sText As String)
        Directory.CreateDirectory(Path.Combine(sSites, sHost))
        File.WriteAllText(Path.Combine(sSites, sHost, "index.html"), sText)
    End Sub

    ''' <summary>Runs the pending messages, among them the pages that the browsers load.</summary>
    Public Sub Settle()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    Public Function Address(ByVal browser As WebBrowser) As String
        Return If(browser.Url Is Nothing, Nothing, browser.Url.AbsoluteUri)
    End Function

    ''' <summary>The address of a local page in the web folder next to the executable.</summary>
    Public Function LocalPage(ByVal sName As String) As String
        Return New Uri(Application.StartupPath & "/web/" & sName).AbsoluteUri
    End Function

    ''' <summary>Calls a non-public event raiser, such as a timer's tick or the tray's double-click.</summary>
    Public Sub Fire(ByVal oTarget As Object, ByVal sMethod As String, ByVal e As EventArgs)
        oTarget.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oTarget, New Object() {e})
    End Sub

    Public Sub Tick(ByVal oTimer As System.Windows.Forms.Timer, ByVal nTimes As Integer)
        For i As Integer = 1 To nTimes
            Fire(oTimer, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Does what opens the FrmLanveVel dialog, and gives the page it shows once it closes.</summary>
    Public Function DialogPage(ByVal open As Action) As String
        Dim sPage As String = Nothing
        Using oTimer As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler oTimer.Tick,
                Sub()
                    oTimer.Stop()
                    Dim frm As FrmLanveVel = Application.OpenForms.OfType(Of FrmLanveVel)().Single()
                    sPage = Address(frm.WebBrowser1)
                    frm.Close()
                End Sub
            oTimer.Start()
            open()
        End Using
        Return sPage
    End Function

    ''' <summary>
    ''' Hide, then the tray icon's double-click twice: shown, then hidden. Whether it shows maximized is
    ''' left out: with no window manager, X reports every window as normal.
    ''' </summary>
    Public Sub HideAndTray(ByVal frm As Form, ByVal cmdHide As Button, ByVal oTray As NotifyIcon)
        cmdHide.PerformClick()
        Assert.False(frm.Visible)
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)
        Fire(oTray, "OnMouseDoubleClick", e)
        Assert.True(frm.Visible)
        Fire(oTray, "OnMouseDoubleClick", e)
        Assert.False(frm.Visible)
        ' Mono's balloon tip stays until it is clicked, and one left open when the tests end brings the
        ' runner down; taking the icon away closes it.
        oTray.Visible = False
    End Sub
End Module
