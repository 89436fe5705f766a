''' <summary>
''' Hosts embedded web browsers that show gold price pages, a price chart and a chat page, and lets
''' the user switch sources, move through history and hide the window to the tray. The ComboBox1
''' selection decides which page WebBrowser_GoldPrice loads and whether the chart and chat panels
''' are shown, resizing the main browser to fill or give up their space. PicLoading is shown on each
''' selection and cleared when the main browser finishes a document. On load, Timer1 blinks the
''' TbrWebsitehivi text for a fixed number of ticks using the shared fields bCheck and nCheck, then
''' stops itself.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' True while the status-text blink is running; set in Load and cleared by Timer1_Tick once the
    ''' count reaches 20.
    ''' </summary>
    Dim bCheck As Boolean = False
    ''' <summary>
    ''' Tick counter for the blink; a Byte is enough because it is reset to 0 as soon as it reaches
    ''' 20.
    ''' </summary>
    Dim nCheck As Byte = 0

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Close raises the form's closing events, and Dispose then releases the form and its
        ' browser controls straight away.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises ComboBox1_SelectedIndexChanged if the box had no selection,
        ' which shows PicLoading and loads the first local price page with the chart and chat
        ' panels visible; the GoldPrice Navigate below asks for the same page.
        Me.ComboBox1.SelectedIndex = 0
        Me.WebBrowser_Charter.Navigate("http://www.sjc.com.vn/chart/mini.php")
        Me.WebBrowser_GoldPrice.Navigate(Application.StartupPath & "/web/LanveVelPrice01.htm")
        Me.WebBrowser_chatzoho.Navigate(Application.StartupPath & "/web/LanveVelPrice_chatzoho.html")
        ' Starts the blink: bCheck lets Timer1_Tick count up, and enabling the timer starts the
        ' ticks.
        bCheck = True
        Timer1.Enabled = True

    End Sub

    Private Sub TbrWebsitehivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbrWebsitehivi.Click
        ' ShowDialog blocks until the dialog closes, and a form shown modally is not disposed on
        ' close, so it is disposed here; the string argument is the only difference from
        ' CmdDownload_Click.
        Dim aFrm As New FrmLanveVel("1")
        aFrm.ShowDialog()
        aFrm.Dispose()
    End Sub

    Private Sub CmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDownload.Click
        Dim aFrm As New FrmLanveVel("2")
        aFrm.ShowDialog()
        aFrm.Dispose()
    End Sub

    Private Sub CmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdHide.Click
        ' Shows the product title and caption from the tray icon before hiding, so the user can
        ' see where the window went; sysMonTray_MouseDoubleClick brings it back.
        Me.sysMonTray.ShowBalloonTip(1, "LanveVel Price 3.5", "Xem giá vàng online", ToolTipIcon.Info)
        Me.Hide()
    End Sub

    Private Sub sysMonTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sysMonTray.MouseDoubleClick
        ' Double-clicking the tray icon toggles the window: it hides if shown, otherwise it comes
        ' back maximized and in the taskbar.
        If (Me.Visible = True) Then
            Me.Hide()
        Else
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = FormWindowState.Maximized
            Me.StartPosition = FormStartPosition.CenterScreen
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Ticks run like this: tick 1 raises nCheck to 1 (odd, green), tick 2 to 2 (sets the text,
        ' even, yellow), and so on, alternating until tick 20 leaves nCheck at 20 in yellow. Tick
        ' 21 enters this branch, resets the counter, stops the timer and paints the text white.
        If nCheck = 20 Then
            nCheck = 0
            bCheck = False
            Timer1.Enabled = False
            Me.TbrWebsitehivi.ForeColor = Color.White
            Me.TbrWebsitehivi.Text = "Website: www.lanvevel.example; support online: support@lanvevel.example"
        End If
        ' Counting happens only while bCheck is set, so once the stop branch above clears it, the
        ' rest of that tick cannot advance nCheck.
        If bCheck = True Then
            nCheck = nCheck + 1
            If nCheck = 2 Then
                Me.TbrWebsitehivi.Text = "Website: www.lanvevel.example; support online: support@lanvevel.example"
            End If
        End If
        ' On the stopping tick nCheck is 0, which is even; the Enabled test keeps the white colour
        ' just set instead of turning it yellow.
        If nCheck Mod 2 = 0 Then

            If Timer1.Enabled = True Then
                Me.TbrWebsitehivi.ForeColor = Color.Yellow
            End If
        Else
            Me.TbrWebsitehivi.ForeColor = Color.Green
        End If
    End Sub

    Private Sub CmdHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdHome.Click
        Me.WebBrowser_GoldPrice.Navigate("http://lanvevel.example")
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Shown on every selection and hidden by WebBrowser_GoldPrice_DocumentCompleted; an index
        ' outside 0 to 9 matches no case and navigates nowhere, so the picture stays until some
        ' later document completes.
        Me.PicLoading.Visible = True
        Select Case Me.ComboBox1.SelectedIndex
            Case 0
                ' Case 0 is the only layout with the chart and chat panels. Each Visible test
                ' makes the width change happen only on a real toggle, so picking the same entry
                ' twice does not shrink the main browser again. Example: a 900-pixel main browser
                ' with a 200-pixel chat panel becomes 690 when chat is shown and returns to 900
                ' when it is hidden.
                If Me.WebBrowser_Charter.Visible = False Then
                    Me.WebBrowser_Charter.Visible = True
                    Me.lblSJCCharter.Visible = True
                End If
                If Me.WebBrowser_chatzoho.Visible = False Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width - Me.WebBrowser_chatzoho.Width - 10
                    Me.WebBrowser_chatzoho.Visible = True
                End If
                'Vàng tổng hợp 1
                Me.WebBrowser_GoldPrice.Navigate(Application.StartupPath & "/web/LanveVelPrice01.htm")
            Case 1
                ' Cases 1 to 9 share one layout: chart and chat hidden, and the main browser grows
                ' by the chat width plus the same 10-pixel gap that case 0 removes. Only the
                ' target page differs between them.
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng tổng hợp 2
                Me.WebBrowser_GoldPrice.Navigate(Application.StartupPath & "/web/LanveVelPrice03.htm")
            Case 2
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng JSC
                Me.WebBrowser_GoldPrice.Navigate("http://203.0.113.10/sjc/")
            Case 3
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng Bảo Tín Minh Châu 
                Me.WebBrowser_GoldPrice.Navigate("http://btmc.com.vn/")
            Case 4
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng Kim Linh
                Me.WebBrowser_GoldPrice.Navigate("http://www.kimlinh.com/Default.aspx")
            Case 5
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng Phú Quí
                Me.WebBrowser_GoldPrice.Navigate("http://phuquy.com.vn/")
            Case 6
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng PNJ
                Me.WebBrowser_GoldPrice.Navigate("http://pnj.vn/")
            Case 7
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng Sacombank
                Me.WebBrowser_GoldPrice.Navigate("http://sacombank-sbj.com/")
            Case 8
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng Doji
                Me.WebBrowser_GoldPrice.Navigate("http://www.doji.vn/")
            Case 9
                If Me.WebBrowser_Charter.Visible = True Then
                    Me.WebBrowser_Charter.Visible = False
                    Me.lblSJCCharter.Visible = False
                End If
                If Me.WebBrowser_chatzoho.Visible = True Then
                    Me.WebBrowser_GoldPrice.Width = Me.WebBrowser_GoldPrice.Width + Me.WebBrowser_chatzoho.Width + 10
                    Me.WebBrowser_chatzoho.Visible = False
                End If
                'Vàng thế giới
                Me.WebBrowser_GoldPrice.Navigate("http://www.gold.org/")
        End Select
        ' Moves keyboard focus from the combo box to the price browser, so arrow keys act on the
        ' page rather than changing the selection and starting another navigation.
        Me.WebBrowser_GoldPrice.Focus()
    End Sub

    Private Sub WebBrowser_GoldPrice_CanGoBackChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebBrowser_GoldPrice.CanGoBackChanged
        ' Keeps CmdBack in step with the browser's history; the event fires whenever CanGoBack
        ' changes, so the button follows each navigation.
        If Me.WebBrowser_GoldPrice.CanGoBack = True Then
            Me.CmdBack.Enabled = True
        Else
            Me.CmdBack.Enabled = False
        End If

    End Sub

    Private Sub WebBrowser_GoldPrice_CanGoForwardChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebBrowser_GoldPrice.CanGoForwardChanged
        ' Same rule as for CmdBack, applied to forward history and CmdForward.
        If Me.WebBrowser_GoldPrice.CanGoForward = True Then
            Me.CmdForward.Enabled = True
        Else
            Me.CmdForward.Enabled = False
        End If

    End Sub

    Private Sub CmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBack.Click
        Me.WebBrowser_GoldPrice.GoBack()
    End Sub

    Private Sub CmdForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdForward.Click
        Me.WebBrowser_GoldPrice.GoForward()
    End Sub

    Private Sub WebBrowser_GoldPrice_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser_GoldPrice.DocumentCompleted
        ' A page with frames can raise DocumentCompleted more than once; the Visible test means
        ' only the first one hides the picture and forces a repaint.
        If Me.PicLoading.Visible = True Then
            Me.PicLoading.Visible = False
            Me.Refresh()
        End If
    End Sub
End Class
