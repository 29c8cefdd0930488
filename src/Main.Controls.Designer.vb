<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' The designer makes this box but puts it on no strip, which would dispose it, and
                ' Mono's menus do not dispose what their drop-downs hold. Left to the finalizer,
                ' either box fails once the display is gone.
                RecentSirensComboBoxMenuItem.Dispose()
                AmazonItemToolStripTextBox.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents PresetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxRecentSirens As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents PresetsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StationInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowCurrentSongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArtistInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportSiNetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmazonItemToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripStatusLabelHold As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RecentSirensComboBoxMenuItem As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents AddArtistTitleSirenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddStationArtistTitleSirenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddStationTitleSirenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxAlbumArt As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPrvStation As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelBuy As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelBuyMP3 As System.Windows.Forms.LinkLabel
    Friend WithEvents UpdateCheckTimer As System.Windows.Forms.Timer
    Friend WithEvents TextBoxStationInfo As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabelNoArt As System.Windows.Forms.Label
    Friend WithEvents PanelDrag As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxDown As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ListBoxTracks As System.Windows.Forms.ListBox
    Friend WithEvents LabelReleaseDate As System.Windows.Forms.Label
    Friend WithEvents PanelBadBadBadFixMeASAP As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxScrollDown As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxScrollUp As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxClose As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMainControls As System.Windows.Forms.Panel
    Friend WithEvents LabelBitrate As System.Windows.Forms.Label
    Friend WithEvents PanelSongData As System.Windows.Forms.Panel
    Friend WithEvents PanelStationInfo As System.Windows.Forms.Panel
    Friend WithEvents ToolTipForAlbumData As System.Windows.Forms.ToolTip
End Class
