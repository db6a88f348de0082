<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlayeriNaVB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PlayeriNaVB))
        Me.LURUT = New System.Windows.Forms.Label()
        Me.LBLJam = New System.Windows.Forms.Label()
        Me.import = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TambahLaguToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFolderStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HapusLaguToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Striphapusemua = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.VolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TambahToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KurangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UlangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaguToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MainkanDariInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitandOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Contextcombo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.WhatIsThisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaktuSeek = New System.Windows.Forms.Timer(Me.components)
        Me.PCURRENTPOSISI = New System.Windows.Forms.ProgressBar()
        Me.LBLPOSISI = New System.Windows.Forms.Label()
        Me.LBLDURASI = New System.Windows.Forms.Label()
        Me.TCARI = New System.Windows.Forms.TextBox()
        Me.LISTCARI = New System.Windows.Forms.ListBox()
        Me.TrackbarVolumeku = New System.Windows.Forms.TrackBar()
        Me.PlayList = New System.Windows.Forms.ListBox()
        Me.FolderBdialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.LedLevelMeter1 = New AudioLibrary.LEDLevelMeter()
        Me.LedLevelMeter2 = New AudioLibrary.LEDLevelMeter()
        Me.LedLevelMeter3 = New AudioLibrary.LEDLevelMeter()
        Me.LJMITEM = New System.Windows.Forms.Label()
        Me.LINURUT = New System.Windows.Forms.Label()
        Me.BTURUT = New System.Windows.Forms.PictureBox()
        Me.BTULANGLAGU = New System.Windows.Forms.PictureBox()
        Me.BTMINS = New System.Windows.Forms.PictureBox()
        Me.BTPLUS = New System.Windows.Forms.PictureBox()
        Me.BTMUTE = New System.Windows.Forms.PictureBox()
        Me.BTNext = New System.Windows.Forms.PictureBox()
        Me.BTFile = New System.Windows.Forms.PictureBox()
        Me.BTBack = New System.Windows.Forms.PictureBox()
        Me.BTPause = New System.Windows.Forms.PictureBox()
        Me.BTStop = New System.Windows.Forms.PictureBox()
        Me.BTPlay = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Nfi = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Cfi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Opennfi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Pausenfi = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mutenfi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Helpnfi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Exitnfi = New System.Windows.Forms.ToolStripMenuItem()
        Me.galviZo = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.CZWARNA = New System.Windows.Forms.ComboBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Contextcombo.SuspendLayout()
        CType(Me.TrackbarVolumeku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTURUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTULANGLAGU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTMINS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTPLUS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTMUTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cfi.SuspendLayout()
        CType(Me.galviZo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LURUT
        '
        Me.LURUT.AutoSize = True
        Me.LURUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LURUT.ForeColor = System.Drawing.Color.Red
        Me.LURUT.Location = New System.Drawing.Point(125, 45)
        Me.LURUT.Name = "LURUT"
        Me.LURUT.Size = New System.Drawing.Size(14, 13)
        Me.LURUT.TabIndex = 45
        Me.LURUT.Text = "F"
        '
        'LBLJam
        '
        Me.LBLJam.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.LBLJam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLJam.ForeColor = System.Drawing.Color.Lime
        Me.LBLJam.Location = New System.Drawing.Point(267, 69)
        Me.LBLJam.Name = "LBLJam"
        Me.LBLJam.Size = New System.Drawing.Size(109, 13)
        Me.LBLJam.TabIndex = 32
        Me.LBLJam.Text = "Waktu"
        Me.LBLJam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBLJam.UseCompatibleTextRendering = True
        '
        'import
        '
        Me.import.FileName = "FindYourSongs :)"
        Me.import.Filter = resources.GetString("import.Filter")
        Me.import.Multiselect = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 666
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TambahLaguToolStripMenuItem, Me.AddFolderStripMenuItem, Me.ToolStripSeparator1, Me.HapusLaguToolStripMenuItem, Me.Striphapusemua, Me.ToolStripSeparator2, Me.VolumeToolStripMenuItem, Me.PlaylistToolStripMenuItem, Me.LaguToolStripMenuItem, Me.ToolStripSeparator3, Me.MainkanDariInternetToolStripMenuItem, Me.ToolStripSeparator4, Me.ToolStripSettings, Me.ToolStripSeparator9, Me.HelpToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitandOut})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 282)
        '
        'TambahLaguToolStripMenuItem
        '
        Me.TambahLaguToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TambahLaguToolStripMenuItem.Image = My.Resources.Resources.eject
        Me.TambahLaguToolStripMenuItem.Name = "TambahLaguToolStripMenuItem"
        Me.TambahLaguToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.TambahLaguToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.TambahLaguToolStripMenuItem.Text = "Add Song"
        '
        'AddFolderStripMenuItem
        '
        Me.AddFolderStripMenuItem.Image = My.Resources.Resources.open_16
        Me.AddFolderStripMenuItem.Name = "AddFolderStripMenuItem"
        Me.AddFolderStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.AddFolderStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.AddFolderStripMenuItem.Text = "Add Folder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'HapusLaguToolStripMenuItem
        '
        Me.HapusLaguToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HapusLaguToolStripMenuItem.Name = "HapusLaguToolStripMenuItem"
        Me.HapusLaguToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.HapusLaguToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HapusLaguToolStripMenuItem.Text = "Delete Song"
        '
        'Striphapusemua
        '
        Me.Striphapusemua.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Striphapusemua.Name = "Striphapusemua"
        Me.Striphapusemua.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.Striphapusemua.Size = New System.Drawing.Size(196, 22)
        Me.Striphapusemua.Text = "Delete All"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'VolumeToolStripMenuItem
        '
        Me.VolumeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TambahToolStripMenuItem, Me.KurangToolStripMenuItem, Me.MuteToolStripMenuItem})
        Me.VolumeToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VolumeToolStripMenuItem.Image = My.Resources.Resources.volume_high
        Me.VolumeToolStripMenuItem.Name = "VolumeToolStripMenuItem"
        Me.VolumeToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.VolumeToolStripMenuItem.Text = "Volume"
        '
        'TambahToolStripMenuItem
        '
        Me.TambahToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TambahToolStripMenuItem.Name = "TambahToolStripMenuItem"
        Me.TambahToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.TambahToolStripMenuItem.Text = "Up"
        '
        'KurangToolStripMenuItem
        '
        Me.KurangToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.KurangToolStripMenuItem.Name = "KurangToolStripMenuItem"
        Me.KurangToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.KurangToolStripMenuItem.Text = "Down"
        '
        'MuteToolStripMenuItem
        '
        Me.MuteToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.MuteToolStripMenuItem.Name = "MuteToolStripMenuItem"
        Me.MuteToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.MuteToolStripMenuItem.Text = "Mute"
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UrutToolStripMenuItem, Me.UlangToolStripMenuItem})
        Me.PlaylistToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PlaylistToolStripMenuItem.Name = "PlaylistToolStripMenuItem"
        Me.PlaylistToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.PlaylistToolStripMenuItem.Text = "Playlist"
        '
        'UrutToolStripMenuItem
        '
        Me.UrutToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.UrutToolStripMenuItem.Name = "UrutToolStripMenuItem"
        Me.UrutToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.UrutToolStripMenuItem.Text = "Forward"
        '
        'UlangToolStripMenuItem
        '
        Me.UlangToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.UlangToolStripMenuItem.Name = "UlangToolStripMenuItem"
        Me.UlangToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.UlangToolStripMenuItem.Text = "Replay"
        '
        'LaguToolStripMenuItem
        '
        Me.LaguToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NextToolStripMenuItem, Me.BackToolStripMenuItem})
        Me.LaguToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LaguToolStripMenuItem.Name = "LaguToolStripMenuItem"
        Me.LaguToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LaguToolStripMenuItem.Text = "Song"
        '
        'NextToolStripMenuItem
        '
        Me.NextToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.NextToolStripMenuItem.Name = "NextToolStripMenuItem"
        Me.NextToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.NextToolStripMenuItem.Text = "Next"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.BackToolStripMenuItem.Text = "Back"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(193, 6)
        '
        'MainkanDariInternetToolStripMenuItem
        '
        Me.MainkanDariInternetToolStripMenuItem.Image = My.Resources.Resources.flag
        Me.MainkanDariInternetToolStripMenuItem.Name = "MainkanDariInternetToolStripMenuItem"
        Me.MainkanDariInternetToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.MainkanDariInternetToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.MainkanDariInternetToolStripMenuItem.Text = "Play from URLs"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(193, 6)
        '
        'ToolStripSettings
        '
        Me.ToolStripSettings.Name = "ToolStripSettings"
        Me.ToolStripSettings.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ToolStripSettings.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripSettings.Text = "Se&ttings"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(193, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpToolStripMenuItem.Image = My.Resources.Resources.tools
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.HelpToolStripMenuItem.Text = "Help / About"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(193, 6)
        '
        'ExitandOut
        '
        Me.ExitandOut.Image = My.Resources.Resources.close
        Me.ExitandOut.Name = "ExitandOut"
        Me.ExitandOut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitandOut.Size = New System.Drawing.Size(196, 22)
        Me.ExitandOut.Text = "E&xit"
        '
        'Timer2
        '
        '
        'Contextcombo
        '
        Me.Contextcombo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WhatIsThisToolStripMenuItem})
        Me.Contextcombo.Name = "Contextcombo"
        Me.Contextcombo.Size = New System.Drawing.Size(154, 26)
        '
        'WhatIsThisToolStripMenuItem
        '
        Me.WhatIsThisToolStripMenuItem.Name = "WhatIsThisToolStripMenuItem"
        Me.WhatIsThisToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.WhatIsThisToolStripMenuItem.Text = "What is this ? :)"
        '
        'WaktuSeek
        '
        '
        'PCURRENTPOSISI
        '
        Me.PCURRENTPOSISI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PCURRENTPOSISI.ForeColor = System.Drawing.Color.Red
        Me.PCURRENTPOSISI.Location = New System.Drawing.Point(-2, 31)
        Me.PCURRENTPOSISI.Name = "PCURRENTPOSISI"
        Me.PCURRENTPOSISI.Size = New System.Drawing.Size(268, 7)
        Me.PCURRENTPOSISI.TabIndex = 64
        '
        'LBLPOSISI
        '
        Me.LBLPOSISI.AutoSize = True
        Me.LBLPOSISI.ForeColor = System.Drawing.Color.Lime
        Me.LBLPOSISI.Location = New System.Drawing.Point(133, 66)
        Me.LBLPOSISI.Name = "LBLPOSISI"
        Me.LBLPOSISI.Size = New System.Drawing.Size(14, 13)
        Me.LBLPOSISI.TabIndex = 67
        Me.LBLPOSISI.Text = "P"
        Me.LBLPOSISI.Visible = False
        '
        'LBLDURASI
        '
        Me.LBLDURASI.AutoSize = True
        Me.LBLDURASI.ForeColor = System.Drawing.Color.Lime
        Me.LBLDURASI.Location = New System.Drawing.Point(100, 66)
        Me.LBLDURASI.Name = "LBLDURASI"
        Me.LBLDURASI.Size = New System.Drawing.Size(15, 13)
        Me.LBLDURASI.TabIndex = 66
        Me.LBLDURASI.Text = "D"
        Me.LBLDURASI.Visible = False
        '
        'TCARI
        '
        Me.TCARI.BackColor = System.Drawing.SystemColors.InfoText
        Me.TCARI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TCARI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCARI.ForeColor = System.Drawing.Color.Gainsboro
        Me.TCARI.Location = New System.Drawing.Point(0, 449)
        Me.TCARI.Name = "TCARI"
        Me.TCARI.Size = New System.Drawing.Size(242, 22)
        Me.TCARI.TabIndex = 65
        Me.TCARI.Text = "Search ..."
        '
        'LISTCARI
        '
        Me.LISTCARI.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LISTCARI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LISTCARI.ContextMenuStrip = Me.Contextcombo
        Me.LISTCARI.ForeColor = System.Drawing.Color.Lime
        Me.LISTCARI.FormattingEnabled = True
        Me.LISTCARI.Location = New System.Drawing.Point(0, 84)
        Me.LISTCARI.Name = "LISTCARI"
        Me.LISTCARI.Size = New System.Drawing.Size(376, 364)
        Me.LISTCARI.TabIndex = 69
        Me.LISTCARI.Visible = False
        '
        'TrackbarVolumeku
        '
        Me.TrackbarVolumeku.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TRBRVOLME", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TrackbarVolumeku.Location = New System.Drawing.Point(0, 345)
        Me.TrackbarVolumeku.Margin = New System.Windows.Forms.Padding(0)
        Me.TrackbarVolumeku.Maximum = 100
        Me.TrackbarVolumeku.Name = "TrackbarVolumeku"
        Me.TrackbarVolumeku.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackbarVolumeku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackbarVolumeku.RightToLeftLayout = True
        Me.TrackbarVolumeku.Size = New System.Drawing.Size(45, 103)
        Me.TrackbarVolumeku.SmallChange = 5
        Me.TrackbarVolumeku.TabIndex = 70
        Me.TrackbarVolumeku.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrackbarVolumeku.Value = My.MySettings.Default.TRBRVOLME
        Me.TrackbarVolumeku.Visible = False
        '
        'PlayList
        '
        Me.PlayList.AllowDrop = True
        Me.PlayList.BackColor = System.Drawing.Color.Black
        Me.PlayList.ForeColor = System.Drawing.Color.Lime
        Me.PlayList.FormattingEnabled = True
        Me.PlayList.Location = New System.Drawing.Point(-2, 82)
        Me.PlayList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PlayList.Name = "PlayList"
        Me.PlayList.Size = New System.Drawing.Size(380, 368)
        Me.PlayList.TabIndex = 68
        '
        'LedLevelMeter1
        '
        Me.LedLevelMeter1.Led1ColorOff = System.Drawing.Color.DodgerBlue
        Me.LedLevelMeter1.Led1ColorOn = System.Drawing.Color.LimeGreen
        Me.LedLevelMeter1.Led1Count = 8
        Me.LedLevelMeter1.Led2ColorOff = System.Drawing.Color.Olive
        Me.LedLevelMeter1.Led2ColorOn = System.Drawing.Color.Yellow
        Me.LedLevelMeter1.Led2Count = 6
        Me.LedLevelMeter1.Led3ColorOff = System.Drawing.Color.Maroon
        Me.LedLevelMeter1.Led3ColorOn = System.Drawing.Color.Red
        Me.LedLevelMeter1.Led3Count = 4
        Me.LedLevelMeter1.LedSize = New System.Drawing.Size(9, 1)
        Me.LedLevelMeter1.LedSpace = 1
        Me.LedLevelMeter1.Level = 0
        Me.LedLevelMeter1.LevelMax = 100
        Me.LedLevelMeter1.Location = New System.Drawing.Point(307, 34)
        Me.LedLevelMeter1.MeterScale = AudioLibrary.MeterScale.Linear
        Me.LedLevelMeter1.Name = "LedLevelMeter1"
        Me.LedLevelMeter1.PeakHold = True
        Me.LedLevelMeter1.Peakms = 1000
        Me.LedLevelMeter1.Size = New System.Drawing.Size(11, 37)
        Me.LedLevelMeter1.TabIndex = 1
        Me.LedLevelMeter1.VerticalBar = True
        Me.LedLevelMeter1.Visible = False
        '
        'LedLevelMeter2
        '
        Me.LedLevelMeter2.Led1ColorOff = System.Drawing.Color.DodgerBlue
        Me.LedLevelMeter2.Led1ColorOn = System.Drawing.Color.LimeGreen
        Me.LedLevelMeter2.Led1Count = 8
        Me.LedLevelMeter2.Led2ColorOff = System.Drawing.Color.Olive
        Me.LedLevelMeter2.Led2ColorOn = System.Drawing.Color.Yellow
        Me.LedLevelMeter2.Led2Count = 6
        Me.LedLevelMeter2.Led3ColorOff = System.Drawing.Color.Maroon
        Me.LedLevelMeter2.Led3ColorOn = System.Drawing.Color.Red
        Me.LedLevelMeter2.Led3Count = 4
        Me.LedLevelMeter2.LedSize = New System.Drawing.Size(9, 1)
        Me.LedLevelMeter2.LedSpace = 1
        Me.LedLevelMeter2.Level = 0
        Me.LedLevelMeter2.LevelMax = 18
        Me.LedLevelMeter2.Location = New System.Drawing.Point(317, 34)
        Me.LedLevelMeter2.MeterScale = AudioLibrary.MeterScale.Linear
        Me.LedLevelMeter2.Name = "LedLevelMeter2"
        Me.LedLevelMeter2.PeakHold = True
        Me.LedLevelMeter2.Peakms = 1000
        Me.LedLevelMeter2.Size = New System.Drawing.Size(11, 37)
        Me.LedLevelMeter2.TabIndex = 1
        Me.LedLevelMeter2.VerticalBar = True
        Me.LedLevelMeter2.Visible = False
        '
        'LedLevelMeter3
        '
        Me.LedLevelMeter3.Led1ColorOff = System.Drawing.Color.DodgerBlue
        Me.LedLevelMeter3.Led1ColorOn = System.Drawing.Color.LimeGreen
        Me.LedLevelMeter3.Led1Count = 8
        Me.LedLevelMeter3.Led2ColorOff = System.Drawing.Color.Olive
        Me.LedLevelMeter3.Led2ColorOn = System.Drawing.Color.Yellow
        Me.LedLevelMeter3.Led2Count = 6
        Me.LedLevelMeter3.Led3ColorOff = System.Drawing.Color.Maroon
        Me.LedLevelMeter3.Led3ColorOn = System.Drawing.Color.Red
        Me.LedLevelMeter3.Led3Count = 4
        Me.LedLevelMeter3.LedSize = New System.Drawing.Size(9, 1)
        Me.LedLevelMeter3.LedSpace = 1
        Me.LedLevelMeter3.Level = 0
        Me.LedLevelMeter3.LevelMax = 100
        Me.LedLevelMeter3.Location = New System.Drawing.Point(327, 34)
        Me.LedLevelMeter3.MeterScale = AudioLibrary.MeterScale.Linear
        Me.LedLevelMeter3.Name = "LedLevelMeter3"
        Me.LedLevelMeter3.PeakHold = True
        Me.LedLevelMeter3.Peakms = 1000
        Me.LedLevelMeter3.Size = New System.Drawing.Size(11, 37)
        Me.LedLevelMeter3.TabIndex = 1
        Me.LedLevelMeter3.VerticalBar = True
        Me.LedLevelMeter3.Visible = False
        '
        'LJMITEM
        '
        Me.LJMITEM.AutoSize = True
        Me.LJMITEM.BackColor = System.Drawing.Color.Transparent
        Me.LJMITEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LJMITEM.Location = New System.Drawing.Point(-1, 68)
        Me.LJMITEM.Name = "LJMITEM"
        Me.LJMITEM.Size = New System.Drawing.Size(10, 12)
        Me.LJMITEM.TabIndex = 71
        Me.LJMITEM.Text = "0"
        '
        'LINURUT
        '
        Me.LINURUT.AutoSize = True
        Me.LINURUT.Location = New System.Drawing.Point(-2, 41)
        Me.LINURUT.Name = "LINURUT"
        Me.LINURUT.Size = New System.Drawing.Size(13, 13)
        Me.LINURUT.TabIndex = 72
        Me.LINURUT.Text = "0"
        Me.LINURUT.Visible = False
        '
        'BTURUT
        '
        Me.BTURUT.BackColor = System.Drawing.Color.Transparent
        Me.BTURUT.BackgroundImage = My.Resources.Resources._loop
        Me.BTURUT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTURUT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTURUT.Location = New System.Drawing.Point(96, 39)
        Me.BTURUT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTURUT.Name = "BTURUT"
        Me.BTURUT.Size = New System.Drawing.Size(24, 24)
        Me.BTURUT.TabIndex = 44
        Me.BTURUT.TabStop = False
        '
        'BTULANGLAGU
        '
        Me.BTULANGLAGU.BackColor = System.Drawing.Color.Transparent
        Me.BTULANGLAGU.BackgroundImage = My.Resources.Resources.reload
        Me.BTULANGLAGU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTULANGLAGU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTULANGLAGU.Location = New System.Drawing.Point(144, 39)
        Me.BTULANGLAGU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTULANGLAGU.Name = "BTULANGLAGU"
        Me.BTULANGLAGU.Size = New System.Drawing.Size(24, 24)
        Me.BTULANGLAGU.TabIndex = 43
        Me.BTULANGLAGU.TabStop = False
        '
        'BTMINS
        '
        Me.BTMINS.BackColor = System.Drawing.Color.Transparent
        Me.BTMINS.BackgroundImage = My.Resources.Resources.subtract
        Me.BTMINS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTMINS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTMINS.Location = New System.Drawing.Point(228, 2)
        Me.BTMINS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTMINS.Name = "BTMINS"
        Me.BTMINS.Size = New System.Drawing.Size(24, 24)
        Me.BTMINS.TabIndex = 41
        Me.BTMINS.TabStop = False
        '
        'BTPLUS
        '
        Me.BTPLUS.BackColor = System.Drawing.Color.Transparent
        Me.BTPLUS.BackgroundImage = My.Resources.Resources.add
        Me.BTPLUS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTPLUS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTPLUS.Location = New System.Drawing.Point(180, 2)
        Me.BTPLUS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTPLUS.Name = "BTPLUS"
        Me.BTPLUS.Size = New System.Drawing.Size(24, 24)
        Me.BTPLUS.TabIndex = 40
        Me.BTPLUS.TabStop = False
        '
        'BTMUTE
        '
        Me.BTMUTE.BackColor = System.Drawing.Color.Transparent
        Me.BTMUTE.BackgroundImage = My.Resources.Resources.bstop
        Me.BTMUTE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTMUTE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTMUTE.Location = New System.Drawing.Point(204, 2)
        Me.BTMUTE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTMUTE.Name = "BTMUTE"
        Me.BTMUTE.Size = New System.Drawing.Size(24, 24)
        Me.BTMUTE.TabIndex = 39
        Me.BTMUTE.TabStop = False
        '
        'BTNext
        '
        Me.BTNext.BackColor = System.Drawing.Color.Transparent
        Me.BTNext.BackgroundImage = My.Resources.Resources._next
        Me.BTNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTNext.Location = New System.Drawing.Point(144, 2)
        Me.BTNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTNext.Name = "BTNext"
        Me.BTNext.Size = New System.Drawing.Size(24, 24)
        Me.BTNext.TabIndex = 38
        Me.BTNext.TabStop = False
        '
        'BTFile
        '
        Me.BTFile.BackColor = System.Drawing.Color.Transparent
        Me.BTFile.BackgroundImage = My.Resources.Resources.open
        Me.BTFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTFile.Location = New System.Drawing.Point(120, 2)
        Me.BTFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTFile.Name = "BTFile"
        Me.BTFile.Size = New System.Drawing.Size(24, 24)
        Me.BTFile.TabIndex = 37
        Me.BTFile.TabStop = False
        '
        'BTBack
        '
        Me.BTBack.BackColor = System.Drawing.Color.Transparent
        Me.BTBack.BackgroundImage = My.Resources.Resources.previous
        Me.BTBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTBack.Location = New System.Drawing.Point(96, 2)
        Me.BTBack.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTBack.Name = "BTBack"
        Me.BTBack.Size = New System.Drawing.Size(24, 24)
        Me.BTBack.TabIndex = 36
        Me.BTBack.TabStop = False
        '
        'BTPause
        '
        Me.BTPause.BackColor = System.Drawing.Color.Transparent
        Me.BTPause.BackgroundImage = My.Resources.Resources.forward
        Me.BTPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTPause.Location = New System.Drawing.Point(61, 2)
        Me.BTPause.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTPause.Name = "BTPause"
        Me.BTPause.Size = New System.Drawing.Size(24, 24)
        Me.BTPause.TabIndex = 35
        Me.BTPause.TabStop = False
        '
        'BTStop
        '
        Me.BTStop.BackColor = System.Drawing.Color.Transparent
        Me.BTStop.BackgroundImage = My.Resources.Resources._stop
        Me.BTStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTStop.Location = New System.Drawing.Point(37, 2)
        Me.BTStop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTStop.Name = "BTStop"
        Me.BTStop.Size = New System.Drawing.Size(24, 24)
        Me.BTStop.TabIndex = 34
        Me.BTStop.TabStop = False
        '
        'BTPlay
        '
        Me.BTPlay.BackColor = System.Drawing.Color.Transparent
        Me.BTPlay.BackgroundImage = My.Resources.Resources.play
        Me.BTPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTPlay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTPlay.Location = New System.Drawing.Point(13, 2)
        Me.BTPlay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BTPlay.Name = "BTPlay"
        Me.BTPlay.Size = New System.Drawing.Size(24, 24)
        Me.BTPlay.TabIndex = 33
        Me.BTPlay.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(266, -3)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'Nfi
        '
        Me.Nfi.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Nfi.BalloonTipText = "galviZo Mp3 Player in Here..."
        Me.Nfi.BalloonTipTitle = "Message :)"
        Me.Nfi.ContextMenuStrip = Me.Cfi
        Me.Nfi.Text = "galviZo Mp3 Player !!"
        Me.Nfi.Visible = True
        '
        'Cfi
        '
        Me.Cfi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Opennfi, Me.ToolStripSeparator6, Me.Pausenfi, Me.Mutenfi, Me.ToolStripSeparator7, Me.Helpnfi, Me.ToolStripSeparator8, Me.Exitnfi})
        Me.Cfi.Name = "Cfi"
        Me.Cfi.Size = New System.Drawing.Size(159, 132)
        '
        'Opennfi
        '
        Me.Opennfi.Image = My.Resources.Resources.upload
        Me.Opennfi.Name = "Opennfi"
        Me.Opennfi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Opennfi.Size = New System.Drawing.Size(158, 22)
        Me.Opennfi.Text = "Open"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(155, 6)
        '
        'Pausenfi
        '
        Me.Pausenfi.Image = My.Resources.Resources.pause_16
        Me.Pausenfi.Name = "Pausenfi"
        Me.Pausenfi.Size = New System.Drawing.Size(158, 22)
        Me.Pausenfi.Text = "Pause / Play"
        '
        'Mutenfi
        '
        Me.Mutenfi.Image = My.Resources.Resources.volume_low
        Me.Mutenfi.Name = "Mutenfi"
        Me.Mutenfi.Size = New System.Drawing.Size(158, 22)
        Me.Mutenfi.Text = "Mute / Unmute"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(155, 6)
        '
        'Helpnfi
        '
        Me.Helpnfi.Image = My.Resources.Resources.tools
        Me.Helpnfi.Name = "Helpnfi"
        Me.Helpnfi.Size = New System.Drawing.Size(158, 22)
        Me.Helpnfi.Text = "Help and About"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(155, 6)
        '
        'Exitnfi
        '
        Me.Exitnfi.Image = My.Resources.Resources.close
        Me.Exitnfi.Name = "Exitnfi"
        Me.Exitnfi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.Exitnfi.Size = New System.Drawing.Size(158, 22)
        Me.Exitnfi.Text = "E&xit"
        '
        'galviZo
        '
        Me.galviZo.HostForm = Me
        Me.galviZo.License = CType(resources.GetObject("galviZo.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.galviZo.LoadVisualStyle(Nothing, "AlienBREED b2 (Normal).vssf")
        '
        'CZWARNA
        '
        Me.CZWARNA.BackColor = System.Drawing.Color.White
        Me.CZWARNA.ContextMenuStrip = Me.Contextcombo
        Me.CZWARNA.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "COMBOTXT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CZWARNA.Enabled = False
        Me.CZWARNA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CZWARNA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CZWARNA.ForeColor = System.Drawing.Color.Black
        Me.CZWARNA.FormattingEnabled = True
        Me.CZWARNA.Location = New System.Drawing.Point(242, 450)
        Me.CZWARNA.Margin = New System.Windows.Forms.Padding(0)
        Me.CZWARNA.Name = "CZWARNA"
        Me.CZWARNA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CZWARNA.Size = New System.Drawing.Size(134, 21)
        Me.CZWARNA.TabIndex = 50
        Me.CZWARNA.Text = My.MySettings.Default.COMBOTXT
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 388)
        Me.AxWindowsMediaPlayer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(10, 10)
        Me.AxWindowsMediaPlayer1.TabIndex = 47
        '
        'PlayeriNaVB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(376, 471)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.LBLJam)
        Me.Controls.Add(Me.LINURUT)
        Me.Controls.Add(Me.LJMITEM)
        Me.Controls.Add(Me.TrackbarVolumeku)
        Me.Controls.Add(Me.LISTCARI)
        Me.Controls.Add(Me.PlayList)
        Me.Controls.Add(Me.LBLPOSISI)
        Me.Controls.Add(Me.LBLDURASI)
        Me.Controls.Add(Me.TCARI)
        Me.Controls.Add(Me.PCURRENTPOSISI)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.LURUT)
        Me.Controls.Add(Me.BTURUT)
        Me.Controls.Add(Me.BTULANGLAGU)
        Me.Controls.Add(Me.BTMINS)
        Me.Controls.Add(Me.BTPLUS)
        Me.Controls.Add(Me.BTMUTE)
        Me.Controls.Add(Me.BTNext)
        Me.Controls.Add(Me.BTFile)
        Me.Controls.Add(Me.BTBack)
        Me.Controls.Add(Me.BTPause)
        Me.Controls.Add(Me.BTStop)
        Me.Controls.Add(Me.BTPlay)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CZWARNA)
        Me.Controls.Add(Me.LedLevelMeter3)
        Me.Controls.Add(Me.LedLevelMeter2)
        Me.Controls.Add(Me.LedLevelMeter1)
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "PlayeriNaVB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "galviZo Mp3 Player "
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Contextcombo.ResumeLayout(False)
        CType(Me.TrackbarVolumeku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTURUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTULANGLAGU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTMINS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTPLUS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTMUTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cfi.ResumeLayout(False)
        CType(Me.galviZo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LURUT As System.Windows.Forms.Label
    Friend WithEvents BTURUT As System.Windows.Forms.PictureBox
    Friend WithEvents BTULANGLAGU As System.Windows.Forms.PictureBox
    Friend WithEvents BTMINS As System.Windows.Forms.PictureBox
    Friend WithEvents BTPLUS As System.Windows.Forms.PictureBox
    Friend WithEvents BTMUTE As System.Windows.Forms.PictureBox
    Friend WithEvents BTNext As System.Windows.Forms.PictureBox
    Friend WithEvents BTFile As System.Windows.Forms.PictureBox
    Friend WithEvents BTBack As System.Windows.Forms.PictureBox
    Friend WithEvents BTPause As System.Windows.Forms.PictureBox
    Friend WithEvents BTStop As System.Windows.Forms.PictureBox
    Friend WithEvents BTPlay As System.Windows.Forms.PictureBox
    Friend WithEvents LBLJam As System.Windows.Forms.Label
    Friend WithEvents import As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TambahLaguToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HapusLaguToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Striphapusemua As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TambahToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KurangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UlangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaguToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MainkanDariInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaktuSeek As System.Windows.Forms.Timer
    Friend WithEvents PCURRENTPOSISI As System.Windows.Forms.ProgressBar
    Friend WithEvents LBLPOSISI As System.Windows.Forms.Label
    Friend WithEvents LBLDURASI As System.Windows.Forms.Label
    Friend WithEvents TCARI As System.Windows.Forms.TextBox
    Friend WithEvents LISTCARI As System.Windows.Forms.ListBox
    Friend WithEvents TrackbarVolumeku As System.Windows.Forms.TrackBar
    Friend WithEvents PlayList As System.Windows.Forms.ListBox
    Friend WithEvents Contextcombo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents WhatIsThisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFolderStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBdialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LedLevelMeter1 As AudioLibrary.LEDLevelMeter
    Friend WithEvents LedLevelMeter2 As AudioLibrary.LEDLevelMeter
    Friend WithEvents LedLevelMeter3 As AudioLibrary.LEDLevelMeter
    Friend WithEvents LJMITEM As System.Windows.Forms.Label
    Friend WithEvents LINURUT As System.Windows.Forms.Label
    Public WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Nfi As System.Windows.Forms.NotifyIcon
    Friend WithEvents Cfi As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Exitnfi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitandOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pausenfi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mutenfi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opennfi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Helpnfi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents galviZo As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents CZWARNA As System.Windows.Forms.ComboBox

End Class
