Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ComboStreamBox = New System.Windows.Forms.ComboBox
        Me.ButtonStop = New System.Windows.Forms.Button
        Me.NotifyIconMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStripTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StationGuideContextItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PresetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ControlsContextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.StopControlsContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MuteControlsContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowWindowContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitContextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBoxRecentSirens = New System.Windows.Forms.ToolStripComboBox
        Me.LabelComboOverLay = New System.Windows.Forms.Label
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AccountMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FeaturesMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SongAlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StationGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowSongArchiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdvancedMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PresetsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StationInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowCurrentSongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArtistInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportSiNetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AmazonItemToolStripTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabelHold = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabelUpdate = New System.Windows.Forms.ToolStripStatusLabel
        Me.RecentSirensComboBoxMenuItem = New System.Windows.Forms.ToolStripComboBox
        Me.LabelSongArtist = New System.Windows.Forms.Label
        Me.SongAlertContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddArtistSirenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddTitleOnlySirenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddArtistTitleSirenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddStationArtistSirenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddStationArtistTitleSirenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddStationTitleSirenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelSongTitle = New System.Windows.Forms.Label
        Me.TrackBarVolume = New System.Windows.Forms.TrackBar
        Me.ToolTipStation = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBoxAlbumArt = New System.Windows.Forms.PictureBox
        Me.PictureBoxPrvStation = New System.Windows.Forms.PictureBox
        Me.LinkLabelBuy = New System.Windows.Forms.LinkLabel
        Me.LinkLabelBuyMP3 = New System.Windows.Forms.LinkLabel
        Me.JabberClient1 = New jabber.client.JabberClient(Me.components)
        Me.UpdateCheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxStationInfo = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.LabelNoArt = New System.Windows.Forms.Label
        Me.ButtonMute = New System.Windows.Forms.Button
        Me.PanelDrag = New System.Windows.Forms.Panel
        Me.PictureBoxDown = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.ListBoxTracks = New System.Windows.Forms.ListBox
        Me.LabelReleaseDate = New System.Windows.Forms.Label
        Me.PanelBadBadBadFixMeASAP = New System.Windows.Forms.Panel
        Me.PictureBoxScrollDown = New System.Windows.Forms.PictureBox
        Me.PictureBoxScrollUp = New System.Windows.Forms.PictureBox
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.StreamImage = New System.Windows.Forms.PictureBox
        Me.PanelMainControls = New System.Windows.Forms.Panel
        Me.LabelBitrate = New System.Windows.Forms.Label
        Me.PanelSongData = New System.Windows.Forms.Panel
        Me.PanelStationInfo = New System.Windows.Forms.Panel
        Me.ToolTipForAlbumData = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStripTray.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SongAlertContextMenuStrip.SuspendLayout()
        CType(Me.TrackBarVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrvStation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDrag.SuspendLayout()
        CType(Me.PictureBoxDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelBadBadBadFixMeASAP.SuspendLayout()
        CType(Me.PictureBoxScrollDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxScrollUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreamImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMainControls.SuspendLayout()
        Me.PanelSongData.SuspendLayout()
        Me.PanelStationInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboStreamBox
        '
        Me.ComboStreamBox.BackColor = System.Drawing.Color.White
        Me.ComboStreamBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboStreamBox.Enabled = False
        Me.ComboStreamBox.Location = New System.Drawing.Point(3, 3)
        Me.ComboStreamBox.Name = "ComboStreamBox"
        Me.ComboStreamBox.Size = New System.Drawing.Size(154, 21)
        Me.ComboStreamBox.Sorted = True
        Me.ComboStreamBox.TabIndex = 0
        '
        'ButtonStop
        '
        Me.ButtonStop.BackColor = My.MySettings.Default.ButtonBackColor
        Me.ButtonStop.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "ButtonBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ButtonStop.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "ButtonForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.FlatAppearance.BorderSize = 0
        Me.ButtonStop.ForeColor = My.MySettings.Default.ButtonForeColor
        Me.ButtonStop.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonStop.Location = New System.Drawing.Point(3, 31)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(38, 23)
        Me.ButtonStop.TabIndex = 2
        Me.ButtonStop.Text = "Stop"
        Me.ButtonStop.UseVisualStyleBackColor = False
        '
        'NotifyIconMain
        '
        Me.NotifyIconMain.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIconMain.BalloonTipTitle = "- SiNet Siren Alert -"
        Me.NotifyIconMain.ContextMenuStrip = Me.ContextMenuStripTray
        Me.NotifyIconMain.Icon = CType(resources.GetObject("NotifyIconMain.Icon"), System.Drawing.Icon)
        Me.NotifyIconMain.Text = "SiNet"
        Me.NotifyIconMain.Visible = True
        '
        'ContextMenuStripTray
        '
        Me.ContextMenuStripTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StationGuideContextItem, Me.PresetsToolStripMenuItem, Me.ControlsContextMenu, Me.ShowWindowContextMenuItem, Me.AboutContextMenuItem, Me.SettingsContextMenuItem, Me.ExitContextMenuItem})
        Me.ContextMenuStripTray.Name = "ContextMenuStripTray"
        Me.ContextMenuStripTray.Size = New System.Drawing.Size(153, 158)
        '
        'StationGuideContextItem
        '
        Me.StationGuideContextItem.Image = My.Resources.Resources.window16
        Me.StationGuideContextItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.StationGuideContextItem.Name = "StationGuideContextItem"
        Me.StationGuideContextItem.Size = New System.Drawing.Size(152, 22)
        Me.StationGuideContextItem.Text = "Station Guide"
        '
        'PresetsToolStripMenuItem
        '
        Me.PresetsToolStripMenuItem.Image = My.Resources.Resources.fav16
        Me.PresetsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PresetsToolStripMenuItem.Name = "PresetsToolStripMenuItem"
        Me.PresetsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PresetsToolStripMenuItem.Text = "Presets"
        '
        'ControlsContextMenu
        '
        Me.ControlsContextMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StopControlsContextMenuItem, Me.MuteControlsContextMenuItem})
        Me.ControlsContextMenu.Image = My.Resources.Resources.app16
        Me.ControlsContextMenu.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ControlsContextMenu.Name = "ControlsContextMenu"
        Me.ControlsContextMenu.Size = New System.Drawing.Size(152, 22)
        Me.ControlsContextMenu.Text = "Controls"
        '
        'StopControlsContextMenuItem
        '
        Me.StopControlsContextMenuItem.Enabled = False
        Me.StopControlsContextMenuItem.Image = My.Resources.Resources.stop16
        Me.StopControlsContextMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.StopControlsContextMenuItem.Name = "StopControlsContextMenuItem"
        Me.StopControlsContextMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.StopControlsContextMenuItem.Text = "Stop"
        '
        'MuteControlsContextMenuItem
        '
        Me.MuteControlsContextMenuItem.Enabled = False
        Me.MuteControlsContextMenuItem.Image = My.Resources.Resources.music16
        Me.MuteControlsContextMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.MuteControlsContextMenuItem.Name = "MuteControlsContextMenuItem"
        Me.MuteControlsContextMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.MuteControlsContextMenuItem.Text = "Mute"
        '
        'ShowWindowContextMenuItem
        '
        Me.ShowWindowContextMenuItem.Image = My.Resources.Resources.window16
        Me.ShowWindowContextMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ShowWindowContextMenuItem.Name = "ShowWindowContextMenuItem"
        Me.ShowWindowContextMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ShowWindowContextMenuItem.Text = "Show Window"
        '
        'AboutContextMenuItem
        '
        Me.AboutContextMenuItem.Image = My.Resources.Resources.infoabout16
        Me.AboutContextMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AboutContextMenuItem.Name = "AboutContextMenuItem"
        Me.AboutContextMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutContextMenuItem.Text = "About/Credits"
        '
        'SettingsContextMenuItem
        '
        Me.SettingsContextMenuItem.Image = My.Resources.Resources.configure16
        Me.SettingsContextMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SettingsContextMenuItem.Name = "SettingsContextMenuItem"
        Me.SettingsContextMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SettingsContextMenuItem.Text = "Settings..."
        '
        'ExitContextMenuItem
        '
        Me.ExitContextMenuItem.Image = My.Resources.Resources.delete16
        Me.ExitContextMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ExitContextMenuItem.Name = "ExitContextMenuItem"
        Me.ExitContextMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitContextMenuItem.Text = "Exit..."
        '
        'ToolStripComboBoxRecentSirens
        '
        Me.ToolStripComboBoxRecentSirens.AutoToolTip = True
        Me.ToolStripComboBoxRecentSirens.DropDownHeight = 150
        Me.ToolStripComboBoxRecentSirens.DropDownWidth = 350
        Me.ToolStripComboBoxRecentSirens.Enabled = False
        Me.ToolStripComboBoxRecentSirens.IntegralHeight = False
        Me.ToolStripComboBoxRecentSirens.Margin = New System.Windows.Forms.Padding(1)
        Me.ToolStripComboBoxRecentSirens.MaxDropDownItems = 10
        Me.ToolStripComboBoxRecentSirens.Name = "ToolStripComboBoxRecentSirens"
        Me.ToolStripComboBoxRecentSirens.Size = New System.Drawing.Size(120, 21)
        Me.ToolStripComboBoxRecentSirens.Text = "Recent Sirens"
        Me.ToolStripComboBoxRecentSirens.ToolTipText = "Recent Sirens"
        '
        'LabelComboOverLay
        '
        Me.LabelComboOverLay.AutoSize = True
        Me.LabelComboOverLay.BackColor = System.Drawing.Color.White
        Me.LabelComboOverLay.ForeColor = System.Drawing.Color.Gray
        Me.LabelComboOverLay.Location = New System.Drawing.Point(25, 7)
        Me.LabelComboOverLay.Name = "LabelComboOverLay"
        Me.LabelComboOverLay.Size = New System.Drawing.Size(89, 13)
        Me.LabelComboOverLay.TabIndex = 18
        Me.LabelComboOverLay.Text = "Select a stream..."
        Me.LabelComboOverLay.Visible = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(36, 486)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(252, 45)
        Me.AxWindowsMediaPlayer1.TabIndex = 20
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ForeColor = My.MySettings.Default.MainForeColor
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccountMenuItem, Me.FeaturesMenuItem, Me.PresetsMenuItem, Me.ViewToolStripMenuItem, Me.HelpStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(1, 1)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(258, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AccountMenuItem
        '
        Me.AccountMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.AccountMenuItem.Name = "AccountMenuItem"
        Me.AccountMenuItem.Size = New System.Drawing.Size(58, 24)
        Me.AccountMenuItem.Text = "Account"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Image = My.Resources.Resources.key16
        Me.LoginToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.LoginToolStripMenuItem.Text = "Sirius Login"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = My.Resources.Resources.configure16
        Me.SettingsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.close16
        Me.ExitToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ExitToolStripMenuItem.Text = "Exit..."
        '
        'FeaturesMenuItem
        '
        Me.FeaturesMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SongAlertsToolStripMenuItem, Me.StationGuideToolStripMenuItem, Me.ShowSongArchiveToolStripMenuItem, Me.AdvancedMenuItem})
        Me.FeaturesMenuItem.Name = "FeaturesMenuItem"
        Me.FeaturesMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.FeaturesMenuItem.Text = "Features"
        '
        'SongAlertsToolStripMenuItem
        '
        Me.SongAlertsToolStripMenuItem.Image = My.Resources.Resources.fav16
        Me.SongAlertsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SongAlertsToolStripMenuItem.Name = "SongAlertsToolStripMenuItem"
        Me.SongAlertsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SongAlertsToolStripMenuItem.Text = "Song Alerts..."
        '
        'StationGuideToolStripMenuItem
        '
        Me.StationGuideToolStripMenuItem.Image = My.Resources.Resources.window16
        Me.StationGuideToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.StationGuideToolStripMenuItem.Name = "StationGuideToolStripMenuItem"
        Me.StationGuideToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.StationGuideToolStripMenuItem.Text = "Station Guide"
        '
        'ShowSongArchiveToolStripMenuItem
        '
        Me.ShowSongArchiveToolStripMenuItem.Enabled = False
        Me.ShowSongArchiveToolStripMenuItem.Image = My.Resources.Resources.stats16
        Me.ShowSongArchiveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ShowSongArchiveToolStripMenuItem.Name = "ShowSongArchiveToolStripMenuItem"
        Me.ShowSongArchiveToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ShowSongArchiveToolStripMenuItem.Text = "Song Archive..."
        '
        'AdvancedMenuItem
        '
        Me.AdvancedMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowLogToolStripMenuItem, Me.ShowBrowserToolStripMenuItem})
        Me.AdvancedMenuItem.Image = My.Resources.Resources.hd16
        Me.AdvancedMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdvancedMenuItem.Name = "AdvancedMenuItem"
        Me.AdvancedMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AdvancedMenuItem.Text = "Advanced"
        '
        'ShowLogToolStripMenuItem
        '
        Me.ShowLogToolStripMenuItem.CheckOnClick = True
        Me.ShowLogToolStripMenuItem.Image = My.Resources.Resources.database16
        Me.ShowLogToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ShowLogToolStripMenuItem.Name = "ShowLogToolStripMenuItem"
        Me.ShowLogToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ShowLogToolStripMenuItem.Text = "Show Log"
        '
        'ShowBrowserToolStripMenuItem
        '
        Me.ShowBrowserToolStripMenuItem.CheckOnClick = True
        Me.ShowBrowserToolStripMenuItem.Image = My.Resources.Resources.weblocked16
        Me.ShowBrowserToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ShowBrowserToolStripMenuItem.Name = "ShowBrowserToolStripMenuItem"
        Me.ShowBrowserToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ShowBrowserToolStripMenuItem.Text = "Show Browser"
        '
        'PresetsMenuItem
        '
        Me.PresetsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddEditToolStripMenuItem})
        Me.PresetsMenuItem.Name = "PresetsMenuItem"
        Me.PresetsMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.PresetsMenuItem.Text = "Presets"
        '
        'AddEditToolStripMenuItem
        '
        Me.AddEditToolStripMenuItem.Image = My.Resources.Resources.configure16
        Me.AddEditToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddEditToolStripMenuItem.Name = "AddEditToolStripMenuItem"
        Me.AddEditToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AddEditToolStripMenuItem.Text = "Add/Edit..."
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StationInfoToolStripMenuItem, Me.ShowCurrentSongToolStripMenuItem, Me.ArtistInfoToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 24)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'StationInfoToolStripMenuItem
        '
        Me.StationInfoToolStripMenuItem.Image = My.Resources.Resources.infoabout16
        Me.StationInfoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.StationInfoToolStripMenuItem.Name = "StationInfoToolStripMenuItem"
        Me.StationInfoToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.StationInfoToolStripMenuItem.Text = "Station Info"
        '
        'ShowCurrentSongToolStripMenuItem
        '
        Me.ShowCurrentSongToolStripMenuItem.Image = My.Resources.Resources.infoabout16
        Me.ShowCurrentSongToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ShowCurrentSongToolStripMenuItem.Name = "ShowCurrentSongToolStripMenuItem"
        Me.ShowCurrentSongToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ShowCurrentSongToolStripMenuItem.Text = "Current Song"
        '
        'ArtistInfoToolStripMenuItem
        '
        Me.ArtistInfoToolStripMenuItem.Image = My.Resources.Resources.infoabout16
        Me.ArtistInfoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.ArtistInfoToolStripMenuItem.Name = "ArtistInfoToolStripMenuItem"
        Me.ArtistInfoToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ArtistInfoToolStripMenuItem.Text = "Artist Album Info"
        '
        'HelpStripMenuItem
        '
        Me.HelpStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.WebsiteToolStripMenuItem, Me.SupportSiNetToolStripMenuItem})
        Me.HelpStripMenuItem.Name = "HelpStripMenuItem"
        Me.HelpStripMenuItem.Size = New System.Drawing.Size(40, 24)
        Me.HelpStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.infoabout16
        Me.AboutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About/Credits"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Image = My.Resources.Resources.web16
        Me.WebsiteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.WebsiteToolStripMenuItem.Text = "SiNet Website"
        '
        'SupportSiNetToolStripMenuItem
        '
        Me.SupportSiNetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AmazonItemToolStripTextBox})
        Me.SupportSiNetToolStripMenuItem.Image = My.Resources.Resources.app16
        Me.SupportSiNetToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SupportSiNetToolStripMenuItem.Name = "SupportSiNetToolStripMenuItem"
        Me.SupportSiNetToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SupportSiNetToolStripMenuItem.Text = "Support SiNet"
        '
        'AmazonItemToolStripTextBox
        '
        Me.AmazonItemToolStripTextBox.Name = "AmazonItemToolStripTextBox"
        Me.AmazonItemToolStripTextBox.Size = New System.Drawing.Size(100, 21)
        Me.AmazonItemToolStripTextBox.Text = "Amazon ID"
        Me.AmazonItemToolStripTextBox.ToolTipText = "Enter amazon item number and press enter."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.ForeColor = My.MySettings.Default.MainForeColor
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabelHold, Me.ToolStripComboBoxRecentSirens, Me.ToolStripStatusLabelUpdate})
        Me.StatusStrip1.Location = New System.Drawing.Point(2, 395)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(353, 23)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 27
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.ForeColor = My.MySettings.Default.MainForeColor
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(25, 18)
        Me.ToolStripStatusLabel1.Text = "Idle"
        '
        'ToolStripStatusLabelHold
        '
        Me.ToolStripStatusLabelHold.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabelHold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripStatusLabelHold.Name = "ToolStripStatusLabelHold"
        Me.ToolStripStatusLabelHold.Size = New System.Drawing.Size(191, 18)
        Me.ToolStripStatusLabelHold.Spring = True
        '
        'ToolStripStatusLabelUpdate
        '
        Me.ToolStripStatusLabelUpdate.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabelUpdate.IsLink = True
        Me.ToolStripStatusLabelUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.ToolStripStatusLabelUpdate.Name = "ToolStripStatusLabelUpdate"
        Me.ToolStripStatusLabelUpdate.Size = New System.Drawing.Size(92, 18)
        Me.ToolStripStatusLabelUpdate.Text = "Update Available!"
        Me.ToolStripStatusLabelUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabelUpdate.Visible = False
        '
        'RecentSirensComboBoxMenuItem
        '
        Me.RecentSirensComboBoxMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.RecentSirensComboBoxMenuItem.AutoSize = False
        Me.RecentSirensComboBoxMenuItem.AutoToolTip = True
        Me.RecentSirensComboBoxMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.RecentSirensComboBoxMenuItem.DropDownWidth = 375
        Me.RecentSirensComboBoxMenuItem.Enabled = False
        Me.RecentSirensComboBoxMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RecentSirensComboBoxMenuItem.Margin = New System.Windows.Forms.Padding(1)
        Me.RecentSirensComboBoxMenuItem.MaxDropDownItems = 10
        Me.RecentSirensComboBoxMenuItem.Name = "RecentSirensComboBoxMenuItem"
        Me.RecentSirensComboBoxMenuItem.Size = New System.Drawing.Size(121, 21)
        Me.RecentSirensComboBoxMenuItem.Text = "Recent Sirens"
        '
        'LabelSongArtist
        '
        Me.LabelSongArtist.AutoSize = True
        Me.LabelSongArtist.BackColor = System.Drawing.Color.Transparent
        Me.LabelSongArtist.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainSongInfoColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelSongArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSongArtist.ForeColor = My.MySettings.Default.MainSongInfoColor
        Me.LabelSongArtist.Location = New System.Drawing.Point(1, 2)
        Me.LabelSongArtist.MaximumSize = New System.Drawing.Size(340, 20)
        Me.LabelSongArtist.MinimumSize = New System.Drawing.Size(340, 20)
        Me.LabelSongArtist.Name = "LabelSongArtist"
        Me.LabelSongArtist.Size = New System.Drawing.Size(340, 20)
        Me.LabelSongArtist.TabIndex = 29
        Me.LabelSongArtist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipStation.SetToolTip(Me.LabelSongArtist, "Right-Click for Siren Options")
        '
        'SongAlertContextMenuStrip
        '
        Me.SongAlertContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddArtistSirenMenuItem, Me.AddTitleOnlySirenMenuItem, Me.AddArtistTitleSirenMenuItem, Me.AddStationArtistSirenMenuItem, Me.AddStationArtistTitleSirenMenuItem, Me.AddStationTitleSirenMenuItem})
        Me.SongAlertContextMenuStrip.Name = "SongAlertContextMenuStrip"
        Me.SongAlertContextMenuStrip.Size = New System.Drawing.Size(235, 136)
        '
        'AddArtistSirenMenuItem
        '
        Me.AddArtistSirenMenuItem.Image = CType(resources.GetObject("AddArtistSirenMenuItem.Image"), System.Drawing.Image)
        Me.AddArtistSirenMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddArtistSirenMenuItem.Name = "AddArtistSirenMenuItem"
        Me.AddArtistSirenMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AddArtistSirenMenuItem.Text = "Add Artist Only Siren..."
        '
        'AddTitleOnlySirenMenuItem
        '
        Me.AddTitleOnlySirenMenuItem.Image = CType(resources.GetObject("AddTitleOnlySirenMenuItem.Image"), System.Drawing.Image)
        Me.AddTitleOnlySirenMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddTitleOnlySirenMenuItem.Name = "AddTitleOnlySirenMenuItem"
        Me.AddTitleOnlySirenMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AddTitleOnlySirenMenuItem.Text = "Add Title Only Siren..."
        '
        'AddArtistTitleSirenMenuItem
        '
        Me.AddArtistTitleSirenMenuItem.Image = CType(resources.GetObject("AddArtistTitleSirenMenuItem.Image"), System.Drawing.Image)
        Me.AddArtistTitleSirenMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddArtistTitleSirenMenuItem.Name = "AddArtistTitleSirenMenuItem"
        Me.AddArtistTitleSirenMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AddArtistTitleSirenMenuItem.Text = "Add Artist/Title Siren..."
        '
        'AddStationArtistSirenMenuItem
        '
        Me.AddStationArtistSirenMenuItem.Image = CType(resources.GetObject("AddStationArtistSirenMenuItem.Image"), System.Drawing.Image)
        Me.AddStationArtistSirenMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddStationArtistSirenMenuItem.Name = "AddStationArtistSirenMenuItem"
        Me.AddStationArtistSirenMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AddStationArtistSirenMenuItem.Text = "Add Station/Artist Siren..."
        '
        'AddStationArtistTitleSirenMenuItem
        '
        Me.AddStationArtistTitleSirenMenuItem.Image = CType(resources.GetObject("AddStationArtistTitleSirenMenuItem.Image"), System.Drawing.Image)
        Me.AddStationArtistTitleSirenMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddStationArtistTitleSirenMenuItem.Name = "AddStationArtistTitleSirenMenuItem"
        Me.AddStationArtistTitleSirenMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AddStationArtistTitleSirenMenuItem.Text = "Add Station/Artist/Title Siren..."
        '
        'AddStationTitleSirenMenuItem
        '
        Me.AddStationTitleSirenMenuItem.Image = CType(resources.GetObject("AddStationTitleSirenMenuItem.Image"), System.Drawing.Image)
        Me.AddStationTitleSirenMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AddStationTitleSirenMenuItem.Name = "AddStationTitleSirenMenuItem"
        Me.AddStationTitleSirenMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AddStationTitleSirenMenuItem.Text = "Add Station/Title Siren..."
        '
        'LabelSongTitle
        '
        Me.LabelSongTitle.AutoSize = True
        Me.LabelSongTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelSongTitle.ContextMenuStrip = Me.SongAlertContextMenuStrip
        Me.LabelSongTitle.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainSongInfoColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LabelSongTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSongTitle.ForeColor = My.MySettings.Default.MainSongInfoColor
        Me.LabelSongTitle.Location = New System.Drawing.Point(1, 22)
        Me.LabelSongTitle.MaximumSize = New System.Drawing.Size(340, 20)
        Me.LabelSongTitle.MinimumSize = New System.Drawing.Size(340, 20)
        Me.LabelSongTitle.Name = "LabelSongTitle"
        Me.LabelSongTitle.Size = New System.Drawing.Size(340, 20)
        Me.LabelSongTitle.TabIndex = 35
        Me.LabelSongTitle.Text = "Select a Stream..."
        Me.LabelSongTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarVolume
        '
        Me.TrackBarVolume.BackColor = My.MySettings.Default.FormBackColor
        Me.TrackBarVolume.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "FormBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TrackBarVolume.Enabled = False
        Me.TrackBarVolume.Location = New System.Drawing.Point(98, 31)
        Me.TrackBarVolume.Maximum = 100
        Me.TrackBarVolume.Name = "TrackBarVolume"
        Me.TrackBarVolume.Size = New System.Drawing.Size(61, 42)
        Me.TrackBarVolume.SmallChange = 2
        Me.TrackBarVolume.TabIndex = 37
        Me.TrackBarVolume.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBarVolume.Value = 75
        '
        'PictureBoxAlbumArt
        '
        Me.PictureBoxAlbumArt.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBoxAlbumArt.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAlbumArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxAlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAlbumArt.InitialImage = Nothing
        Me.PictureBoxAlbumArt.Location = New System.Drawing.Point(183, 25)
        Me.PictureBoxAlbumArt.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxAlbumArt.Name = "PictureBoxAlbumArt"
        Me.PictureBoxAlbumArt.Size = New System.Drawing.Size(160, 160)
        Me.PictureBoxAlbumArt.TabIndex = 40
        Me.PictureBoxAlbumArt.TabStop = False
        Me.ToolTipStation.SetToolTip(Me.PictureBoxAlbumArt, "Click here to buy this album!")
        Me.PictureBoxAlbumArt.Visible = False
        '
        'PictureBoxPrvStation
        '
        Me.PictureBoxPrvStation.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxPrvStation.Image = My.Resources.Resources.undo16
        Me.PictureBoxPrvStation.Location = New System.Drawing.Point(159, 5)
        Me.PictureBoxPrvStation.Name = "PictureBoxPrvStation"
        Me.PictureBoxPrvStation.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxPrvStation.TabIndex = 44
        Me.PictureBoxPrvStation.TabStop = False
        Me.ToolTipStation.SetToolTip(Me.PictureBoxPrvStation, "Back to previous station")
        Me.PictureBoxPrvStation.Visible = False
        '
        'LinkLabelBuy
        '
        Me.LinkLabelBuy.AutoEllipsis = True
        Me.LinkLabelBuy.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.SetColumnSpan(Me.LinkLabelBuy, 2)
        Me.LinkLabelBuy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabelBuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelBuy.LinkArea = New System.Windows.Forms.LinkArea(0, 340)
        Me.LinkLabelBuy.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.LinkLabelBuy.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabelBuy.Margin = New System.Windows.Forms.Padding(0)
        Me.LinkLabelBuy.Name = "LinkLabelBuy"
        Me.LinkLabelBuy.Size = New System.Drawing.Size(340, 20)
        Me.LinkLabelBuy.TabIndex = 51
        Me.LinkLabelBuy.TabStop = True
        Me.LinkLabelBuy.Text = "ALBUM DATA"
        Me.LinkLabelBuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipStation.SetToolTip(Me.LinkLabelBuy, "Click here to buy this album!")
        Me.LinkLabelBuy.UseCompatibleTextRendering = True
        Me.LinkLabelBuy.Visible = False
        '
        'LinkLabelBuyMP3
        '
        Me.LinkLabelBuyMP3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelBuyMP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelBuyMP3.Location = New System.Drawing.Point(186, 190)
        Me.LinkLabelBuyMP3.Name = "LinkLabelBuyMP3"
        Me.LinkLabelBuyMP3.Size = New System.Drawing.Size(154, 18)
        Me.LinkLabelBuyMP3.TabIndex = 54
        Me.LinkLabelBuyMP3.TabStop = True
        Me.LinkLabelBuyMP3.Text = "Buy MP3 for $x.xx!!"
        Me.LinkLabelBuyMP3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipStation.SetToolTip(Me.LinkLabelBuyMP3, "Click here to buy this MP3!")
        Me.LinkLabelBuyMP3.Visible = False
        '
        'JabberClient1
        '
        Me.JabberClient1.AutoLogin = False
        Me.JabberClient1.AutoReconnect = 30.0!
        Me.JabberClient1.AutoStartCompression = True
        Me.JabberClient1.AutoStartTLS = True
        Me.JabberClient1.InvokeControl = Me
        Me.JabberClient1.KeepAlive = 30.0!
        Me.JabberClient1.LocalCertificate = Nothing
        Me.JabberClient1.Password = Nothing
        Me.JabberClient1.Priority = 1
        Me.JabberClient1.Resource = "SiNet"
        Me.JabberClient1.Server = "chat-server.example"
        Me.JabberClient1.User = Nothing
        '
        'UpdateCheckTimer
        '
        Me.UpdateCheckTimer.Enabled = True
        Me.UpdateCheckTimer.Interval = 86400000
        '
        'TextBoxStationInfo
        '
        Me.TextBoxStationInfo.BackColor = System.Drawing.Color.Transparent
        Me.TextBoxStationInfo.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxStationInfo.ForeColor = My.MySettings.Default.MainForeColor
        Me.TextBoxStationInfo.Location = New System.Drawing.Point(140, 2)
        Me.TextBoxStationInfo.Name = "TextBoxStationInfo"
        Me.TextBoxStationInfo.Size = New System.Drawing.Size(185, 48)
        Me.TextBoxStationInfo.TabIndex = 38
        Me.TextBoxStationInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = My.MySettings.Default.ButtonBackColor
        Me.Button1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "ButtonForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "ButtonBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button1.ForeColor = My.MySettings.Default.ButtonForeColor
        Me.Button1.Location = New System.Drawing.Point(80, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = "Alt Main"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'LabelNoArt
        '
        Me.LabelNoArt.BackColor = System.Drawing.Color.Transparent
        Me.LabelNoArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoArt.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelNoArt.Location = New System.Drawing.Point(4, 259)
        Me.LabelNoArt.Name = "LabelNoArt"
        Me.LabelNoArt.Size = New System.Drawing.Size(348, 49)
        Me.LabelNoArt.TabIndex = 43
        Me.LabelNoArt.Text = "-"
        Me.LabelNoArt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelNoArt.Visible = False
        '
        'ButtonMute
        '
        Me.ButtonMute.BackColor = My.MySettings.Default.ButtonBackColor
        Me.ButtonMute.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "ButtonBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ButtonMute.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "ButtonForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ButtonMute.Enabled = False
        Me.ButtonMute.FlatAppearance.BorderSize = 0
        Me.ButtonMute.ForeColor = My.MySettings.Default.ButtonForeColor
        Me.ButtonMute.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonMute.Location = New System.Drawing.Point(47, 31)
        Me.ButtonMute.Name = "ButtonMute"
        Me.ButtonMute.Size = New System.Drawing.Size(52, 23)
        Me.ButtonMute.TabIndex = 34
        Me.ButtonMute.Text = "Mute"
        Me.ButtonMute.UseVisualStyleBackColor = False
        '
        'PanelDrag
        '
        Me.PanelDrag.BackColor = System.Drawing.Color.Transparent
        Me.PanelDrag.Controls.Add(Me.PictureBoxDown)
        Me.PanelDrag.Controls.Add(Me.Button1)
        Me.PanelDrag.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.PanelDrag.ForeColor = System.Drawing.Color.Transparent
        Me.PanelDrag.Location = New System.Drawing.Point(172, 1)
        Me.PanelDrag.Name = "PanelDrag"
        Me.PanelDrag.Size = New System.Drawing.Size(176, 70)
        Me.PanelDrag.TabIndex = 47
        '
        'PictureBoxDown
        '
        Me.PictureBoxDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxDown.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxDown.Image = My.Resources.Resources.down16
        Me.PictureBoxDown.Location = New System.Drawing.Point(146, 1)
        Me.PictureBoxDown.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxDown.Name = "PictureBoxDown"
        Me.PictureBoxDown.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDown.TabIndex = 49
        Me.PictureBoxDown.TabStop = False
        Me.PictureBoxDown.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabelBuy, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBoxAlbumArt, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ListBoxTracks, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelReleaseDate, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabelBuyMP3, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 179)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(343, 209)
        Me.TableLayoutPanel1.TabIndex = 48
        '
        'ListBoxTracks
        '
        Me.ListBoxTracks.BackColor = My.MySettings.Default.FormBackColor
        Me.ListBoxTracks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxTracks.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "FormBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ListBoxTracks.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ListBoxTracks.ForeColor = My.MySettings.Default.MainForeColor
        Me.ListBoxTracks.FormattingEnabled = True
        Me.ListBoxTracks.Location = New System.Drawing.Point(0, 20)
        Me.ListBoxTracks.Margin = New System.Windows.Forms.Padding(0)
        Me.ListBoxTracks.Name = "ListBoxTracks"
        Me.ListBoxTracks.Size = New System.Drawing.Size(181, 169)
        Me.ListBoxTracks.TabIndex = 49
        Me.ListBoxTracks.UseTabStops = False
        Me.ListBoxTracks.Visible = False
        '
        'LabelReleaseDate
        '
        Me.LabelReleaseDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelReleaseDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelReleaseDate.Location = New System.Drawing.Point(3, 190)
        Me.LabelReleaseDate.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelReleaseDate.Name = "LabelReleaseDate"
        Me.LabelReleaseDate.Size = New System.Drawing.Size(177, 18)
        Me.LabelReleaseDate.TabIndex = 53
        Me.LabelReleaseDate.Text = "RELEASE DATE"
        Me.LabelReleaseDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelReleaseDate.Visible = False
        '
        'PanelBadBadBadFixMeASAP
        '
        Me.PanelBadBadBadFixMeASAP.BackColor = My.MySettings.Default.FormBackColor
        Me.PanelBadBadBadFixMeASAP.Controls.Add(Me.PictureBoxScrollDown)
        Me.PanelBadBadBadFixMeASAP.Controls.Add(Me.PictureBoxScrollUp)
        Me.PanelBadBadBadFixMeASAP.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "FormBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PanelBadBadBadFixMeASAP.Location = New System.Drawing.Point(168, 199)
        Me.PanelBadBadBadFixMeASAP.Name = "PanelBadBadBadFixMeASAP"
        Me.PanelBadBadBadFixMeASAP.Size = New System.Drawing.Size(17, 169)
        Me.PanelBadBadBadFixMeASAP.TabIndex = 51
        Me.PanelBadBadBadFixMeASAP.Visible = False
        '
        'PictureBoxScrollDown
        '
        Me.PictureBoxScrollDown.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBoxScrollDown.Image = My.Resources.Resources.down16
        Me.PictureBoxScrollDown.Location = New System.Drawing.Point(0, 150)
        Me.PictureBoxScrollDown.Name = "PictureBoxScrollDown"
        Me.PictureBoxScrollDown.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxScrollDown.TabIndex = 53
        Me.PictureBoxScrollDown.TabStop = False
        '
        'PictureBoxScrollUp
        '
        Me.PictureBoxScrollUp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBoxScrollUp.Image = My.Resources.Resources.up16
        Me.PictureBoxScrollUp.Location = New System.Drawing.Point(0, 134)
        Me.PictureBoxScrollUp.Name = "PictureBoxScrollUp"
        Me.PictureBoxScrollUp.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxScrollUp.TabIndex = 52
        Me.PictureBoxScrollUp.TabStop = False
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxClose.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxClose.Image = My.Resources.Resources.close16
        Me.PictureBoxClose.Location = New System.Drawing.Point(337, 2)
        Me.PictureBoxClose.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxClose.TabIndex = 45
        Me.PictureBoxClose.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.ImageLocation = "http://www.sirius.com/mp/i/pg/pl/pg-pl-sir-logo.gif"
        Me.PictureBox1.Location = New System.Drawing.Point(193, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(124, 44)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'StreamImage
        '
        Me.StreamImage.BackColor = System.Drawing.Color.Transparent
        Me.StreamImage.Location = New System.Drawing.Point(15, 3)
        Me.StreamImage.Name = "StreamImage"
        Me.StreamImage.Size = New System.Drawing.Size(100, 45)
        Me.StreamImage.TabIndex = 23
        Me.StreamImage.TabStop = False
        '
        'PanelMainControls
        '
        Me.PanelMainControls.Controls.Add(Me.LabelBitrate)
        Me.PanelMainControls.Controls.Add(Me.ComboStreamBox)
        Me.PanelMainControls.Controls.Add(Me.TrackBarVolume)
        Me.PanelMainControls.Controls.Add(Me.ButtonStop)
        Me.PanelMainControls.Controls.Add(Me.ButtonMute)
        Me.PanelMainControls.Controls.Add(Me.LabelComboOverLay)
        Me.PanelMainControls.Controls.Add(Me.PictureBox1)
        Me.PanelMainControls.Controls.Add(Me.PictureBoxPrvStation)
        Me.PanelMainControls.Location = New System.Drawing.Point(5, 22)
        Me.PanelMainControls.Name = "PanelMainControls"
        Me.PanelMainControls.Size = New System.Drawing.Size(343, 65)
        Me.PanelMainControls.TabIndex = 52
        '
        'LabelBitrate
        '
        Me.LabelBitrate.AutoSize = True
        Me.LabelBitrate.BackColor = System.Drawing.Color.Transparent
        Me.LabelBitrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBitrate.Location = New System.Drawing.Point(252, 47)
        Me.LabelBitrate.Name = "LabelBitrate"
        Me.LabelBitrate.Size = New System.Drawing.Size(72, 13)
        Me.LabelBitrate.TabIndex = 62
        Me.LabelBitrate.Text = "@ xxx kbps"
        Me.LabelBitrate.Visible = False
        '
        'PanelSongData
        '
        Me.PanelSongData.Controls.Add(Me.LabelSongArtist)
        Me.PanelSongData.Controls.Add(Me.LabelSongTitle)
        Me.PanelSongData.Location = New System.Drawing.Point(5, 135)
        Me.PanelSongData.Name = "PanelSongData"
        Me.PanelSongData.Size = New System.Drawing.Size(343, 46)
        Me.PanelSongData.TabIndex = 53
        '
        'PanelStationInfo
        '
        Me.PanelStationInfo.Controls.Add(Me.StreamImage)
        Me.PanelStationInfo.Controls.Add(Me.TextBoxStationInfo)
        Me.PanelStationInfo.Location = New System.Drawing.Point(4, 85)
        Me.PanelStationInfo.Name = "PanelStationInfo"
        Me.PanelStationInfo.Size = New System.Drawing.Size(343, 50)
        Me.PanelStationInfo.TabIndex = 54
        '
        'ToolTipForAlbumData
        '
        Me.ToolTipForAlbumData.AutoPopDelay = 10000
        Me.ToolTipForAlbumData.InitialDelay = 500
        Me.ToolTipForAlbumData.IsBalloon = True
        Me.ToolTipForAlbumData.ReshowDelay = 100
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = My.MySettings.Default.FormBackColor
        Me.ClientSize = New System.Drawing.Size(356, 418)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PanelMainControls)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PanelStationInfo)
        Me.Controls.Add(Me.PanelSongData)
        Me.Controls.Add(Me.PanelBadBadBadFixMeASAP)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PictureBoxClose)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.LabelNoArt)
        Me.Controls.Add(Me.PanelDrag)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "MainForeColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "FormBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataBindings.Add(New System.Windows.Forms.Binding("FormBorderStyle", My.MySettings.Default, "sinetWinBorder", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ForeColor = My.MySettings.Default.MainForeColor
        Me.FormBorderStyle = My.MySettings.Default.sinetWinBorder
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "- SiNet -"
        Me.ContextMenuStripTray.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SongAlertContextMenuStrip.ResumeLayout(False)
        CType(Me.TrackBarVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrvStation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDrag.ResumeLayout(False)
        CType(Me.PictureBoxDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelBadBadBadFixMeASAP.ResumeLayout(False)
        CType(Me.PictureBoxScrollDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxScrollUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreamImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMainControls.ResumeLayout(False)
        Me.PanelMainControls.PerformLayout()
        Me.PanelSongData.ResumeLayout(False)
        Me.PanelSongData.PerformLayout()
        Me.PanelStationInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
