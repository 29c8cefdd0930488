<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Guide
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Guide))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.logo = New System.Windows.Forms.DataGridViewImageColumn
        Me.number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.more_info = New System.Windows.Forms.DataGridViewLinkColumn
        Me.listen = New System.Windows.Forms.DataGridViewLinkColumn
        Me.url_link = New System.Windows.Forms.DataGridViewLinkColumn
        Me.sirca = New System.Windows.Forms.DataGridViewImageColumn
        Me.url = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.youwillhear = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.playlist = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.station_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.friendly_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.servicetype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.channelsortnumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.service_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.short_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.short_description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.key = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.spanish = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.livesports = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sirflag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.simulcast = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.logo, Me.number, Me.description, Me.more_info, Me.listen, Me.url_link, Me.sirca, Me.url, Me.youwillhear, Me.playlist, Me.station_name, Me.friendly_name, Me.servicetype, Me.channelsortnumber, Me.service_id, Me.short_name, Me.short_description, Me.key, Me.spanish, Me.livesports, Me.sirflag, Me.simulcast})
        Me.DataGridView1.DataMember = "channel"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.GridColor = System.Drawing.Color.White
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 50
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(609, 464)
        Me.DataGridView1.TabIndex = 0
        '
        'logo
        '
        Me.logo.DataPropertyName = "logo"
        Me.logo.HeaderText = "ChannelLogo"
        Me.logo.MinimumWidth = 100
        Me.logo.Name = "logo"
        Me.logo.ReadOnly = True
        Me.logo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'number
        '
        Me.number.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.number.DataPropertyName = "number"
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.number.DefaultCellStyle = DataGridViewCellStyle7
        Me.number.HeaderText = "StationNumber"
        Me.number.MinimumWidth = 35
        Me.number.Name = "number"
        Me.number.ReadOnly = True
        Me.number.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.number.Width = 35
        '
        'description
        '
        Me.description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "StationDescription"
        Me.description.MinimumWidth = 250
        Me.description.Name = "description"
        Me.description.ReadOnly = True
        Me.description.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.description.Width = 250
        '
        'more_info
        '
        Me.more_info.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.more_info.DataPropertyName = "service_id"
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.more_info.DefaultCellStyle = DataGridViewCellStyle6
        Me.more_info.HeaderText = "more_info"
        Me.more_info.Name = "more_info"
        Me.more_info.ReadOnly = True
        Me.more_info.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.more_info.Text = "More Info"
        Me.more_info.UseColumnTextForLinkValue = True
        Me.more_info.Width = 5
        '
        'listen
        '
        Me.listen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.listen.DataPropertyName = "service_id"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.listen.DefaultCellStyle = DataGridViewCellStyle3
        Me.listen.HeaderText = "listen"
        Me.listen.Name = "listen"
        Me.listen.ReadOnly = True
        Me.listen.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.listen.Text = "Listen Now"
        Me.listen.UseColumnTextForLinkValue = True
        Me.listen.Width = 5
        '
        'url_link
        '
        Me.url_link.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.url_link.DataPropertyName = "service_id"
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.url_link.DefaultCellStyle = DataGridViewCellStyle4
        Me.url_link.HeaderText = "url_link"
        Me.url_link.Name = "url_link"
        Me.url_link.ReadOnly = True
        Me.url_link.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.url_link.Text = "Official Site"
        Me.url_link.UseColumnTextForLinkValue = True
        Me.url_link.Width = 5
        '
        'sirca
        '
        Me.sirca.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.sirca.DataPropertyName = "sirca"
        Me.sirca.HeaderText = "MapleLeaf"
        Me.sirca.MinimumWidth = 20
        Me.sirca.Name = "sirca"
        Me.sirca.ReadOnly = True
        Me.sirca.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.sirca.Width = 20
        '
        'url
        '
        Me.url.DataPropertyName = "url"
        Me.url.HeaderText = "url"
        Me.url.Name = "url"
        Me.url.ReadOnly = True
        Me.url.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.url.Visible = False
        '
        'youwillhear
        '
        Me.youwillhear.DataPropertyName = "youwillhear"
        Me.youwillhear.HeaderText = "youwillhear"
        Me.youwillhear.MinimumWidth = 250
        Me.youwillhear.Name = "youwillhear"
        Me.youwillhear.ReadOnly = True
        Me.youwillhear.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.youwillhear.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.youwillhear.Visible = False
        Me.youwillhear.Width = 250
        '
        'playlist
        '
        Me.playlist.DataPropertyName = "playlist"
        Me.playlist.HeaderText = "playlist"
        Me.playlist.Name = "playlist"
        Me.playlist.ReadOnly = True
        Me.playlist.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.playlist.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.playlist.Visible = False
        '
        'station_name
        '
        Me.station_name.DataPropertyName = "station_name"
        Me.station_name.HeaderText = "station_name"
        Me.station_name.Name = "station_name"
        Me.station_name.ReadOnly = True
        Me.station_name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.station_name.Visible = False
        '
        'friendly_name
        '
        Me.friendly_name.DataPropertyName = "friendly_name"
        Me.friendly_name.HeaderText = "FriendlyName"
        Me.friendly_name.Name = "friendly_name"
        Me.friendly_name.ReadOnly = True
        Me.friendly_name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.friendly_name.Visible = False
        '
        'servicetype
        '
        Me.servicetype.DataPropertyName = "servicetype"
        Me.servicetype.HeaderText = "servicetype"
        Me.servicetype.Name = "servicetype"
        Me.servicetype.ReadOnly = True
        Me.servicetype.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.servicetype.Visible = False
        '
        'channelsortnumber
        '
        Me.channelsortnumber.DataPropertyName = "channelsortnumber"
        Me.channelsortnumber.HeaderText = "channelsortnumber"
        Me.channelsortnumber.Name = "channelsortnumber"
        Me.channelsortnumber.ReadOnly = True
        Me.channelsortnumber.Visible = False
        '
        'service_id
        '
        Me.service_id.DataPropertyName = "service_id"
        Me.service_id.HeaderText = "service_id"
        Me.service_id.Name = "service_id"
        Me.service_id.ReadOnly = True
        Me.service_id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.service_id.Visible = False
        '
        'short_name
        '
        Me.short_name.DataPropertyName = "short_name"
        Me.short_name.HeaderText = "short_name"
        Me.short_name.Name = "short_name"
        Me.short_name.ReadOnly = True
        Me.short_name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.short_name.Visible = False
        '
        'short_description
        '
        Me.short_description.DataPropertyName = "short_description"
        Me.short_description.HeaderText = "short_description"
        Me.short_description.Name = "short_description"
        Me.short_description.ReadOnly = True
        Me.short_description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.short_description.Visible = False
        '
        'key
        '
        Me.key.DataPropertyName = "key"
        Me.key.HeaderText = "key"
        Me.key.Name = "key"
        Me.key.ReadOnly = True
        Me.key.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.key.Visible = False
        '
        'spanish
        '
        Me.spanish.DataPropertyName = "spanish"
        Me.spanish.HeaderText = "spanish"
        Me.spanish.Name = "spanish"
        Me.spanish.ReadOnly = True
        Me.spanish.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.spanish.Visible = False
        '
        'livesports
        '
        Me.livesports.DataPropertyName = "livesports"
        Me.livesports.HeaderText = "livesports"
        Me.livesports.Name = "livesports"
        Me.livesports.ReadOnly = True
        Me.livesports.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.livesports.Visible = False
        '
        'sirflag
        '
        Me.sirflag.DataPropertyName = "sirflag"
        Me.sirflag.HeaderText = "sirflag"
        Me.sirflag.MinimumWidth = 17
        Me.sirflag.Name = "sirflag"
        Me.sirflag.ReadOnly = True
        Me.sirflag.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.sirflag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.sirflag.Visible = False
        Me.sirflag.Width = 17
        '
        'simulcast
        '
        Me.simulcast.DataPropertyName = "simulcast"
        Me.simulcast.HeaderText = "simulcast"
        Me.simulcast.Name = "simulcast"
        Me.simulcast.ReadOnly = True
        Me.simulcast.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.simulcast.Visible = False
        '
        'Guide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 464)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Guide"
        Me.Text = "- SiNet Station Guide -"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents logo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents more_info As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents listen As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents url_link As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents sirca As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents url As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents youwillhear As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents playlist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents station_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents friendly_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents servicetype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents channelsortnumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents service_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents short_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents short_description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents key As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spanish As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents livesports As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sirflag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents simulcast As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
