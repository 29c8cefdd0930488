Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboStreamBox As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonStop As System.Windows.Forms.Button
    Friend WithEvents NotifyIconMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents LabelComboOverLay As System.Windows.Forms.Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents StreamImage As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelSongArtist As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStripTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SettingsContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowWindowContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonMute As System.Windows.Forms.Button
    Friend WithEvents LabelSongTitle As System.Windows.Forms.Label
    Friend WithEvents TrackBarVolume As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStripStatusLabelUpdate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ExitContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipStation As System.Windows.Forms.ToolTip
    Friend WithEvents HelpStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlsContextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopControlsContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteControlsContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JabberClient1 As jabber.client.JabberClient
    Friend WithEvents StationGuideContextItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FeaturesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SongAlertsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StationGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSongArchiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SongAlertContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddArtistSirenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTitleOnlySirenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddStationArtistSirenMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
