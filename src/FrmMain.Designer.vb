<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.WebBrowser_Charter = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TbrWebsitehivi = New System.Windows.Forms.ToolStripLabel
        Me.lblNote = New System.Windows.Forms.ToolStripLabel
        Me.CmdDownload = New System.Windows.Forms.Button
        Me.sysMonTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CmdHide = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser_chatzoho = New System.Windows.Forms.WebBrowser
        Me.WebBrowser_GoldPrice = New System.Windows.Forms.WebBrowser
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblSJCCharter = New System.Windows.Forms.Label
        Me.CmdHome = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CmdBack = New System.Windows.Forms.Button
        Me.CmdForward = New System.Windows.Forms.Button
        Me.PicLoading = New System.Windows.Forms.PictureBox
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PicLoading, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BtnCancel.Location = New System.Drawing.Point(12, 641)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(87, 23)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "Thoát"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'WebBrowser_Charter
        '
        Me.WebBrowser_Charter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser_Charter.Location = New System.Drawing.Point(669, 60)
        Me.WebBrowser_Charter.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Charter.Name = "WebBrowser_Charter"
        Me.WebBrowser_Charter.Size = New System.Drawing.Size(297, 261)
        Me.WebBrowser_Charter.TabIndex = 5
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TbrWebsitehivi, Me.lblNote})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(978, 25)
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
        Me.TbrWebsitehivi.Text = "Website: www.lanvevel.example; support online: support@lanvevel.example"
        '
        'lblNote
        '
        Me.lblNote.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.Yellow
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(0, 22)
        '
        'CmdDownload
        '
        Me.CmdDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdDownload.Location = New System.Drawing.Point(201, 641)
        Me.CmdDownload.Name = "CmdDownload"
        Me.CmdDownload.Size = New System.Drawing.Size(118, 23)
        Me.CmdDownload.TabIndex = 10
        Me.CmdDownload.Text = "Tải phiên bản mới"
        Me.CmdDownload.UseVisualStyleBackColor = True
        '
        'sysMonTray
        '
        Me.sysMonTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.sysMonTray.BalloonTipText = "LanveVel Price 3.5 - Giá vàng online"
        Me.sysMonTray.Icon = CType(resources.GetObject("sysMonTray.Icon"), System.Drawing.Icon)
        Me.sysMonTray.Text = "LanveVel Price 3.5 - Giá vàng online"
        Me.sysMonTray.Visible = True
        '
        'CmdHide
        '
        Me.CmdHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdHide.Location = New System.Drawing.Point(105, 641)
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
        'WebBrowser_chatzoho
        '
        Me.WebBrowser_chatzoho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser_chatzoho.Location = New System.Drawing.Point(669, 327)
        Me.WebBrowser_chatzoho.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_chatzoho.Name = "WebBrowser_chatzoho"
        Me.WebBrowser_chatzoho.Size = New System.Drawing.Size(297, 308)
        Me.WebBrowser_chatzoho.TabIndex = 12
        '
        'WebBrowser_GoldPrice
        '
        Me.WebBrowser_GoldPrice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser_GoldPrice.Location = New System.Drawing.Point(12, 147)
        Me.WebBrowser_GoldPrice.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_GoldPrice.Name = "WebBrowser_GoldPrice"
        Me.WebBrowser_GoldPrice.Size = New System.Drawing.Size(651, 488)
        Me.WebBrowser_GoldPrice.TabIndex = 13
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.StatusStrip1.BackgroundImage = CType(resources.GetObject("StatusStrip1.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 654)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(978, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblSJCCharter
        '
        Me.lblSJCCharter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSJCCharter.AutoSize = True
        Me.lblSJCCharter.BackColor = System.Drawing.Color.Transparent
        Me.lblSJCCharter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSJCCharter.ForeColor = System.Drawing.Color.Yellow
        Me.lblSJCCharter.Location = New System.Drawing.Point(666, 35)
        Me.lblSJCCharter.Name = "lblSJCCharter"
        Me.lblSJCCharter.Size = New System.Drawing.Size(157, 16)
        Me.lblSJCCharter.TabIndex = 20
        Me.lblSJCCharter.Text = "Biểu đồ giá vàng SJC"
        '
        'CmdHome
        '
        Me.CmdHome.BackColor = System.Drawing.SystemColors.Control
        Me.CmdHome.Location = New System.Drawing.Point(93, 120)
        Me.CmdHome.Name = "CmdHome"
        Me.CmdHome.Size = New System.Drawing.Size(107, 24)
        Me.CmdHome.TabIndex = 21
        Me.CmdHome.Text = "Trang chủ: lanvevel.example"
        Me.CmdHome.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownWidth = 350
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Giá vàng tổng hợp 1", "Giá vàng tổng hợp 2", "Vàng JSC", "Bảo Tín Minh Châu", "Vàng bạc Kim Linh", "Vàng Phú Quý", "Vàng PNJ", "Vàng Sacombank (SBJ)", "Vàng Doji", "Vàng thế giới (gold.org)"})
        Me.ComboBox1.Location = New System.Drawing.Point(205, 121)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox1.TabIndex = 22
        '
        'CmdBack
        '
        Me.CmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBack.Image = CType(resources.GetObject("CmdBack.Image"), System.Drawing.Image)
        Me.CmdBack.Location = New System.Drawing.Point(12, 114)
        Me.CmdBack.Name = "CmdBack"
        Me.CmdBack.Size = New System.Drawing.Size(40, 30)
        Me.CmdBack.TabIndex = 23
        Me.CmdBack.UseVisualStyleBackColor = True
        '
        'CmdForward
        '
        Me.CmdForward.BackColor = System.Drawing.SystemColors.Control
        Me.CmdForward.Image = CType(resources.GetObject("CmdForward.Image"), System.Drawing.Image)
        Me.CmdForward.Location = New System.Drawing.Point(50, 114)
        Me.CmdForward.Name = "CmdForward"
        Me.CmdForward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdForward.Size = New System.Drawing.Size(40, 30)
        Me.CmdForward.TabIndex = 24
        Me.CmdForward.UseVisualStyleBackColor = True
        '
        'PicLoading
        '
        Me.PicLoading.BackColor = System.Drawing.Color.Transparent
        Me.PicLoading.Image = CType(resources.GetObject("PicLoading.Image"), System.Drawing.Image)
        Me.PicLoading.Location = New System.Drawing.Point(421, 121)
        Me.PicLoading.Name = "PicLoading"
        Me.PicLoading.Size = New System.Drawing.Size(104, 21)
        Me.PicLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicLoading.TabIndex = 25
        Me.PicLoading.TabStop = False
        Me.PicLoading.Visible = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(978, 676)
        Me.Controls.Add(Me.PicLoading)
        Me.Controls.Add(Me.CmdForward)
        Me.Controls.Add(Me.CmdBack)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.CmdHome)
        Me.Controls.Add(Me.lblSJCCharter)
        Me.Controls.Add(Me.CmdHide)
        Me.Controls.Add(Me.CmdDownload)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.WebBrowser_GoldPrice)
        Me.Controls.Add(Me.WebBrowser_chatzoho)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.WebBrowser_Charter)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LanveVel Price 3.5 - Phan mem xem gia vang online"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PicLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents WebBrowser_Charter As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents CmdDownload As System.Windows.Forms.Button
    Friend WithEvents TbrWebsitehivi As System.Windows.Forms.ToolStripLabel
    Friend WithEvents sysMonTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents CmdHide As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser_chatzoho As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser_GoldPrice As System.Windows.Forms.WebBrowser
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblSJCCharter As System.Windows.Forms.Label
    Friend WithEvents CmdHome As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CmdBack As System.Windows.Forms.Button
    Friend WithEvents CmdForward As System.Windows.Forms.Button
    Friend WithEvents PicLoading As System.Windows.Forms.PictureBox

End Class
