<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Home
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Home))
        Me.lblTitle = New gLabel.gLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetAsWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransparencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlSplash = New System.Windows.Forms.Panel()
        Me.lblCopyright = New gLabel.gLabel()
        Me.pbxPhoto = New System.Windows.Forms.PictureBox()
        Me.tmrTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.CheckUpdate = New System.ComponentModel.BackgroundWorker()
        Me.OpenPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lblPath = New gLabel.gLabel()
        Me.tmrChange = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus = New gLabel.gLabel()
        Me.pbxLoading = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pnlSplash.SuspendLayout()
        CType(Me.pbxPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTitle.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.GlowState = False
        Me.lblTitle.Location = New System.Drawing.Point(152, 243)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(273, 31)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "HD RetinaPhoto Viewer"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.CopyToClipboardToolStripMenuItem, Me.ToolStripSeparator1, Me.SetAsWallpaperToolStripMenuItem, Me.ShowInExplorerToolStripMenuItem, Me.TransparencyToolStripMenuItem, Me.ToolStripSeparator2, Me.HelpToolStripMenuItem, Me.ToolStripSeparator3, Me.DonateToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 259)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.FileToolStripMenuItem.Text = "&Open Image..."
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Enabled = False
        Me.CopyToClipboardToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.CopyToClipboardToolStripMenuItem.Text = "&Copy to Clipboard"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'SetAsWallpaperToolStripMenuItem
        '
        Me.SetAsWallpaperToolStripMenuItem.Enabled = False
        Me.SetAsWallpaperToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.SetAsWallpaperToolStripMenuItem.Name = "SetAsWallpaperToolStripMenuItem"
        Me.SetAsWallpaperToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.SetAsWallpaperToolStripMenuItem.Text = "Set As &Wallpaper"
        '
        'ShowInExplorerToolStripMenuItem
        '
        Me.ShowInExplorerToolStripMenuItem.Enabled = False
        Me.ShowInExplorerToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ShowInExplorerToolStripMenuItem.Name = "ShowInExplorerToolStripMenuItem"
        Me.ShowInExplorerToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.ShowInExplorerToolStripMenuItem.Text = "&Show in Explorer"
        '
        'TransparencyToolStripMenuItem
        '
        Me.TransparencyToolStripMenuItem.Enabled = False
        Me.TransparencyToolStripMenuItem.Name = "TransparencyToolStripMenuItem"
        Me.TransparencyToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.TransparencyToolStripMenuItem.Text = "Transparency"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(199, 24)
        Me.CheckForUpdatesToolStripMenuItem.Text = "&Check for Updates"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(199, 24)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(197, 6)
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        Me.DonateToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.DonateToolStripMenuItem.Text = "&Donate"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(200, 24)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'pnlSplash
        '
        Me.pnlSplash.ContextMenuStrip = Me.ContextMenuStrip1
        Me.pnlSplash.Controls.Add(Me.lblCopyright)
        Me.pnlSplash.Controls.Add(Me.pbxPhoto)
        Me.pnlSplash.Controls.Add(Me.lblTitle)
        Me.pnlSplash.Location = New System.Drawing.Point(99, 81)
        Me.pnlSplash.Name = "pnlSplash"
        Me.pnlSplash.Size = New System.Drawing.Size(554, 387)
        Me.pnlSplash.TabIndex = 2
        '
        'lblCopyright
        '
        Me.lblCopyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblCopyright.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCopyright.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCopyright.GlowState = False
        Me.lblCopyright.Location = New System.Drawing.Point(117, 274)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(348, 29)
        Me.lblCopyright.TabIndex = 7
        Me.lblCopyright.Text = " © 2014 Meldanex Creations. All Rights Reserved"
        '
        'pbxPhoto
        '
        Me.pbxPhoto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbxPhoto.ContextMenuStrip = Me.ContextMenuStrip1
        Me.pbxPhoto.Image = Global.RetinaViewer.My.Resources.Resources.ui_thumb
        Me.pbxPhoto.Location = New System.Drawing.Point(223, 110)
        Me.pbxPhoto.Name = "pbxPhoto"
        Me.pbxPhoto.Size = New System.Drawing.Size(128, 128)
        Me.pbxPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbxPhoto.TabIndex = 0
        Me.pbxPhoto.TabStop = False
        '
        'tmrTimeout
        '
        Me.tmrTimeout.Enabled = True
        Me.tmrTimeout.Interval = 3000
        '
        'CheckUpdate
        '
        Me.CheckUpdate.WorkerReportsProgress = True
        Me.CheckUpdate.WorkerSupportsCancellation = True
        '
        'OpenPhoto
        '
        Me.OpenPhoto.Filter = "Image Files|*.jpg;*.png;*.bmp;*.gif;*.retina;|All Files|*.*"
        Me.OpenPhoto.ReadOnlyChecked = True
        Me.OpenPhoto.Title = "Open Image"
        '
        'tmrLoad
        '
        Me.tmrLoad.Interval = 1200
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(659, 80)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(81, 388)
        Me.ListBox1.TabIndex = 5
        Me.ListBox1.Visible = False
        '
        'lblPath
        '
        Me.lblPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPath.BackColor = System.Drawing.Color.Transparent
        Me.lblPath.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPath.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblPath.GlowState = False
        Me.lblPath.Location = New System.Drawing.Point(24, 512)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(675, 31)
        Me.lblPath.TabIndex = 6
        Me.lblPath.Text = " "
        Me.lblPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrChange
        '
        Me.tmrChange.Interval = 1000
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblStatus.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblStatus.GlowState = False
        Me.lblStatus.Location = New System.Drawing.Point(313, 14)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.ShadowColor = System.Drawing.Color.Gainsboro
        Me.lblStatus.ShadowOffset = New System.Drawing.Point(1, 1)
        Me.lblStatus.Size = New System.Drawing.Size(416, 29)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "Rendering and Optimizing"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbxLoading
        '
        Me.pbxLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbxLoading.BackColor = System.Drawing.Color.Transparent
        Me.pbxLoading.Image = Global.RetinaViewer.My.Resources.Resources.ui_loading
        Me.pbxLoading.Location = New System.Drawing.Point(735, 12)
        Me.pbxLoading.Name = "pbxLoading"
        Me.pbxLoading.Size = New System.Drawing.Size(35, 35)
        Me.pbxLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbxLoading.TabIndex = 4
        Me.pbxLoading.TabStop = False
        '
        'frm_Home
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(782, 555)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.lblPath)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.pbxLoading)
        Me.Controls.Add(Me.pnlSplash)
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frm_Home"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RetinaPhoto Viewer"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pnlSplash.ResumeLayout(False)
        Me.pnlSplash.PerformLayout()
        CType(Me.pbxPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbxPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As gLabel.gLabel
    Friend WithEvents pnlSplash As System.Windows.Forms.Panel
    Friend WithEvents tmrTimeout As System.Windows.Forms.Timer
    Friend WithEvents CheckUpdate As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenPhoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tmrLoad As System.Windows.Forms.Timer
    Friend WithEvents pbxLoading As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowInExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblPath As gLabel.gLabel
    Friend WithEvents tmrChange As System.Windows.Forms.Timer
    Friend WithEvents lblCopyright As gLabel.gLabel
    Friend WithEvents lblStatus As gLabel.gLabel
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetAsWallpaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TransparencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
