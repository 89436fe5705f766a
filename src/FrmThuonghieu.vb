''' <summary>
''' A form that shows a tree of price sources beside an embedded browser and loads the selected
''' source into that browser. The tree's selection handler picks a fixed web address, a local page
''' under the startup folder, or opens a separate dialog. Loading the first entry, both at form load
''' and on reselection, sets bCheck and starts Timer1. The timer's tick handler then uses nCheck to
''' show and blink a waiting notice for a fixed number of ticks before stopping itself. A button
''' collapses or expands the tree, and a tray icon hides and restores the form.
''' </summary>
Public Class FrmThuonghieu
    ''' <summary>
    ''' True while the waiting notice should run; Timer1_Tick counts ticks only while this is set
    ''' and clears it when the run ends.
    ''' </summary>
    Dim bCheck As Boolean = False
    ''' <summary>
    ''' Tick counter for the notice, kept between 0 and 20 by Timer1_Tick, so a Byte cannot
    ''' overflow.
    ''' </summary>
    Dim nCheck As Byte = 0
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrmThuonghieu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate("http://tragiavang.com/")
        bCheck = True
        Timer1.Enabled = True
        ' Image 2 is the same image the collapse button shows in its expanded "R" state.
        Me.CmdLeftAndRight.Image = Me.ImageList1.Images.Item(2)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim nIndex As Integer = 0

        Try
            ' Index is the position among the node's siblings, not across the whole tree, so child
            ' nodes also map onto these cases by their position.
            nIndex = TreeView1.SelectedNode.Index
        Catch
            ' With no selected node, reading its Index throws, and the first entry is used
            ' instead.
            nIndex = 0
        End Try
        Try
            Select Case nIndex
                Case 0
                    WebBrowser1.Navigate("http://tragiavang.com/")
                    bCheck = True
                    Timer1.Enabled = True
                Case 1
                    WebBrowser1.Navigate(Application.StartupPath & "/web/LanveVelPrice01.htm")
                Case 2
                    WebBrowser1.Navigate(Application.StartupPath & "/web/LanveVelPrice02.htm")
                Case 3
                    WebBrowser1.Navigate("http://vendor.example/index.php?option=com_wrapper&view=wrapper&Itemid=126")
                Case 4
                    WebBrowser1.Navigate("http://203.0.113.10/sjc/")
                Case 5
                    WebBrowser1.Navigate("http://btmc.com.vn/")
                Case 6
                    WebBrowser1.Navigate("http://pnj.vn/")
                Case 7
                    WebBrowser1.Navigate("http://sacombank-sbj.com/")
                Case 8
                    WebBrowser1.Navigate("http://www.doji.vn/")
                Case 9
                    WebBrowser1.Navigate("http://www.gold.org/")
                Case 10
                    Dim frm As New FrmLanveVel("3")
                    frm.ShowDialog()
                    frm.Dispose()
            End Select
        Catch

        End Try
    End Sub

    Private Sub CmdLeftAndRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLeftAndRight.Click
        ' Tag must already hold "R" or "L", because ToString is called on it directly.
        If CmdLeftAndRight.Tag.ToString = "R" Then
            CmdLeftAndRight.Tag = "L"
            CmdLeftAndRight.Location = New Point(TreeView1.Location.X, CmdLeftAndRight.Location.Y)
            CmdLeftAndRight.Image = ImageList1.Images.Item(3)
            ' The tree narrows by 158 pixels (183 to 25), while the browser moves left by 158 and
            ' widens by 166, so its right edge ends 8 pixels further right; expanding reverses
            ' both changes exactly.
            TreeView1.Width = 25
            WebBrowser1.Location = New Point(TreeView1.Location.X + TreeView1.Width + 10, WebBrowser1.Location.Y)
            WebBrowser1.Width = WebBrowser1.Width + 166
        Else
            TreeView1.Width = 183
            WebBrowser1.Location = New Point(TreeView1.Location.X + TreeView1.Width + 10, WebBrowser1.Location.Y)
            WebBrowser1.Width = WebBrowser1.Width - 166
            CmdLeftAndRight.Tag = "R"
            CmdLeftAndRight.Location = New Point(TreeView1.Location.X + TreeView1.Width - CmdLeftAndRight.Width, CmdLeftAndRight.Location.Y)
            CmdLeftAndRight.Image = ImageList1.Images.Item(2)
        End If
    End Sub

    Private Sub TbrWebsitehivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbrWebsitehivi.Click
        Dim frm As New FrmLanveVel("1")
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub CmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDownload.Click
        Dim frm As New FrmLanveVel("2")
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub CmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdHide.Click
        sysMonTray.ShowBalloonTip(1, "LanveVel Price 2.0", "Xem giá vàng online", ToolTipIcon.Info)
        Me.Hide()
    End Sub

    Private Sub sysMonTray_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sysMonTray.MouseDoubleClick
        ' Double-clicking the tray icon toggles visibility, which is how the form returns after
        ' the hide button.
        If Me.Visible Then
            Me.Hide()
        Else
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This check runs before the increment, so the run ends on the tick after the count
        ' reaches 20, and the label is cleared then.
        If nCheck = 20 Then
            nCheck = 0
            bCheck = False
            Timer1.Enabled = False
            lblNote.Text = ""
        End If
        If bCheck = True Then
            nCheck = nCheck + 1
            ' Tick 2 shows the notice, and it stays visible through tick 20.
            If nCheck = 2 Then
                lblNote.Text = "   Đợi 5 đến 10 giây để hệ thống tải dữ liệu từ website chính thức: tragiavang.com"
            End If
        End If

        ' Even counts give yellow and odd counts give green, so the notice blinks on each tick,
        ' and after the reset it ends on yellow.
        If nCheck Mod 2 = 0 Then
            lblNote.ForeColor = Color.Yellow
        Else
            lblNote.ForeColor = Color.Green
        End If
    End Sub
End Class
