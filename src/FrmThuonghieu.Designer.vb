<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmThuonghieu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmThuonghieu))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Giá vàng (tổng hợp 1)")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Giá vàng (tổng hợp 2)")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Giá vàng (tổng hợp 3)")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Trang gốc (LanveVel)")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vàng SJC")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vàng Bảo Tín Minh Châu")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vàng PNJ")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vàng Sacombank")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tập đoàn Doji")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vàng thế giới (gold.org)")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Phần mềm quản lý vàng bạc")
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.CmdLeftAndRight = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TbrWebsitehivi = New System.Windows.Forms.ToolStripLabel
        Me.lblNote = New System.Windows.Forms.ToolStripLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.CmdDownload = New System.Windows.Forms.Button
        Me.sysMonTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CmdHide = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder-closed-5.png")
        Me.ImageList1.Images.SetKeyName(1, "folder-open-13.png")
        Me.ImageList1.Images.SetKeyName(2, "configuration-double-left-icone-7707-32.png")
        Me.ImageList1.Images.SetKeyName(3, "configuration-double-to-right-icone-5153-32.png")
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnCancel.Location = New System.Drawing.Point(12, 465)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(87, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "Thoát"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(201, 28)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(741, 431)
        Me.WebBrowser1.TabIndex = 5
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(12, 28)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "GiavangLanveVel"
        TreeNode1.Text = "Giá vàng (tổng hợp 1)"
        TreeNode2.Name = "HgGiaVangDotNET"
        TreeNode2.Text = "Giá vàng (tổng hợp 2)"
        TreeNode3.Name = "HgTophop3"
        TreeNode3.Text = "Giá vàng (tổng hợp 3)"
        TreeNode4.Name = "HgTranggoc"
        TreeNode4.Text = "Trang gốc (LanveVel)"
        TreeNode5.Name = "HgSJC"
        TreeNode5.Text = "Vàng SJC"
        TreeNode6.Name = "HgBtmc"
        TreeNode6.Text = "Vàng Bảo Tín Minh Châu"
        TreeNode7.Name = "HgVangPNJ"
        TreeNode7.Text = "Vàng PNJ"
        TreeNode8.Name = "HgSacombank"
        TreeNode8.Text = "Vàng Sacombank"
        TreeNode9.Name = "HgDoji"
        TreeNode9.Text = "Tập đoàn Doji"
        TreeNode10.Name = "HgVangthegioi"
        TreeNode10.Text = "Vàng thế giới (gold.org)"
        TreeNode11.Name = "HgLanveVel"
        TreeNode11.Text = "Phần mềm quản lý vàng bạc"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11})
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.Size = New System.Drawing.Size(183, 431)
        Me.TreeView1.TabIndex = 6
        '
        'CmdLeftAndRight
        '
        Me.CmdLeftAndRight.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CmdLeftAndRight.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CmdLeftAndRight.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdLeftAndRight.Location = New System.Drawing.Point(176, 209)
        Me.CmdLeftAndRight.Name = "CmdLeftAndRight"
        Me.CmdLeftAndRight.Size = New System.Drawing.Size(19, 31)
        Me.CmdLeftAndRight.TabIndex = 7
        Me.CmdLeftAndRight.Tag = "R"
        Me.CmdLeftAndRight.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbrWebsitehivi, Me.lblNote})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(954, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TbrWebsitehivi
        '
        Me.TbrWebsitehivi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbrWebsitehivi.ForeColor = System.Drawing.SystemColors.Window
        Me.TbrWebsitehivi.Name = "TbrWebsitehivi"
        Me.TbrWebsitehivi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TbrWebsitehivi.Size = New System.Drawing.Size(321, 22)
        Me.TbrWebsitehivi.Text = "Website: www.vendor.example; support online: support@vendor.example"
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Yellow
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(0, 22)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.StatusStrip1.BackgroundImage = CType(resources.GetObject("StatusStrip1.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 491)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(954, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'CmdDownload
        '
        Me.CmdDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdDownload.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdDownload.Location = New System.Drawing.Point(201, 465)
        Me.CmdDownload.Name = "CmdDownload"
        Me.CmdDownload.Size = New System.Drawing.Size(118, 23)
        Me.CmdDownload.TabIndex = 10
        Me.CmdDownload.Text = "Tải phiên bản mới"
        Me.CmdDownload.UseVisualStyleBackColor = True
        '
        'sysMonTray
        '
        Me.sysMonTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.sysMonTray.BalloonTipText = "LanveVel Price 2.0 - Giá vàng online"
        Me.sysMonTray.Icon = CType(resources.GetObject("sysMonTray.Icon"), System.Drawing.Icon)
        Me.sysMonTray.Text = "LanveVel Price 2.0 - Giá vàng online"
        Me.sysMonTray.Visible = True
        '
        'CmdHide
        '
        Me.CmdHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdHide.Location = New System.Drawing.Point(105, 465)
        Me.CmdHide.Name = "CmdHide"
        Me.CmdHide.Size = New System.Drawing.Size(90, 23)
        Me.CmdHide.TabIndex = 11
        Me.CmdHide.Text = "Tạm ẩn"
        Me.CmdHide.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'FrmThuonghieu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(954, 513)
        Me.Controls.Add(Me.CmdHide)
        Me.Controls.Add(Me.CmdDownload)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.CmdLeftAndRight)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmThuonghieu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LanveVel Price 3.5 - Phan mem xem gia vang online [Xem tai website cua cac cong ty]"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents CmdLeftAndRight As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents CmdDownload As System.Windows.Forms.Button
    Friend WithEvents TbrWebsitehivi As System.Windows.Forms.ToolStripLabel
    Friend WithEvents sysMonTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents CmdHide As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
